''' <summary>
''' Typed DataSet OwnerDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class OwnerDataset
    Inherits DataSet

    ''' <summary>
    ''' Each table is built in its field initializer, which runs before the constructor body, so the
    ''' columns already exist when the constructor looks them up by name to build the relations.
    ''' ReadOnly keeps each typed property returning the same instance that the constructor places
    ''' in Tables.
    ''' </summary>
    Private ReadOnly _tableOwnerAddress As New OwnerAddressDataTable()
    Private ReadOnly _tableOwnerChainList As New OwnerChainListDataTable()
    Private ReadOnly _tableOwnerContact As New OwnerContactDataTable()
    Private ReadOnly _tableOwnerVendorList As New OwnerVendorListDataTable()
    Private ReadOnly _tableVendorAddress As New VendorAddressDataTable()
    Private ReadOnly _tableVendorOwner As New VendorOwnerDataTable()

    ''' <summary>
    ''' Builds the whole schema in one pass: the six tables go in first, then the five relations.
    ''' Relations.Add only accepts columns whose tables already belong to this DataSet, so moving a
    ''' relation above the Tables.Add calls would make it throw.
    ''' </summary>
    Public Sub New()
        ' DataSetName is the name DataSet uses for the root element when the data is written to or
        ' read from XML, so changing it changes that root element.
        DataSetName = "OwnerDataset"
        Tables.Add(_tableOwnerAddress)
        Tables.Add(_tableOwnerChainList)
        Tables.Add(_tableOwnerContact)
        Tables.Add(_tableOwnerVendorList)
        Tables.Add(_tableVendorAddress)
        Tables.Add(_tableVendorOwner)
        ' OwnerVendorList is the parent table here through its ID column, but that table declares
        ' no primary key, and passing False adds no unique constraint to ID. Two list rows may
        ' therefore share an ID G, and a VendorAddress row whose Vend_ID is G is then returned as
        ' a child of each of them.
        Relations.Add("OwnerVendorList_VendorAddress", _tableOwnerVendorList.Columns("ID"), _tableVendorAddress.Columns("Vend_ID"), False)
        ' For a VendorOwner row with ID G, this relation yields every OwnerAddress row whose
        ' VOwn_ID equals G. Both columns are Guid; Relations.Add requires the parent and child
        ' columns to have the same type.
        Relations.Add("VendorOwner_OwnerAddress", _tableVendorOwner.Columns("ID"), _tableOwnerAddress.Columns("VOwn_ID"), False)
        ' Unlike the other owner relations, the child column is OwnerChainList's own ID rather
        ' than a separate owner column. A chain list row is therefore listed under the owner whose
        ' ID equals that row's ID. OwnerChainList has no primary key, so several chain rows may
        ' carry the same ID and all appear under one owner.
        Relations.Add("VendorOwner_OwnerChainList", _tableVendorOwner.Columns("ID"), _tableOwnerChainList.Columns("ID"), False)
        ' The child column is spelled "VOwn_id" with a lowercase id, matching the column as
        ' OwnerContactDataTable creates it.
        Relations.Add("VendorOwner_OwnerContact", _tableVendorOwner.Columns("ID"), _tableOwnerContact.Columns("VOwn_id"), False)
        ' Together with OwnerVendorList_VendorAddress, this relation forms a two-level chain. An
        ' owner row leads to its vendor list rows through GetOwnerVendorListRows, and each of
        ' those leads to its addresses through GetVendorAddressRows.
        Relations.Add("VendorOwner_OwnerVendorList", _tableVendorOwner.Columns("ID"), _tableOwnerVendorList.Columns("VOwn_ID"), False)
    End Sub

    ''' <summary>
    ''' The class exposes typed properties for only three of its six tables. OwnerChainList,
    ''' OwnerVendorList and VendorAddress are reached through Tables by name, or through the
    ''' child-row methods on the row classes.
    ''' </summary>
    Public ReadOnly Property OwnerAddress As OwnerAddressDataTable
        Get
            Return _tableOwnerAddress
        End Get
    End Property

    Public ReadOnly Property OwnerContact As OwnerContactDataTable
        Get
            Return _tableOwnerContact
        End Get
    End Property

    Public ReadOnly Property VendorOwner As VendorOwnerDataTable
        Get
            Return _tableVendorOwner
        End Get
    End Property

    ''' <summary>
    ''' Address rows for owners, keyed by ID and tied to an owner through VOwn_ID.
    ''' </summary>
    Public Class OwnerAddressDataTable
        Inherits TypedTableBase(Of OwnerAddressRow)

        Public Sub New()
            TableName = "OwnerAddress"
            ' Columns.Add with a name and a type leaves AllowDBNull true. Every column except the
            ' key therefore starts as DBNull in a new row until it is assigned.
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("City", GetType(String))
            Columns.Add("CountyNm", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("Location", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("POBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            Columns.Add("VOwn_ID", GetType(Guid))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
            ' Setting PrimaryKey makes ID non-nullable and unique. Rows.Add then throws
            ' NoNullAllowedException for a row without an ID and ConstraintException for a second
            ' row with the same ID. The primary key is also what lets Rows.Find in FindByID work.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow. DataRowCollection.Add throws
        ''' ArgumentException for a row that belongs to another table or is already in this one.
        ''' </summary>
        Public Sub AddOwnerAddressRow(ByVal row As OwnerAddressRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find searches the primary-key index for the Guid. When no row has that ID it
        ''' returns Nothing, CType passes Nothing through, and callers must test the result before
        ''' using it.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As OwnerAddressRow
            Return CType(Rows.Find(ID), OwnerAddressRow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow calls this, so every row the table creates is an OwnerAddressRow.
        ''' Because the row constructors are Friend, overrides like this one are how rows of these
        ''' classes come into being.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OwnerAddressRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses the type returned here when it allocates row arrays, including the arrays
        ''' GetChildRows returns. That is what lets the GetXxxRows methods cast those arrays to
        ''' typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(OwnerAddressRow)
        End Function
    End Class

    ''' <summary>
    ''' Chain list rows reached from an owner. This table sets no PrimaryKey and offers no FindByID
    ''' or Add method. Rows.Find on it would throw MissingPrimaryKeyException, so rows are located
    ''' through GetOwnerChainListRows or by scanning, and added with Rows.Add.
    ''' </summary>
    Public Class OwnerChainListDataTable
        Inherits TypedTableBase(Of OwnerChainListRow)

        Public Sub New()
            TableName = "OwnerChainList"
            Columns.Add("ChainID", GetType(Guid))
            Columns.Add("City", GetType(String))
            ' Stored as Byte, so only values from 0 to 255 fit in this column.
            Columns.Add("FFChainID", GetType(Byte))
            ' This ID is the child side of the VendorOwner_OwnerChainList relation, not a row key.
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("Status", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            ' VendorCount is an Integer column that stays DBNull until assigned. OwnerChainListRow
            ' offers IsVendorCountNull to test for that.
            Columns.Add("VendorCount", GetType(Integer))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OwnerChainListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(OwnerChainListRow)
        End Function
    End Class

    ''' <summary>
    ''' Contact rows for owners, keyed by ID and tied to an owner through VOwn_id.
    ''' </summary>
    Public Class OwnerContactDataTable
        Inherits TypedTableBase(Of OwnerContactRow)

        Public Sub New()
            TableName = "OwnerContact"
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("BusFaxAreaCd", GetType(String))
            Columns.Add("BusFaxNr", GetType(String))
            Columns.Add("BusPhoneAreaCd", GetType(String))
            Columns.Add("BusPhoneNr", GetType(String))
            Columns.Add("ContactTitle", GetType(String))
            Columns.Add("ContactTypeCd", GetType(String))
            Columns.Add("EmailAddress", GetType(String))
            Columns.Add("FirstName", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LastName", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            ' The lowercase spelling here must stay in step with the VendorOwner_OwnerContact
            ' relation and with OwnerContactRow.VOwn_id, which both use this name.
            Columns.Add("VOwn_id", GetType(Guid))
            ' Gives ID the same unique, non-null rule as the other keyed tables, and enables
            ' FindByID.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddOwnerContactRow(ByVal row As OwnerContactRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As OwnerContactRow
            Return CType(Rows.Find(ID), OwnerContactRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OwnerContactRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(OwnerContactRow)
        End Function
    End Class

    ''' <summary>
    ''' Vendor list rows for owners. The table has no primary key, yet its ID column is the parent
    ''' key for VendorAddress rows, and VOwn_ID ties each row to an owner.
    ''' </summary>
    Public Class OwnerVendorListDataTable
        Inherits TypedTableBase(Of OwnerVendorListRow)

        Public Sub New()
            TableName = "OwnerVendorList"
            Columns.Add("ACHDataCd", GetType(String))
            ' Chain_ID is a Guid column that may stay DBNull; OwnerVendorListRow offers
            ' IsChain_IDNull to test for that.
            Columns.Add("Chain_ID", GetType(Guid))
            Columns.Add("City", GetType(String))
            ' Stored as Short, so values must lie between -32768 and 32767.
            Columns.Add("FFLocalAgencyID", GetType(Short))
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            ' LA_ID is a Guid column with no relation defined on it in this DataSet.
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("StatusCodeDc", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("VendorStatusCd", GetType(String))
            Columns.Add("VOwn_ID", GetType(Guid))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OwnerVendorListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(OwnerVendorListRow)
        End Function
    End Class

    ''' <summary>
    ''' Address rows for vendor list entries, keyed by ID and tied to an OwnerVendorList row through
    ''' Vend_ID.
    ''' </summary>
    Public Class VendorAddressDataTable
        Inherits TypedTableBase(Of VendorAddressRow)

        Public Sub New()
            TableName = "VendorAddress"
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("AddressUseCd", GetType(String))
            Columns.Add("City", GetType(String))
            Columns.Add("CountyNm", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("Location", GetType(String))
            Columns.Add("LocationDescription", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            ' A Boolean column still accepts DBNull, so it has three states: True, False, or
            ' unset.
            Columns.Add("NoDistinctPhyAddrIn", GetType(Boolean))
            Columns.Add("POBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            ' Vend_ID is matched against OwnerVendorList.ID by the OwnerVendorList_VendorAddress
            ' relation.
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
            ' Makes ID unique and non-null, so FindByID can return at most one row.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorAddressRow(ByVal row As VendorAddressRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorAddressRow
            Return CType(Rows.Find(ID), VendorAddressRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorAddressRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorAddressRow)
        End Function
    End Class

    ''' <summary>
    ''' Owner rows, keyed by ID. This table is the parent of four of the five relations, so its ID
    ''' values decide which address, chain list, contact and vendor list rows belong to each owner.
    ''' </summary>
    Public Class VendorOwnerDataTable
        Inherits TypedTableBase(Of VendorOwnerRow)

        Public Sub New()
            TableName = "VendorOwner"
            Columns.Add("ACHAccountNumber", GetType(String))
            Columns.Add("ACHAcctTypeCd", GetType(String))
            Columns.Add("ACHBankName", GetType(String))
            Columns.Add("ACHRoutingNumber", GetType(String))
            Columns.Add("AliasName", GetType(String))
            Columns.Add("BusFaxAreaCd", GetType(String))
            Columns.Add("BusFaxNr", GetType(String))
            Columns.Add("BusinessAreaCode", GetType(String))
            Columns.Add("BusPhoneExt", GetType(String))
            Columns.Add("BusPhoneNr", GetType(String))
            Columns.Add("Comment", GetType(String))
            Columns.Add("EmailAddress", GetType(String))
            ' This is the parent column for every VendorOwner relation.
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("OwnershipTypeCd", GetType(String))
            Columns.Add("Status", GetType(String))
            Columns.Add("TaxID", GetType(String))
            ' The unique key means each owner's child lists come from exactly one parent row.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorOwnerRow(ByVal row As VendorOwnerRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorOwnerRow
            Return CType(Rows.Find(ID), VendorOwnerRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorOwnerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorOwnerRow)
        End Function
    End Class

    ''' <summary>
    ''' Typed view of one OwnerAddress row. Each property reads or writes the column of the same
    ''' name through the DataRow indexer, and the getters cast the stored object directly. Is...Null
    ''' and Set...Null pairs exist only for some columns.
    ''' </summary>
    Public Class OwnerAddressRow
        Inherits DataRow

        ''' <summary>
        ''' The builder comes from the table during NewRow through NewRowFromBuilder. This
        ''' constructor is Friend, so code outside the assembly cannot create rows directly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                ' CType of DBNull to String throws InvalidCastException, so call
                ' IsAddressTypeCdNull first when the column may be unset.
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
            ' Convert.DBNull is DBNull.Value. After this call, the AddressTypeCd getter throws
            ' until a new value is assigned.
            Me("AddressTypeCd") = Convert.DBNull
        End Sub

        Public Property City As String
            Get
                ' City has no IsNull helper in this class. Callers can still test IsNull("City")
                ' on the row before reading, since a DBNull value makes this getter throw.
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
                ' ID is never DBNull once the row is in the table, because of the primary key. On
                ' a row fresh from NewRow, though, it is DBNull until assigned, and reading it
                ' throws.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' When the row is already in the table, assigning an ID that another row holds
                ' throws ConstraintException.
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                ' The cast to Date throws InvalidCastException when the column is DBNull. This
                ' class offers no IsInsertDtNull, so use IsNull("InsertDt") if the value may be
                ' missing.
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("InsertDt") = value
            End Set
        End Property

        Public Property InsertStfpID As Guid
            Get
                Return CType(Me("InsertStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("InsertStfpID") = value
            End Set
        End Property

        Public Property Location As String
            Get
                ' Location can be tested with IsLocationNull and cleared with SetLocationNull.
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

        Public Property ModifyDt As Date
            Get
                ' ModifyDt, like InsertDt, has no null helper here, so reading it while it is
                ' unset throws.
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ModifyDt") = value
            End Set
        End Property

        Public Property ModifyStfpID As Guid
            Get
                Return CType(Me("ModifyStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ModifyStfpID") = value
            End Set
        End Property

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
                ' State has no null helper on this row type, unlike VendorAddressRow.State.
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

        Public Property VOwn_ID As Guid
            Get
                ' VOwn_ID is the key that GetOwnerAddressRows compares with an owner's ID.
                ' Assigning a different Guid moves this address into that owner's child list as
                ' soon as it is set.
                Return CType(Me("VOwn_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VOwn_ID") = value
            End Set
        End Property

        Public Property ZipCode As String
            Get
                ' ZipCode has no null helper here, while ZipPlus4 below has both.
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
    ''' Typed view of one OwnerChainList row. It offers Is...Null checks but no Set...Null methods,
    ''' so clearing a column means assigning Convert.DBNull through the indexer.
    ''' </summary>
    Public Class OwnerChainListRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChainID As Guid
            Get
                Return CType(Me("ChainID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ChainID") = value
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

        ''' <summary>
        ''' IsCityNull lets callers avoid the cast exception in the City getter.
        ''' </summary>
        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        Public Property FFChainID As Byte
            Get
                ' This getter throws when the column is DBNull; call IsFFChainIDNull first.
                Return CType(Me("FFChainID"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("FFChainID") = value
            End Set
        End Property

        Public Function IsFFChainIDNull() As Boolean
            Return IsNull("FFChainID")
        End Function

        Public Property ID As Guid
            Get
                ' This value alone decides which owner lists this row in GetOwnerChainListRows.
                ' Changing it moves the row to the owner whose ID matches the new value.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property Name As String
            Get
                ' Name and Status have no null helpers, so reading either one while it is unset
                ' throws.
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

        Public Property VendorCount As Integer
            Get
                ' Reading VendorCount while it is DBNull throws InvalidCastException;
                ' IsVendorCountNull guards against that.
                Return CType(Me("VendorCount"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("VendorCount") = value
            End Set
        End Property

        Public Function IsVendorCountNull() As Boolean
            Return IsNull("VendorCount")
        End Function
    End Class

    ''' <summary>
    ''' Typed view of one OwnerContact row, with null helpers for the contact and phone fields but
    ''' not for the names, audit columns or owner key.
    ''' </summary>
    Public Class OwnerContactRow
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

        Public Sub SetAddressTypeCdNull()
            Me("AddressTypeCd") = Convert.DBNull
        End Sub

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

        Public Sub SetBusFaxAreaCdNull()
            Me("BusFaxAreaCd") = Convert.DBNull
        End Sub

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

        Public Sub SetBusFaxNrNull()
            Me("BusFaxNr") = Convert.DBNull
        End Sub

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

        Public Sub SetBusPhoneAreaCdNull()
            Me("BusPhoneAreaCd") = Convert.DBNull
        End Sub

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

        Public Sub SetBusPhoneNrNull()
            Me("BusPhoneNr") = Convert.DBNull
        End Sub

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

        Public Sub SetContactTitleNull()
            Me("ContactTitle") = Convert.DBNull
        End Sub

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

        Public Sub SetContactTypeCdNull()
            Me("ContactTypeCd") = Convert.DBNull
        End Sub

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

        Public Sub SetEmailAddressNull()
            Me("EmailAddress") = Convert.DBNull
        End Sub

        Public Property FirstName As String
            Get
                ' FirstName and LastName have no null helpers, so a contact row lacking either one
                ' throws when the property is read.
                Return CType(Me("FirstName"), String)
            End Get
            Set(ByVal value As String)
                Me("FirstName") = value
            End Set
        End Property

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Assigning a duplicate ID throws ConstraintException once the row is in the
                ' table, because of the key set on OwnerContactDataTable.
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("InsertDt") = value
            End Set
        End Property

        Public Property InsertStfpID As Guid
            Get
                Return CType(Me("InsertStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("InsertStfpID") = value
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

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ModifyDt") = value
            End Set
        End Property

        Public Property ModifyStfpID As Guid
            Get
                Return CType(Me("ModifyStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ModifyStfpID") = value
            End Set
        End Property

        Public Property VOwn_id As Guid
            Get
                ' This is the value matched by VendorOwner_OwnerContact. A contact whose VOwn_id
                ' equals no owner ID stays in the table but is listed under no owner.
                Return CType(Me("VOwn_id"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VOwn_id") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed view of one OwnerVendorList row. It is a child of an owner through VOwn_ID and a
    ''' parent of VendorAddress rows through ID. Only Is...Null checks are provided.
    ''' </summary>
    Public Class OwnerVendorListRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ACHDataCd As String
            Get
                Return CType(Me("ACHDataCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHDataCd") = value
            End Set
        End Property

        Public Function IsACHDataCdNull() As Boolean
            Return IsNull("ACHDataCd")
        End Function

        Public Property Chain_ID As Guid
            Get
                ' Throws when Chain_ID is DBNull; test with IsChain_IDNull first.
                Return CType(Me("Chain_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Chain_ID") = value
            End Set
        End Property

        Public Function IsChain_IDNull() As Boolean
            Return IsNull("Chain_ID")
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

        Public Property FFLocalAgencyID As Short
            Get
                ' The cast to Short throws when the column is DBNull, and this class offers no
                ' null check for FFLocalAgencyID.
                Return CType(Me("FFLocalAgencyID"), Short)
            End Get
            Set(ByVal value As Short)
                Me("FFLocalAgencyID") = value
            End Set
        End Property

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
                ' This value is the parent key for GetVendorAddressRows. Because the relation
                ' enforces no constraints, changing it leaves the existing address rows behind
                ' with the old Vend_ID, and they no longer appear under this row.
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

        Public Property StatusCodeDc As String
            Get
                Return CType(Me("StatusCodeDc"), String)
            End Get
            Set(ByVal value As String)
                Me("StatusCodeDc") = value
            End Set
        End Property

        Public Property StoreName As String
            Get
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

        Public Function IsStreetAddrLine1Null() As Boolean
            Return IsNull("StreetAddrLine1")
        End Function

        Public Property VendorStatusCd As String
            Get
                Return CType(Me("VendorStatusCd"), String)
            End Get
            Set(ByVal value As String)
                Me("VendorStatusCd") = value
            End Set
        End Property

        Public Function IsVendorStatusCdNull() As Boolean
            Return IsNull("VendorStatusCd")
        End Function

        Public Property VOwn_ID As Guid
            Get
                ' The owner relation compares this value with VendorOwner.ID. A row whose VOwn_ID
                ' is DBNull matches no owner, because every owner ID is non-null under the primary
                ' key.
                Return CType(Me("VOwn_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VOwn_ID") = value
            End Set
        End Property

        Public Function IsVOwn_IDNull() As Boolean
            Return IsNull("VOwn_ID")
        End Function

        Public Function GetVendorAddressRows() As VendorAddressRow()
            ' Returns every VendorAddress row whose Vend_ID equals this row's ID, or an empty
            ' array when there are none. For example, a list row with ID G and two address rows
            ' whose Vend_ID is G yields an array of length 2. The relation name must match the one
            ' given in the OwnerDataset constructor.
            Return CType(GetChildRows("OwnerVendorList_VendorAddress"), VendorAddressRow())
        End Function
    End Class

    ''' <summary>
    ''' Typed view of one VendorAddress row. Most optional columns have both Is...Null and
    ''' Set...Null, except AddressTypeCd, AddressUseCd, the audit columns and Vend_ID.
    ''' </summary>
    Public Class VendorAddressRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                ' AddressTypeCd and AddressUseCd have no null helpers here, so both must be set
                ' before they are read.
                Return CType(Me("AddressTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AddressTypeCd") = value
            End Set
        End Property

        Public Property AddressUseCd As String
            Get
                Return CType(Me("AddressUseCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AddressUseCd") = value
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

        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        Public Sub SetCityNull()
            Me("City") = Convert.DBNull
        End Sub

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
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("InsertDt") = value
            End Set
        End Property

        Public Property InsertStfpID As Guid
            Get
                Return CType(Me("InsertStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("InsertStfpID") = value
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

        Public Property LocationDescription As String
            Get
                Return CType(Me("LocationDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("LocationDescription") = value
            End Set
        End Property

        Public Function IsLocationDescriptionNull() As Boolean
            Return IsNull("LocationDescription")
        End Function

        Public Sub SetLocationDescriptionNull()
            Me("LocationDescription") = Convert.DBNull
        End Sub

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ModifyDt") = value
            End Set
        End Property

        Public Property ModifyStfpID As Guid
            Get
                Return CType(Me("ModifyStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ModifyStfpID") = value
            End Set
        End Property

        Public Property NoDistinctPhyAddrIn As Boolean
            Get
                ' Reading this while it is DBNull throws InvalidCastException rather than
                ' returning False. Call IsNoDistinctPhyAddrInNull first to tell the unset state
                ' apart.
                Return CType(Me("NoDistinctPhyAddrIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("NoDistinctPhyAddrIn") = value
            End Set
        End Property

        Public Function IsNoDistinctPhyAddrInNull() As Boolean
            Return IsNull("NoDistinctPhyAddrIn")
        End Function

        Public Sub SetNoDistinctPhyAddrInNull()
            Me("NoDistinctPhyAddrIn") = Convert.DBNull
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
                Return CType(Me("State"), String)
            End Get
            Set(ByVal value As String)
                Me("State") = value
            End Set
        End Property

        Public Function IsStateNull() As Boolean
            Return IsNull("State")
        End Function

        Public Sub SetStateNull()
            Me("State") = Convert.DBNull
        End Sub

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

        Public Property Vend_ID As Guid
            Get
                ' Vend_ID links this address to every OwnerVendorList row whose ID matches it,
                ' which may be more than one row because that table has no key.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property ZipCode As String
            Get
                Return CType(Me("ZipCode"), String)
            End Get
            Set(ByVal value As String)
                Me("ZipCode") = value
            End Set
        End Property

        Public Function IsZipCodeNull() As Boolean
            Return IsNull("ZipCode")
        End Function

        Public Sub SetZipCodeNull()
            Me("ZipCode") = Convert.DBNull
        End Sub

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
    ''' Typed view of one VendorOwner row. Its GetXxxRows methods are the entry points from an owner
    ''' to its address, chain list, contact and vendor list rows.
    ''' </summary>
    Public Class VendorOwnerRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ACHAccountNumber As String
            Get
                ' Stored as String, so the value is kept exactly as written, including any leading
                ' zeros.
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

        Public Property AliasName As String
            Get
                Return CType(Me("AliasName"), String)
            End Get
            Set(ByVal value As String)
                Me("AliasName") = value
            End Set
        End Property

        Public Function IsAliasNameNull() As Boolean
            Return IsNull("AliasName")
        End Function

        Public Sub SetAliasNameNull()
            Me("AliasName") = Convert.DBNull
        End Sub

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

        Public Sub SetBusFaxAreaCdNull()
            Me("BusFaxAreaCd") = Convert.DBNull
        End Sub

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

        Public Sub SetBusFaxNrNull()
            Me("BusFaxNr") = Convert.DBNull
        End Sub

        Public Property BusinessAreaCode As String
            Get
                Return CType(Me("BusinessAreaCode"), String)
            End Get
            Set(ByVal value As String)
                Me("BusinessAreaCode") = value
            End Set
        End Property

        Public Function IsBusinessAreaCodeNull() As Boolean
            Return IsNull("BusinessAreaCode")
        End Function

        Public Sub SetBusinessAreaCodeNull()
            Me("BusinessAreaCode") = Convert.DBNull
        End Sub

        Public Property BusPhoneExt As String
            Get
                Return CType(Me("BusPhoneExt"), String)
            End Get
            Set(ByVal value As String)
                Me("BusPhoneExt") = value
            End Set
        End Property

        Public Function IsBusPhoneExtNull() As Boolean
            Return IsNull("BusPhoneExt")
        End Function

        Public Sub SetBusPhoneExtNull()
            Me("BusPhoneExt") = Convert.DBNull
        End Sub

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

        Public Sub SetBusPhoneNrNull()
            Me("BusPhoneNr") = Convert.DBNull
        End Sub

        Public Property Comment As String
            Get
                Return CType(Me("Comment"), String)
            End Get
            Set(ByVal value As String)
                Me("Comment") = value
            End Set
        End Property

        Public Function IsCommentNull() As Boolean
            Return IsNull("Comment")
        End Function

        Public Sub SetCommentNull()
            Me("Comment") = Convert.DBNull
        End Sub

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

        Public Sub SetEmailAddressNull()
            Me("EmailAddress") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                ' ID is the parent value for all four child lists. No constraints cascade a
                ' change, so assigning a new ID leaves the existing children keyed to the old
                ' value, and the GetXxxRows methods no longer return them.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As Date
            Get
                Return CType(Me("InsertDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("InsertDt") = value
            End Set
        End Property

        Public Property InsertStfpID As Guid
            Get
                Return CType(Me("InsertStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("InsertStfpID") = value
            End Set
        End Property

        Public Property ModifyDt As Date
            Get
                Return CType(Me("ModifyDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ModifyDt") = value
            End Set
        End Property

        Public Property ModifyStfpID As Guid
            Get
                Return CType(Me("ModifyStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ModifyStfpID") = value
            End Set
        End Property

        Public Property Name As String
            Get
                ' Name, OwnershipTypeCd and Status have no null helpers, so each must be set
                ' before its getter is used.
                Return CType(Me("Name"), String)
            End Get
            Set(ByVal value As String)
                Me("Name") = value
            End Set
        End Property

        Public Property OwnershipTypeCd As String
            Get
                Return CType(Me("OwnershipTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OwnershipTypeCd") = value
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
                ' TaxID is a String column that may be DBNull; use IsTaxIDNull before reading.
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

        Public Function GetOwnerAddressRows() As OwnerAddressRow()
            ' Returns the OwnerAddress rows whose VOwn_ID equals this owner's ID, or an empty
            ' array when there are none. The row-type override on OwnerAddressDataTable is what
            ' makes the array castable to OwnerAddressRow().
            Return CType(GetChildRows("VendorOwner_OwnerAddress"), OwnerAddressRow())
        End Function

        Public Function GetOwnerChainListRows() As OwnerChainListRow()
            ' Matches on OwnerChainList.ID rather than an owner column. An owner with ID G returns
            ' every chain row whose own ID is G, which may be several rows because that table has
            ' no key.
            Return CType(GetChildRows("VendorOwner_OwnerChainList"), OwnerChainListRow())
        End Function

        Public Function GetOwnerContactRows() As OwnerContactRow()
            ' Returns the contacts whose VOwn_id equals this owner's ID.
            Return CType(GetChildRows("VendorOwner_OwnerContact"), OwnerContactRow())
        End Function

        Public Function GetOwnerVendorListRows() As OwnerVendorListRow()
            ' Returns the vendor list rows whose VOwn_ID equals this owner's ID; call
            ' GetVendorAddressRows on each result to reach the addresses one level further down.
            Return CType(GetChildRows("VendorOwner_OwnerVendorList"), OwnerVendorListRow())
        End Function
    End Class

End Class
