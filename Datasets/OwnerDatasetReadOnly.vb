''' <summary>
''' Typed DataSet OwnerDatasetReadOnly: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class OwnerDatasetReadOnly
    Inherits DataSet

    ''' <summary>
    ''' Each table is built once per dataset instance and kept in a ReadOnly field, so the relations
    ''' added in the constructor always point at these same table objects.
    ''' </summary>
    Private ReadOnly _tableOwnerAddressReadOnly As New OwnerAddressReadOnlyDataTable()
    Private ReadOnly _tableOwnerContactReadOnly As New OwnerContactReadOnlyDataTable()
    Private ReadOnly _tableVendorOwnerReadOnly As New VendorOwnerReadOnlyDataTable()

    ''' <summary>
    ''' The tables must be added before the relations, because a relation's parent and child columns
    ''' have to belong to tables already in this DataSet; if the order were swapped, Relations.Add
    ''' would throw.
    ''' </summary>
    Public Sub New()
        DataSetName = "OwnerDatasetReadOnly"
        Tables.Add(_tableOwnerAddressReadOnly)
        Tables.Add(_tableOwnerContactReadOnly)
        Tables.Add(_tableVendorOwnerReadOnly)
        ' The relation names are the strings that GetOwnerAddressReadOnlyRows and
        ' GetOwnerContactReadOnlyRows pass to GetChildRows, so renaming one here without the other
        ' makes those calls throw. Both linked columns are typed Guid, as a relation requires
        ' matching types. The final False means no unique or foreign key constraint is created.
        Relations.Add("VendorOwnerReadOnly_OwnerAddressReadOnly", _tableVendorOwnerReadOnly.Columns("ID"), _tableOwnerAddressReadOnly.Columns("VOwn_ID"), False)
        ' The child column name is spelled VOwn_id here, as the contact table declares it, while
        ' the address table declares VOwn_ID; each lookup matches the spelling of its own table.
        Relations.Add("VendorOwnerReadOnly_OwnerContactReadOnly", _tableVendorOwnerReadOnly.Columns("ID"), _tableOwnerContactReadOnly.Columns("VOwn_id"), False)
    End Sub

    ''' <summary>
    ''' Only the vendor table has a typed property. The address and contact tables are reached
    ''' through Tables by name, or through a vendor row's child-row methods.
    ''' </summary>
    Public ReadOnly Property VendorOwnerReadOnly As VendorOwnerReadOnlyDataTable
        Get
            Return _tableVendorOwnerReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Has no primary key, so several address rows may share an ID, and rows can only be located by
    ''' scanning or through the relation from a vendor row.
    ''' </summary>
    Public Class OwnerAddressReadOnlyDataTable
        Inherits TypedTableBase(Of OwnerAddressReadOnlyRow)

        Public Sub New()
            TableName = "OwnerAddressReadOnly"
            ' Columns are added in this order, which fixes their ordinal positions. Added this
            ' way, each column allows DBNull, so any field may be empty when rows are loaded.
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
            Columns.Add("VOwn_ID", GetType(Guid))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
        End Sub

        ''' <summary>
        ''' The framework calls this when NewRow or a load creates a row, so every row in this table
        ''' is an OwnerAddressReadOnlyRow. Without it, the casts in the row classes and child-row
        ''' methods would fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OwnerAddressReadOnlyRow(builder)
        End Function

        ''' <summary>
        ''' Gives the element type for row arrays the framework builds for this table, such as the
        ''' one GetChildRows returns. This is what lets GetOwnerAddressReadOnlyRows cast that array
        ''' to OwnerAddressReadOnlyRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(OwnerAddressReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Like the address table, this one has no primary key. Its link column is VOwn_id, which the
    ''' second relation in the dataset constructor points at.
    ''' </summary>
    Public Class OwnerContactReadOnlyDataTable
        Inherits TypedTableBase(Of OwnerContactReadOnlyRow)

        Public Sub New()
            TableName = "OwnerContactReadOnly"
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
            Columns.Add("LastName", GetType(String))
            Columns.Add("VOwn_id", GetType(Guid))
        End Sub

        ''' <summary>
        ''' Makes every row created for this table an OwnerContactReadOnlyRow, which
        ''' GetOwnerContactReadOnlyRows depends on when it casts.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OwnerContactReadOnlyRow(builder)
        End Function

        ''' <summary>
        ''' Supplies the element type of the row arrays built for this table, so the
        ''' OwnerContactReadOnlyRow() cast in GetOwnerContactReadOnlyRows succeeds.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(OwnerContactReadOnlyRow)
        End Function
    End Class

    Public Class VendorOwnerReadOnlyDataTable
        Inherits TypedTableBase(Of VendorOwnerReadOnlyRow)

        Public Sub New()
            TableName = "VendorOwnerReadOnly"
            Columns.Add("ACHAccountNumber", GetType(String))
            Columns.Add("ACHAcctTypeCd", GetType(String))
            Columns.Add("ACHBankName", GetType(String))
            Columns.Add("ACHRoutingNumber", GetType(String))
            Columns.Add("AliasName", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("OwnershipTypeCd", GetType(String))
            Columns.Add("Status", GetType(String))
            ' Making ID the primary key also makes it unique and non-null. This is what lets
            ' FindByID use Rows.Find, and it makes adding a second row with an existing ID throw a
            ' ConstraintException.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row must come from this table's NewRow and not yet be attached. A row from another
        ''' table, or the same row added twice, throws an ArgumentException, and a duplicate ID
        ''' throws through the primary key.
        ''' </summary>
        Public Sub AddVendorOwnerReadOnlyRow(ByVal row As VendorOwnerReadOnlyRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorOwnerReadOnlyRow
            ' Rows.Find searches the primary key index. When no row has that ID it returns
            ' Nothing, and the cast passes Nothing through, so callers must test the result before
            ' using it.
            Return CType(Rows.Find(ID), VendorOwnerReadOnlyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorOwnerReadOnlyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorOwnerReadOnlyRow)
        End Function
    End Class

    Public Class OwnerAddressReadOnlyRow
        Inherits DataRow

        ''' <summary>
        ''' The constructor is Friend, so code outside the assembly cannot call it; rows are
        ''' obtained from the table's NewRow, which reaches this through NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                ' The value is cast directly, so a stored DBNull makes this throw an
                ' InvalidCastException; check IsAddressTypeCdNull first. The same holds for every
                ' getter in these row classes.
                Return CType(Me("AddressTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AddressTypeCd") = value
            End Set
        End Property

        Public Function IsAddressTypeCdNull() As Boolean
            Return IsNull("AddressTypeCd")
        End Function

        Public Property City As String
            Get
                ' City has no IsCityNull helper, so a caller that must cope with a missing city
                ' has to test it with IsNull("City") itself.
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

        Public Property ID As Guid
            Get
                ' A Guid cannot be DBNull, so reading an ID that was never set throws instead of
                ' returning Guid.Empty.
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

        Public Property VOwn_ID As Guid
            Get
                ' This value is matched against a vendor's ID when GetOwnerAddressReadOnlyRows
                ' runs. A row whose VOwn_ID equals no vendor ID is still kept in the table but is
                ' never returned by that method.
                Return CType(Me("VOwn_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VOwn_ID") = value
            End Set
        End Property

        Public Property ZipCode As String
            Get
                ' ZipCode, State and StreetAddrLine1's neighbours without helpers have no null
                ' test of their own; reading a missing value throws.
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

        ''' <summary>
        ''' Returns True both for a row loaded without ZipPlus4 and for one where the column was set
        ''' to DBNull.
        ''' </summary>
        Public Function IsZipPlus4Null() As Boolean
            Return IsNull("ZipPlus4")
        End Function
    End Class

    Public Class OwnerContactReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AddressTypeCd As String
            Get
                ' The contact row follows the same pattern as the address row: each typed getter
                ' throws on DBNull, and the IsXNull functions exist only for the columns listed
                ' with them.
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
                ' FirstName and LastName have no null helper, so a contact loaded without a name
                ' throws when these are read.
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

        Public Property VOwn_id As Guid
            Get
                ' Matched against VendorOwnerReadOnlyRow.ID by the second relation. For example, a
                ' contact with VOwn_id G is listed for the vendor whose ID is G and for no other
                ' vendor.
                Return CType(Me("VOwn_id"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VOwn_id") = value
            End Set
        End Property
    End Class

    Public Class VendorOwnerReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ACHAccountNumber As String
            Get
                ' As elsewhere, a DBNull value throws here; the IsACHAccountNumberNull and
                ' SetACHAccountNumberNull pair lets callers test and clear it.
                Return CType(Me("ACHAccountNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHAccountNumber") = value
            End Set
        End Property

        Public Function IsACHAccountNumberNull() As Boolean
            Return IsNull("ACHAccountNumber")
        End Function

        ''' <summary>
        ''' Stores DBNull rather than an empty string, so IsACHAccountNumberNull then returns True
        ''' and the getter throws until a new value is set. Only the vendor row has Set...Null
        ''' methods.
        ''' </summary>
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

        ''' <summary>
        ''' Clears the account type the same way. Once cleared, the value reads as null through
        ''' IsACHAcctTypeCdNull rather than as an empty code.
        ''' </summary>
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

        Public Property ID As Guid
            Get
                ' Never DBNull for a row already in the table, because the primary key forbids it.
                ' Changing it does not update the VOwn_ID of existing child rows, so those
                ' children stop being returned for this vendor.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property Name As String
            Get
                ' Name, OwnershipTypeCd and Status have no null helpers, so a vendor loaded
                ' without them throws when they are read.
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

        ''' <summary>
        ''' GetChildRows returns the address rows whose VOwn_ID equals this row's ID, using the
        ''' relation named in the dataset constructor. For example, with ID G and three address rows
        ''' whose VOwn_ID values are G, G and H, the result has two elements; with no matches it is
        ''' an empty array.
        ''' </summary>
        Public Function GetOwnerAddressReadOnlyRows() As OwnerAddressReadOnlyRow()
            Return CType(GetChildRows("VendorOwnerReadOnly_OwnerAddressReadOnly"), OwnerAddressReadOnlyRow())
        End Function

        ''' <summary>
        ''' Works the same way over the contact table through the second relation, matching
        ''' contacts' VOwn_id against this row's ID and returning an empty array when none match.
        ''' </summary>
        Public Function GetOwnerContactReadOnlyRows() As OwnerContactReadOnlyRow()
            Return CType(GetChildRows("VendorOwnerReadOnly_OwnerContactReadOnly"), OwnerContactReadOnlyRow())
        End Function
    End Class

End Class
