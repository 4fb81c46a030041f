''' <summary>
''' Typed DataSet ChainsDatasetReadOnly: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class ChainsDatasetReadOnly
    Inherits DataSet

    ''' <summary>
    ''' The three tables are built by field initializers, which run before the body of Sub New. Each
    ''' table therefore already has its columns and key when the constructor adds it to Tables and
    ''' wires the relations. ReadOnly keeps each field pointing at the same object that Tables
    ''' holds, so the typed properties and Tables("name") return one instance.
    ''' </summary>
    Private ReadOnly _tableChainAddressReadOnly As New ChainAddressReadOnlyDataTable()
    Private ReadOnly _tableChainContactReadOnly As New ChainContactReadOnlyDataTable()
    ''' <summary>
    ''' The vendor chain table is the parent of both relations even though it is added last. That
    ''' order is harmless because no relation is created until all three tables are in Tables.
    ''' </summary>
    Private ReadOnly _tableVendorChainReadOnly As New VendorChainReadOnlyDataTable()

    ''' <summary>
    ''' Order matters here. Relations.Add needs both linked columns to belong to tables already in
    ''' this DataSet, so the three Tables.Add calls must come first. Each new instance builds its
    ''' own tables, since a DataTable can belong to only one DataSet.
    ''' </summary>
    Public Sub New()
        DataSetName = "ChainsDatasetReadOnly"
        Tables.Add(_tableChainAddressReadOnly)
        Tables.Add(_tableChainContactReadOnly)
        Tables.Add(_tableVendorChainReadOnly)
        ' The final False means no ForeignKeyConstraint is created on Chain_ID. Deleting or
        ' changing a chain's ID therefore does not cascade to its addresses. The addresses stay
        ' and no longer match any chain. Both columns are Guid, and DataRelation requires the
        ' parent and child column types to agree; otherwise Relations.Add throws.
        Relations.Add("VendorChainReadOnly_ChainAddressReadOnly", _tableVendorChainReadOnly.Columns("ID"), _tableChainAddressReadOnly.Columns("Chain_ID"), False)
        ' The relation names are the strings that GetChildRows looks up in VendorChainReadOnlyRow,
        ' so renaming one here means renaming it there as well. Adding a second relation under an
        ' existing name makes Relations.Add throw.
        Relations.Add("VendorChainReadOnly_ChainContactReadOnly", _tableVendorChainReadOnly.Columns("ID"), _tableChainContactReadOnly.Columns("Chain_ID"), False)
    End Sub

    ''' <summary>
    ''' Returns the field directly rather than searching Tables by name, so it keeps working if the
    ''' table's name changes. The contact table has no such property. It is reached through
    ''' Tables("ChainContactReadOnly") or through a chain row's GetChainContactReadOnlyRows.
    ''' </summary>
    Public ReadOnly Property ChainAddressReadOnly As ChainAddressReadOnlyDataTable
        Get
            Return _tableChainAddressReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Parent table of both relations; its ID values are what the child Chain_ID values are matched
    ''' against.
    ''' </summary>
    Public ReadOnly Property VendorChainReadOnly As VendorChainReadOnlyDataTable
        Get
            Return _tableVendorChainReadOnly
        End Get
    End Property

    ''' <summary>
    ''' TypedTableBase(Of ChainAddressReadOnlyRow) makes the table enumerable as
    ''' ChainAddressReadOnlyRow, so LINQ queries over it need no Cast call.
    ''' </summary>
    Public Class ChainAddressReadOnlyDataTable
        Inherits TypedTableBase(Of ChainAddressReadOnlyRow)

        ''' <summary>
        ''' Columns.Add(name, type) leaves AllowDBNull at True with a DBNull default. A row fresh
        ''' from NewRow therefore holds DBNull in every column until it is assigned.
        ''' </summary>
        Public Sub New()
            TableName = "ChainAddressReadOnly"
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("Chain_ID", GetType(Guid))
            Columns.Add("City", GetType(String))
            Columns.Add("CountyNm", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Location", GetType(String))
            Columns.Add("POBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
            ' Making ID the primary key adds a unique constraint and sets AllowDBNull to False on
            ' that column. Rows.Add throws NoNullAllowedException for a row with no ID, and
            ' ConstraintException for an ID already in the table. The key is also what lets
            ' FindByID use Rows.Find.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow. Adding a row created by another table, or
        ''' one already added, makes Rows.Add throw ArgumentException.
        ''' </summary>
        Public Sub AddChainAddressReadOnlyRow(ByVal row As ChainAddressReadOnlyRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find searches the primary key index and returns Nothing when no row has this ID,
        ''' and CType passes Nothing through. Callers must test the result; for example, an empty
        ''' table yields Nothing for any Guid.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As ChainAddressReadOnlyRow
            Return CType(Rows.Find(ID), ChainAddressReadOnlyRow)
        End Function

        ''' <summary>
        ''' NewRow passes the table's DataRowBuilder to this override. That is how NewRow,
        ''' Rows.Add(values) and loaded data all produce ChainAddressReadOnlyRow objects instead of
        ''' plain DataRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ChainAddressReadOnlyRow(builder)
        End Function

        ''' <summary>
        ''' The DataTable uses GetRowType when it allocates row arrays. Because of it, the array
        ''' returned by GetChildRows is really a ChainAddressReadOnlyRow(), and the CType in
        ''' VendorChainReadOnlyRow succeeds instead of throwing InvalidCastException.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ChainAddressReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Unlike the other two tables, this one sets no primary key. Duplicate or DBNull IDs are
    ''' accepted, Rows.Find cannot be used on it, and contacts are reached through the chain
    ''' relation or by scanning Rows.
    ''' </summary>
    Public Class ChainContactReadOnlyDataTable
        Inherits TypedTableBase(Of ChainContactReadOnlyRow)

        Public Sub New()
            TableName = "ChainContactReadOnly"
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("BusFaxAreaCd", GetType(String))
            Columns.Add("BusFaxNr", GetType(String))
            Columns.Add("BusPhoneAreaCd", GetType(String))
            Columns.Add("BusPhoneNr", GetType(String))
            Columns.Add("Chain_ID", GetType(Guid))
            Columns.Add("ContactTitle", GetType(String))
            Columns.Add("ContactTypeCd", GetType(String))
            Columns.Add("EmailAddress", GetType(String))
            Columns.Add("FirstName", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LastName", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ChainContactReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ChainContactReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Holds one row per chain ID. Its key makes FindByID the entry point for walking a chain's
    ''' addresses and contacts.
    ''' </summary>
    Public Class VendorChainReadOnlyDataTable
        Inherits TypedTableBase(Of VendorChainReadOnlyRow)

        Public Sub New()
            TableName = "VendorChainReadOnly"
            Columns.Add("ACHAccountNumber", GetType(String))
            Columns.Add("ACHAcctTypeCd", GetType(String))
            Columns.Add("ACHBankName", GetType(String))
            Columns.Add("ACHRoutingNumber", GetType(String))
            Columns.Add("ChainTypeCd", GetType(String))
            ' FFChainID is a Byte column, so it holds only 0 to 255. Writing a larger number
            ' through the indexer fails the conversion and throws.
            Columns.Add("FFChainID", GetType(Byte))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("Status", GetType(String))
            Columns.Add("TaxID", GetType(String))
            Columns.Add("VOwn_ID", GetType(Guid))
            ' Only ID is unique. VOwn_ID, Name and TaxID may repeat across rows, and nothing here
            ' checks them.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorChainReadOnlyRow(ByVal row As VendorChainReadOnlyRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Returns Nothing for an unknown ID. A found row can then call GetChainAddressReadOnlyRows
        ''' and GetChainContactReadOnlyRows.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As VendorChainReadOnlyRow
            Return CType(Rows.Find(ID), VendorChainReadOnlyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorChainReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorChainReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Each property reads or writes one column by name through the DataRow indexer. A misspelled
    ''' column name still compiles and only fails at run time with ArgumentException.
    ''' </summary>
    Public Class ChainAddressReadOnlyRow
        Inherits DataRow

        ''' <summary>
        ''' Rows cannot be built with New from outside. They come from
        ''' ChainAddressReadOnlyDataTable.NewRow, which routes through NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                ' CType of a DBNull cell throws InvalidCastException, so read AddressTypeCd only
                ' after IsAddressTypeCdNull returns False. The same rule holds for every getter in
                ' these row classes, including Guid and Byte ones.
                Return CType(Me("AddressTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AddressTypeCd") = value
            End Set
        End Property

        ''' <summary>
        ''' Checks whether the cell holds DBNull. This is the guard to call before the getter on any
        ''' column that may be unset.
        ''' </summary>
        Public Function IsAddressTypeCdNull() As Boolean
            Return IsNull("AddressTypeCd")
        End Function

        ''' <summary>
        ''' Convert.DBNull is the DBNull value, so after this call IsAddressTypeCdNull returns True
        ''' and the getter throws until a new value is written.
        ''' </summary>
        Public Sub SetAddressTypeCdNull()
            Me("AddressTypeCd") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' Chain_ID is the child key of the address relation. Changing it moves this address under
        ''' whichever chain has that ID, as seen by GetChainAddressReadOnlyRows, and a value
        ''' matching no chain is accepted.
        ''' </summary>
        Public Property Chain_ID As Guid
            Get
                Return CType(Me("Chain_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Chain_ID") = value
            End Set
        End Property

        Public Property City As String
            Get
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

        ''' <summary>
        ''' ID is the primary key. Giving an attached row an ID that another row already has throws
        ''' ConstraintException, and SetNull-style clearing of this column is not allowed because
        ''' the key forbids DBNull.
        ''' </summary>
        Public Property ID As Guid
            Get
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

        ''' <summary>
        ''' State and City have no Is...Null helper in this class. Callers can still test them with
        ''' the inherited IsNull("State") before reading.
        ''' </summary>
        Public Property State As String
            Get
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

        Public Property ZipCode As String
            Get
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
    ''' Contact row. It offers Is...Null checks for several columns but no Set...Null methods, so a
    ''' contact column is cleared through the indexer, for example row("EmailAddress") =
    ''' DBNull.Value.
    ''' </summary>
    Public Class ChainContactReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                Return CType(Me("AddressTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AddressTypeCd") = value
            End Set
        End Property

        Public Function IsAddressTypeCdNull() As Boolean
            Return IsNull("AddressTypeCd")
        End Function

        Public Property BusFaxAreaCd As String
            Get
                Return CType(Me("BusFaxAreaCd"), String)
            End Get
            Set(ByVal value As String)
                Me("BusFaxAreaCd") = value
            End Set
        End Property

        Public Function IsBusFaxAreaCdNull() As Boolean
            Return IsNull("BusFaxAreaCd")
        End Function

        Public Property BusFaxNr As String
            Get
                Return CType(Me("BusFaxNr"), String)
            End Get
            Set(ByVal value As String)
                Me("BusFaxNr") = value
            End Set
        End Property

        Public Function IsBusFaxNrNull() As Boolean
            Return IsNull("BusFaxNr")
        End Function

        Public Property BusPhoneAreaCd As String
            Get
                Return CType(Me("BusPhoneAreaCd"), String)
            End Get
            Set(ByVal value As String)
                Me("BusPhoneAreaCd") = value
            End Set
        End Property

        Public Function IsBusPhoneAreaCdNull() As Boolean
            Return IsNull("BusPhoneAreaCd")
        End Function

        Public Property BusPhoneNr As String
            Get
                Return CType(Me("BusPhoneNr"), String)
            End Get
            Set(ByVal value As String)
                Me("BusPhoneNr") = value
            End Set
        End Property

        Public Function IsBusPhoneNrNull() As Boolean
            Return IsNull("BusPhoneNr")
        End Function

        ''' <summary>
        ''' Child key of the contact relation. A chain's GetChainContactReadOnlyRows returns every
        ''' contact whose Chain_ID equals that chain's ID.
        ''' </summary>
        Public Property Chain_ID As Guid
            Get
                Return CType(Me("Chain_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Chain_ID") = value
            End Set
        End Property

        Public Property ContactTitle As String
            Get
                Return CType(Me("ContactTitle"), String)
            End Get
            Set(ByVal value As String)
                Me("ContactTitle") = value
            End Set
        End Property

        Public Function IsContactTitleNull() As Boolean
            Return IsNull("ContactTitle")
        End Function

        Public Property ContactTypeCd As String
            Get
                Return CType(Me("ContactTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ContactTypeCd") = value
            End Set
        End Property

        Public Function IsContactTypeCdNull() As Boolean
            Return IsNull("ContactTypeCd")
        End Function

        Public Property EmailAddress As String
            Get
                Return CType(Me("EmailAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailAddress") = value
            End Set
        End Property

        Public Function IsEmailAddressNull() As Boolean
            Return IsNull("EmailAddress")
        End Function

        Public Property FirstName As String
            Get
                Return CType(Me("FirstName"), String)
            End Get
            Set(ByVal value As String)
                Me("FirstName") = value
            End Set
        End Property

        ''' <summary>
        ''' Because the contact table has no key, this ID may repeat across rows or hold DBNull, and
        ''' the getter throws in the second case.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property LastName As String
            Get
                Return CType(Me("LastName"), String)
            End Get
            Set(ByVal value As String)
                Me("LastName") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Besides column accessors, the chain row exposes the two relation walks that lead from a
    ''' chain to its addresses and contacts.
    ''' </summary>
    Public Class VendorChainReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ACHAccountNumber As String
            Get
                Return CType(Me("ACHAccountNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHAccountNumber") = value
            End Set
        End Property

        Public Function IsACHAccountNumberNull() As Boolean
            Return IsNull("ACHAccountNumber")
        End Function

        Public Sub SetACHAccountNumberNull()
            Me("ACHAccountNumber") = Convert.DBNull
        End Sub

        Public Property ACHAcctTypeCd As String
            Get
                Return CType(Me("ACHAcctTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHAcctTypeCd") = value
            End Set
        End Property

        Public Function IsACHAcctTypeCdNull() As Boolean
            Return IsNull("ACHAcctTypeCd")
        End Function

        Public Sub SetACHAcctTypeCdNull()
            Me("ACHAcctTypeCd") = Convert.DBNull
        End Sub

        Public Property ACHBankName As String
            Get
                Return CType(Me("ACHBankName"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHBankName") = value
            End Set
        End Property

        Public Function IsACHBankNameNull() As Boolean
            Return IsNull("ACHBankName")
        End Function

        Public Sub SetACHBankNameNull()
            Me("ACHBankName") = Convert.DBNull
        End Sub

        Public Property ACHRoutingNumber As String
            Get
                Return CType(Me("ACHRoutingNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHRoutingNumber") = value
            End Set
        End Property

        Public Function IsACHRoutingNumberNull() As Boolean
            Return IsNull("ACHRoutingNumber")
        End Function

        Public Sub SetACHRoutingNumberNull()
            Me("ACHRoutingNumber") = Convert.DBNull
        End Sub

        Public Property ChainTypeCd As String
            Get
                Return CType(Me("ChainTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ChainTypeCd") = value
            End Set
        End Property

        ''' <summary>
        ''' FFChainID has a null helper pair, unlike ChainTypeCd, Name and Status. Those three can
        ''' only be tested through the inherited IsNull with the column name.
        ''' </summary>
        Public Property FFChainID As Byte
            Get
                Return CType(Me("FFChainID"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("FFChainID") = value
            End Set
        End Property

        Public Function IsFFChainIDNull() As Boolean
            Return IsNull("FFChainID")
        End Function

        Public Sub SetFFChainIDNull()
            Me("FFChainID") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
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

        Public Property Status As String
            Get
                Return CType(Me("Status"), String)
            End Get
            Set(ByVal value As String)
                Me("Status") = value
            End Set
        End Property

        Public Property TaxID As String
            Get
                Return CType(Me("TaxID"), String)
            End Get
            Set(ByVal value As String)
                Me("TaxID") = value
            End Set
        End Property

        Public Function IsTaxIDNull() As Boolean
            Return IsNull("TaxID")
        End Function

        Public Sub SetTaxIDNull()
            Me("TaxID") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' VOwn_ID takes part in no relation in this DataSet, so its value is never matched against
        ''' other rows here.
        ''' </summary>
        Public Property VOwn_ID As Guid
            Get
                Return CType(Me("VOwn_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VOwn_ID") = value
            End Set
        End Property

        Public Function IsVOwn_IDNull() As Boolean
            Return IsNull("VOwn_ID")
        End Function

        Public Sub SetVOwn_IDNull()
            Me("VOwn_ID") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' GetChildRows finds the relation by name in the table's ChildRelations and returns the
        ''' address rows whose Chain_ID equals this row's ID. No match gives an empty array, not
        ''' Nothing. For example, a chain with two address rows pointing at it yields an array of
        ''' length 2.
        ''' </summary>
        Public Function GetChainAddressReadOnlyRows() As ChainAddressReadOnlyRow()
            Return CType(GetChildRows("VendorChainReadOnly_ChainAddressReadOnly"), ChainAddressReadOnlyRow())
        End Function

        ''' <summary>
        ''' Same walk over the contact relation. Since contacts have no key, two contact rows
        ''' sharing an ID are both returned if they point at this chain.
        ''' </summary>
        Public Function GetChainContactReadOnlyRows() As ChainContactReadOnlyRow()
            Return CType(GetChildRows("VendorChainReadOnly_ChainContactReadOnly"), ChainContactReadOnlyRow())
        End Function
    End Class

End Class
