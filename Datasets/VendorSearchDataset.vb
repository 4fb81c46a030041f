''' <summary>
''' Typed DataSet VendorSearchDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorSearchDataset
    Inherits DataSet

    ''' <summary>
    ''' This is the set's only table; the SearchVendorDataset property and
    ''' Tables("SearchVendorDataset") return this same instance.
    ''' </summary>
    Private ReadOnly _tableSearchVendorDataset As New SearchVendorDatasetDataTable()

    Public Sub New()
        DataSetName = "VendorSearchDataset"
        ' Adding the table lets set-wide Clear, Merge and XML reads and writes reach its rows.
        Tables.Add(_tableSearchVendorDataset)
    End Sub

    Public ReadOnly Property SearchVendorDataset As SearchVendorDatasetDataTable
        Get
            Return _tableSearchVendorDataset
        End Get
    End Property

    ''' <summary>
    ''' No PrimaryKey is set on this table, so rows with the same ID can sit side by side and
    ''' Rows.Find cannot be used; rows are added with Rows.Add(NewRow()).
    ''' </summary>
    Public Class SearchVendorDatasetDataTable
        Inherits TypedTableBase(Of SearchVendorDatasetRow)

        Public Sub New()
            TableName = "SearchVendorDataset"
            ' Every column accepts DBNull; City, Name, StatusCodeDc and StreetAddrLine1 get null
            ' tests on the row, while FFVendorID, ID, LA_ID and StoreName do not.
            Columns.Add("City", GetType(String))
            ' FFVendorID is stored as a 32-bit Integer, so its getter returns a value in the
            ' Integer range or throws if the cell is DBNull.
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("StatusCodeDc", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
        End Sub

        ''' <summary>
        ''' NewRow goes through this override, so each row of this table is a SearchVendorDatasetRow
        ''' and the typed properties apply to it.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SearchVendorDatasetRow(builder)
        End Function

        ''' <summary>
        ''' The table uses this type for the row arrays it builds, such as those from Select, so
        ''' such an array can be cast to SearchVendorDatasetRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(SearchVendorDatasetRow)
        End Function
    End Class

    ''' <summary>
    ''' Each property maps to one cell by column name; reads cast the stored object, so they throw
    ''' on a DBNull cell.
    ''' </summary>
    Public Class SearchVendorDatasetRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property City As String
            Get
                ' In Visual Basic, CType from DBNull to String raises InvalidCastException rather
                ' than returning Nothing, so a caller checks IsCityNull first.
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True while the cell holds DBNull, which is the state of every cell in a freshly
        ''' created row.
        ''' </summary>
        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        Public Property FFVendorID As Integer
            Get
                Return CType(Me("FFVendorID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFVendorID") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                ' With no key on this table, two rows may carry the same ID and nothing here
                ' checks it.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property LA_ID As Guid
            Get
                ' LA_ID has no null test, so reading it on a row where it was never set throws.
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading Name, whose getter throws on DBNull.
        ''' </summary>
        Public Function IsNameNull() As Boolean
            Return IsNull("Name")
        End Function

        Public Property StatusCodeDc As String
            Get
                Return CType(Me("StatusCodeDc"), String)
            End Get
            Set(ByVal value As String)
                Me("StatusCodeDc") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading StatusCodeDc, whose getter throws on DBNull.
        ''' </summary>
        Public Function IsStatusCodeDcNull() As Boolean
            Return IsNull("StatusCodeDc")
        End Function

        Public Property StoreName As String
            Get
                ' StoreName has no null test in this row type; use IsNull("StoreName") before
                ' reading if the column may be empty.
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property

        Public Property StreetAddrLine1 As String
            Get
                Return CType(Me("StreetAddrLine1"), String)
            End Get
            Set(ByVal value As String)
                Me("StreetAddrLine1") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading StreetAddrLine1, whose getter throws on DBNull.
        ''' </summary>
        Public Function IsStreetAddrLine1Null() As Boolean
            Return IsNull("StreetAddrLine1")
        End Function
    End Class

End Class
