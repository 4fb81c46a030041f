''' <summary>
''' Typed DataSet WholesalerDatasetReadOnly: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class WholesalerDatasetReadOnly
    Inherits DataSet

    ''' <summary>
    ''' The child table; its Wholesaler_ID column points at a parent row's ID.
    ''' </summary>
    Private ReadOnly _tableWholesalerAddressReadOnly As New WholesalerAddressReadOnlyDataTable()
    ''' <summary>
    ''' The parent table; its primary key ID is the parent side of the relation added in the
    ''' constructor.
    ''' </summary>
    Private ReadOnly _tableWholesalerReadOnly As New WholesalerReadOnlyDataTable()

    Public Sub New()
        DataSetName = "WholesalerDatasetReadOnly"
        ' Both tables have to be in the set before Relations.Add runs, because a relation can only
        ' join columns of tables in the same DataSet.
        Tables.Add(_tableWholesalerAddressReadOnly)
        Tables.Add(_tableWholesalerReadOnly)
        ' GetWholesalerAddressReadOnlyRows looks this relation up by this exact name, so renaming
        ' it here without changing that call makes the lookup throw; a child matches a parent when
        ' its Wholesaler_ID equals the parent's ID.
        Relations.Add("WholesalerReadOnly_WholesalerAddressReadOnly", _tableWholesalerReadOnly.Columns("ID"), _tableWholesalerAddressReadOnly.Columns("Wholesaler_ID"), False)
    End Sub

    ''' <summary>
    ''' Returns the address table built with the set, the same one the relation uses as its child.
    ''' </summary>
    Public ReadOnly Property WholesalerAddressReadOnly As WholesalerAddressReadOnlyDataTable
        Get
            Return _tableWholesalerAddressReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Returns the parent table; its rows reach their addresses through
    ''' GetWholesalerAddressReadOnlyRows.
    ''' </summary>
    Public ReadOnly Property WholesalerReadOnly As WholesalerReadOnlyDataTable
        Get
            Return _tableWholesalerReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Thirteen address columns keyed by ID; Wholesaler_ID links each row to at most one
    ''' WholesalerReadOnly row.
    ''' </summary>
    Public Class WholesalerAddressReadOnlyDataTable
        Inherits TypedTableBase(Of WholesalerAddressReadOnlyRow)

        Public Sub New()
            TableName = "WholesalerAddressReadOnly"
            ' All columns accept DBNull; eight of the string columns get both Is...Null and
            ' Set...Null helpers on the row, and City, State, ZipCode, ID and Wholesaler_ID get
            ' none.
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("City", GetType(String))
            Columns.Add("CountyNm", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Location", GetType(String))
            Columns.Add("POBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            Columns.Add("Wholesaler_ID", GetType(Guid))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
            ' The ID key rejects a duplicate or DBNull ID when a row is added and supports
            ' FindByID.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddWholesalerAddressReadOnlyRow(ByVal row As WholesalerAddressReadOnlyRow)
            ' The address row may be added before or after its parent, since the relation puts no
            ' constraint on the child.
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As WholesalerAddressReadOnlyRow
            ' Returns Nothing when no address row has this ID.
            Return CType(Rows.Find(ID), WholesalerAddressReadOnlyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so the child rows that GetChildRows returns are
            ' WholesalerAddressReadOnlyRow objects.
            Return New WholesalerAddressReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' GetChildRows builds its result array with this type, which is what lets the CType to
            ' WholesalerAddressReadOnlyRow() in the parent row succeed.
            Return GetType(WholesalerAddressReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Six columns keyed by ID; three Boolean flags, Name and Status.
    ''' </summary>
    Public Class WholesalerReadOnlyDataTable
        Inherits TypedTableBase(Of WholesalerReadOnlyRow)

        Public Sub New()
            TableName = "WholesalerReadOnly"
            ' The Boolean columns also start as DBNull, and their getters throw until a value is
            ' written.
            Columns.Add("FormulaIn", GetType(Boolean))
            Columns.Add("GroceryIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("PharmacyIn", GetType(Boolean))
            Columns.Add("Status", GetType(String))
            ' Because ID is unique here, each address row's Wholesaler_ID can match at most one
            ' parent.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddWholesalerReadOnlyRow(ByVal row As WholesalerReadOnlyRow)
            ' Adding a parent that already has matching address rows in the child table makes them
            ' show up in its GetWholesalerAddressReadOnlyRows at once.
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As WholesalerReadOnlyRow
            ' Returns Nothing when no wholesaler row has this ID.
            Return CType(Rows.Find(ID), WholesalerReadOnlyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so every row in this table is a
            ' WholesalerReadOnlyRow.
            Return New WholesalerReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The table uses this type for the row arrays it builds, such as from Select, so they
            ' can be cast to WholesalerReadOnlyRow().
            Return GetType(WholesalerReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Typed view of one address row; each property reads or writes one cell by column name.
    ''' </summary>
    Public Class WholesalerAddressReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                ' Check IsAddressTypeCdNull first; the String cast throws on DBNull.
                Return CType(Me("AddressTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AddressTypeCd") = value
            End Set
        End Property

        Public Function IsAddressTypeCdNull() As Boolean
            Return IsNull("AddressTypeCd")
        End Function

        Public Sub SetAddressTypeCdNull()
            ' The String setter stores Nothing rather than DBNull, so this is the typed way to
            ' make IsAddressTypeCdNull return True.
            Me("AddressTypeCd") = Convert.DBNull
        End Sub

        Public Property City As String
            Get
                ' City has no null helper in this row type, so a never-set City throws when read.
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        Public Property CountyNm As String
            Get
                Return CType(Me("CountyNm"), String)
            End Get
            Set(ByVal value As String)
                Me("CountyNm") = value
            End Set
        End Property

        Public Function IsCountyNmNull() As Boolean
            Return IsNull("CountyNm")
        End Function

        Public Sub SetCountyNmNull()
            Me("CountyNm") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                ' ID has no null helper; the key on the table keeps it non-null only once the row
                ' is added.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property Location As String
            Get
                Return CType(Me("Location"), String)
            End Get
            Set(ByVal value As String)
                Me("Location") = value
            End Set
        End Property

        Public Function IsLocationNull() As Boolean
            Return IsNull("Location")
        End Function

        Public Sub SetLocationNull()
            Me("Location") = Convert.DBNull
        End Sub

        Public Property POBox As String
            Get
                Return CType(Me("POBox"), String)
            End Get
            Set(ByVal value As String)
                Me("POBox") = value
            End Set
        End Property

        Public Function IsPOBoxNull() As Boolean
            Return IsNull("POBox")
        End Function

        Public Sub SetPOBoxNull()
            Me("POBox") = Convert.DBNull
        End Sub

        Public Property State As String
            Get
                ' State has no null helper, so test IsNull("State") if the cell may be empty.
                Return CType(Me("State"), String)
            End Get
            Set(ByVal value As String)
                Me("State") = value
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

        Public Function IsStreetAddrLine1Null() As Boolean
            Return IsNull("StreetAddrLine1")
        End Function

        Public Sub SetStreetAddrLine1Null()
            Me("StreetAddrLine1") = Convert.DBNull
        End Sub

        Public Property StreetAddrLine2 As String
            Get
                Return CType(Me("StreetAddrLine2"), String)
            End Get
            Set(ByVal value As String)
                Me("StreetAddrLine2") = value
            End Set
        End Property

        Public Function IsStreetAddrLine2Null() As Boolean
            Return IsNull("StreetAddrLine2")
        End Function

        Public Sub SetStreetAddrLine2Null()
            Me("StreetAddrLine2") = Convert.DBNull
        End Sub

        Public Property Suite As String
            Get
                Return CType(Me("Suite"), String)
            End Get
            Set(ByVal value As String)
                Me("Suite") = value
            End Set
        End Property

        Public Function IsSuiteNull() As Boolean
            Return IsNull("Suite")
        End Function

        Public Sub SetSuiteNull()
            Me("Suite") = Convert.DBNull
        End Sub

        Public Property Wholesaler_ID As Guid
            Get
                ' Wholesaler_ID has no null helper; a row that never had it set throws here and
                ' belongs to no parent.
                Return CType(Me("Wholesaler_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Writing a different value moves this row to that parent's child list; a value
                ' that matches no parent leaves the row in the table but returned by no parent.
                Me("Wholesaler_ID") = value
            End Set
        End Property

        Public Property ZipCode As String
            Get
                ' ZipCode has no null test, unlike ZipPlus4, so a never-set ZipCode throws on
                ' read.
                Return CType(Me("ZipCode"), String)
            End Get
            Set(ByVal value As String)
                Me("ZipCode") = value
            End Set
        End Property

        Public Property ZipPlus4 As String
            Get
                Return CType(Me("ZipPlus4"), String)
            End Get
            Set(ByVal value As String)
                Me("ZipPlus4") = value
            End Set
        End Property

        Public Function IsZipPlus4Null() As Boolean
            Return IsNull("ZipPlus4")
        End Function

        Public Sub SetZipPlus4Null()
            Me("ZipPlus4") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Typed view of one wholesaler row plus the accessor to its address rows.
    ''' </summary>
    Public Class WholesalerReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property FormulaIn As Boolean
            Get
                ' No null test exists for the flags, so a row whose FormulaIn was never written
                ' throws on this read.
                Return CType(Me("FormulaIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FormulaIn") = value
            End Set
        End Property

        Public Property GroceryIn As Boolean
            Get
                Return CType(Me("GroceryIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("GroceryIn") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                ' The child lookup compares this value with each address row's Wholesaler_ID.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Changing ID on a parent does not update its children's Wholesaler_ID, since the
                ' relation has no constraints to cascade, so the old addresses stop being returned
                ' for this row.
                Me("ID") = value
            End Set
        End Property

        Public Property Name As String
            Get
                ' Name has no null test and throws on DBNull.
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property PharmacyIn As Boolean
            Get
                Return CType(Me("PharmacyIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PharmacyIn") = value
            End Set
        End Property

        Public Property Status As String
            Get
                ' Status has no null test and throws on DBNull.
                Return CType(Me("Status"), String)
            End Get
            Set(ByVal value As String)
                Me("Status") = value
            End Set
        End Property

        Public Function GetWholesalerAddressReadOnlyRows() As WholesalerAddressReadOnlyRow()
            ' Finds the address rows whose Wholesaler_ID equals this row's ID through the named
            ' relation; with no matches it returns an empty array, not Nothing.
            Return CType(GetChildRows("WholesalerReadOnly_WholesalerAddressReadOnly"), WholesalerAddressReadOnlyRow())
        End Function
    End Class

End Class
