''' <summary>
''' Typed DataSet VendorOversight: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorOversight
    Inherits DataSet

    ''' <summary>
    ''' Each VendorOversight instance creates and owns its own three tables; the fields are never
    ''' reassigned, so the properties below always return the instances that were added to Tables in
    ''' the constructor.
    ''' </summary>
    Private ReadOnly _tableVendorDateAlerts As New VendorDateAlertsDataTable()
    Private ReadOnly _tableVendorOversightCounts As New VendorOversightCountsDataTable()
    Private ReadOnly _tableVendorStatusAlerts As New VendorStatusAlertsDataTable()

    ''' <summary>
    ''' Adds the tables in a fixed order, so Tables(0) is VendorDateAlerts, Tables(1) is
    ''' VendorOversightCounts and Tables(2) is VendorStatusAlerts. No relations, keys or constraints
    ''' are added here, so rows in one table are not checked against any other table.
    ''' </summary>
    Public Sub New()
        DataSetName = "VendorOversight"
        Tables.Add(_tableVendorDateAlerts)
        Tables.Add(_tableVendorOversightCounts)
        Tables.Add(_tableVendorStatusAlerts)
    End Sub

    ''' <summary>
    ''' Gives typed access to the table, so callers can use its typed rows instead of looking the
    ''' table up by name in Tables.
    ''' </summary>
    Public ReadOnly Property VendorDateAlerts As VendorDateAlertsDataTable
        Get
            Return _tableVendorDateAlerts
        End Get
    End Property

    Public ReadOnly Property VendorOversightCounts As VendorOversightCountsDataTable
        Get
            Return _tableVendorOversightCounts
        End Get
    End Property

    Public ReadOnly Property VendorStatusAlerts As VendorStatusAlertsDataTable
        Get
            Return _tableVendorStatusAlerts
        End Get
    End Property

    ''' <summary>
    ''' Defines the table's columns and ties it to VendorDateAlertsRow. No primary key or unique
    ''' constraint is set, so duplicate rows (for example the same LinkID twice) are accepted.
    ''' </summary>
    Public Class VendorDateAlertsDataTable
        Inherits TypedTableBase(Of VendorDateAlertsRow)

        Public Sub New()
            TableName = "VendorDateAlerts"
            ' Columns take their ordinals from the order they are added: FFVendorID is 0 and
            ' VendorID is 8, and ItemArray and LoadDataRow values must follow this order. No
            ' DefaultValue is set and AllowDBNull stays at its default, so every cell of a new row
            ' holds DBNull until it is assigned.
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("LinkID", GetType(Guid))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("Type", GetType(String))
            Columns.Add("Var1", GetType(String))
            Columns.Add("Var2", GetType(String))
            Columns.Add("Var3", GetType(String))
            Columns.Add("VendorID", GetType(Guid))
        End Sub

        ''' <summary>
        ''' The DataTable base calls this whenever it builds a row, so NewRow and loaded rows are
        ''' VendorDateAlertsRow instances that can be cast to the typed row class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorDateAlertsRow(builder)
        End Function

        ''' <summary>
        ''' Tells the DataTable base which row class this table produces, to match the type built in
        ''' NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorDateAlertsRow)
        End Function
    End Class

    ''' <summary>
    ''' Holds integer totals in four columns, with no key, so any number of rows can be added.
    ''' </summary>
    Public Class VendorOversightCountsDataTable
        Inherits TypedTableBase(Of VendorOversightCountsRow)

        Public Sub New()
            TableName = "VendorOversightCounts"
            ' All four columns are Integer, matching the Integer getters on
            ' VendorOversightCountsRow; a non-integer value assigned through the row indexer is
            ' converted by the column or rejected.
            Columns.Add("Active", GetType(Integer))
            Columns.Add("Closed", GetType(Integer))
            Columns.Add("Monitored", GetType(Integer))
            Columns.Add("OnGoing", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorOversightCountsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorOversightCountsRow)
        End Function
    End Class

    ''' <summary>
    ''' Defines the status-alert columns; ID is a Guid column but is not made a primary key, so
    ''' uniqueness of ID is not enforced.
    ''' </summary>
    Public Class VendorStatusAlertsDataTable
        Inherits TypedTableBase(Of VendorStatusAlertsRow)

        Public Sub New()
            TableName = "VendorStatusAlerts"
            ' Ordinals run from Address at 0 to Status at 7, in the order added here.
            Columns.Add("Address", GetType(String))
            Columns.Add("City", GetType(String))
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("LocalAgency", GetType(String))
            Columns.Add("Name", GetType(String))
            Columns.Add("Status", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorStatusAlertsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorStatusAlertsRow)
        End Function
    End Class

    ''' <summary>
    ''' The constructor is Friend and takes a DataRowBuilder that only a DataTable supplies, so rows
    ''' are obtained from VendorDateAlerts.NewRow rather than created directly.
    ''' </summary>
    Public Class VendorDateAlertsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property FFVendorID As Integer
            Get
                ' The cell is read as stored and cast. If it holds DBNull, the cast to Integer
                ' throws InvalidCastException, so call IsFFVendorIDNull first on a row that may
                ' not have this value set.
                Return CType(Me("FFVendorID"), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writes through the DataRow indexer, so the change follows the row's usual
                ' versioning (Current/Original) and raises the table's column-change events.
                Me("FFVendorID") = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True while the cell holds DBNull. A freshly created row returns True here until
        ''' FFVendorID is assigned.
        ''' </summary>
        Public Function IsFFVendorIDNull() As Boolean
            Return IsNull("FFVendorID")
        End Function

        Public Property LA_ID As Guid
            Get
                ' Guid is a value type, so a DBNull cell makes this cast throw; check IsLA_IDNull
                ' first.
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
            End Set
        End Property

        Public Function IsLA_IDNull() As Boolean
            Return IsNull("LA_ID")
        End Function

        Public Property LinkID As Guid
            Get
                Return CType(Me("LinkID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LinkID") = value
            End Set
        End Property

        Public Function IsLinkIDNull() As Boolean
            Return IsNull("LinkID")
        End Function

        Public Property StoreName As String
            Get
                ' The getter reads the raw cell; check IsStoreNameNull before reading a cell that
                ' may be unset.
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property

        Public Function IsStoreNameNull() As Boolean
            Return IsNull("StoreName")
        End Function

        ''' <summary>
        ''' This property shares its name with System.Type. Inside this row class, the unqualified
        ''' name refers to the property.
        ''' </summary>
        Public Property Type As String
            Get
                Return CType(Me("Type"), String)
            End Get
            Set(ByVal value As String)
                Me("Type") = value
            End Set
        End Property

        Public Function IsTypeNull() As Boolean
            Return IsNull("Type")
        End Function

        Public Property Var1 As String
            Get
                Return CType(Me("Var1"), String)
            End Get
            Set(ByVal value As String)
                Me("Var1") = value
            End Set
        End Property

        Public Function IsVar1Null() As Boolean
            Return IsNull("Var1")
        End Function

        Public Property Var2 As String
            Get
                Return CType(Me("Var2"), String)
            End Get
            Set(ByVal value As String)
                Me("Var2") = value
            End Set
        End Property

        Public Function IsVar2Null() As Boolean
            Return IsNull("Var2")
        End Function

        Public Property Var3 As String
            Get
                Return CType(Me("Var3"), String)
            End Get
            Set(ByVal value As String)
                Me("Var3") = value
            End Set
        End Property

        Public Function IsVar3Null() As Boolean
            Return IsNull("Var3")
        End Function

        Public Property VendorID As Guid
            Get
                ' VendorID is a Guid like LA_ID and LinkID; reading it while the cell is DBNull
                ' fails the cast.
                Return CType(Me("VendorID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VendorID") = value
            End Set
        End Property

        Public Function IsVendorIDNull() As Boolean
            Return IsNull("VendorID")
        End Function
    End Class

    ''' <summary>
    ''' Typed access to one row of counts; each getter casts to Integer, so an unset count must be
    ''' tested with its IsNull method before reading.
    ''' </summary>
    Public Class VendorOversightCountsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Active As Integer
            Get
                ' Throws if Active is DBNull; IsActiveNull reports that case.
                Return CType(Me("Active"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Active") = value
            End Set
        End Property

        Public Function IsActiveNull() As Boolean
            Return IsNull("Active")
        End Function

        Public Property Closed As Integer
            Get
                Return CType(Me("Closed"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Closed") = value
            End Set
        End Property

        Public Function IsClosedNull() As Boolean
            Return IsNull("Closed")
        End Function

        Public Property Monitored As Integer
            Get
                Return CType(Me("Monitored"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Monitored") = value
            End Set
        End Property

        Public Function IsMonitoredNull() As Boolean
            Return IsNull("Monitored")
        End Function

        Public Property OnGoing As Integer
            Get
                Return CType(Me("OnGoing"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OnGoing") = value
            End Set
        End Property

        Public Function IsOnGoingNull() As Boolean
            Return IsNull("OnGoing")
        End Function
    End Class

    Public Class VendorStatusAlertsRow
        Inherits DataRow

        ''' <summary>
        ''' As with the other row classes, instances come only from the VendorStatusAlerts table's
        ''' NewRow or loading methods.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Address As String
            Get
                Return CType(Me("Address"), String)
            End Get
            Set(ByVal value As String)
                Me("Address") = value
            End Set
        End Property

        Public Function IsAddressNull() As Boolean
            Return IsNull("Address")
        End Function

        Public Property City As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        ''' <summary>
        ''' Unlike Address, City and LocalAgency, FFVendorID, ID, LA_ID, Name and Status have no
        ''' typed null test. Use IsNull with the column name (for example IsNull("ID")) before
        ''' reading one that may be unset, since the Integer and Guid casts throw on DBNull.
        ''' </summary>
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
                ' ID, like every column here, starts as DBNull on a new row because the table sets
                ' no default value.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property LA_ID As Guid
            Get
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
            End Set
        End Property

        Public Property LocalAgency As String
            Get
                Return CType(Me("LocalAgency"), String)
            End Get
            Set(ByVal value As String)
                Me("LocalAgency") = value
            End Set
        End Property

        Public Function IsLocalAgencyNull() As Boolean
            Return IsNull("LocalAgency")
        End Function

        Public Property Name As String
            Get
                ' The value is read straight from the cell with no trimming or default.
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property Status As String
            Get
                ' Status is a free string column; this class places no limit on which values it
                ' may hold.
                Return CType(Me("Status"), String)
            End Get
            Set(ByVal value As String)
                Me("Status") = value
            End Set
        End Property
    End Class

End Class
