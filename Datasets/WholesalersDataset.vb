''' <summary>
''' Typed DataSet WholesalersDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class WholesalersDataset
    Inherits DataSet

    ''' <summary>
    ''' FormulaVendorList rows are reachable only through Tables("FormulaVendorList") or a
    ''' wholesaler's GetFormulaVendorListRows, since the set has no property for this table.
    ''' </summary>
    Private ReadOnly _tableFormulaVendorList As New FormulaVendorListDataTable()
    ''' <summary>
    ''' NonFormulaVendorList is likewise reached only through Tables("NonFormulaVendorList") or
    ''' GetNonFormulaVendorListRows.
    ''' </summary>
    Private ReadOnly _tableNonFormulaVendorList As New NonFormulaVendorListDataTable()
    ''' <summary>
    ''' The parent table for all four relations.
    ''' </summary>
    Private ReadOnly _tableWholesaler As New WholesalerDataTable()
    ''' <summary>
    ''' The child table returned by GetWholesalerAddressRows.
    ''' </summary>
    Private ReadOnly _tableWholesalerAddress As New WholesalerAddressDataTable()
    ''' <summary>
    ''' The child table returned by GetWholesalerContactRows.
    ''' </summary>
    Private ReadOnly _tableWholesalerContact As New WholesalerContactDataTable()

    Public Sub New()
        DataSetName = "WholesalersDataset"
        ' All five tables are added before any relation, because Relations.Add needs both tables
        ' of a relation in this DataSet.
        Tables.Add(_tableFormulaVendorList)
        Tables.Add(_tableNonFormulaVendorList)
        Tables.Add(_tableWholesaler)
        Tables.Add(_tableWholesalerAddress)
        Tables.Add(_tableWholesalerContact)
        ' Each of the four relations runs from Wholesaler.ID to a child's Wholesaler_ID, and its
        ' name is the string the matching Get...Rows accessor on WholesalerRow passes to
        ' GetChildRows; the two must stay in step.
        Relations.Add("Wholesaler_FormulaVendorList", _tableWholesaler.Columns("ID"), _tableFormulaVendorList.Columns("Wholesaler_ID"), False)
        ' The NonFormula relation reads a separate table from the Formula one, so a vendor row
        ' counts as one list or the other only by the table it is added to.
        Relations.Add("Wholesaler_NonFormulaVendorList", _tableWholesaler.Columns("ID"), _tableNonFormulaVendorList.Columns("Wholesaler_ID"), False)
        Relations.Add("Wholesaler_WholesalerAddress", _tableWholesaler.Columns("ID"), _tableWholesalerAddress.Columns("Wholesaler_ID"), False)
        Relations.Add("Wholesaler_WholesalerContact", _tableWholesaler.Columns("ID"), _tableWholesalerContact.Columns("Wholesaler_ID"), False)
    End Sub

    ''' <summary>
    ''' Returns the single parent table built with the set.
    ''' </summary>
    Public ReadOnly Property Wholesaler As WholesalerDataTable
        Get
            Return _tableWholesaler
        End Get
    End Property

    ''' <summary>
    ''' Returns the address child table built with the set.
    ''' </summary>
    Public ReadOnly Property WholesalerAddress As WholesalerAddressDataTable
        Get
            Return _tableWholesalerAddress
        End Get
    End Property

    ''' <summary>
    ''' Returns the contact child table built with the set.
    ''' </summary>
    Public ReadOnly Property WholesalerContact As WholesalerContactDataTable
        Get
            Return _tableWholesalerContact
        End Get
    End Property

    ''' <summary>
    ''' Ten columns with no PrimaryKey, so duplicate IDs are accepted and there is no Find helper;
    ''' rows are added with Rows.Add(NewRow()).
    ''' </summary>
    Public Class FormulaVendorListDataTable
        Inherits TypedTableBase(Of FormulaVendorListRow)

        Public Sub New()
            TableName = "FormulaVendorList"
            Columns.Add("City", GetType(String))
            ' FFLocalAgencyID is a 16-bit Short, limited to -32768 through 32767, while FFVendorID
            ' is a 32-bit Integer.
            Columns.Add("FFLocalAgencyID", GetType(Short))
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("StatusCodeDc", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("VendorStatusCd", GetType(String))
            ' Wholesaler_ID is the child column of Wholesaler_FormulaVendorList; its value decides
            ' which wholesaler's GetFormulaVendorListRows returns the row.
            Columns.Add("Wholesaler_ID", GetType(Guid))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so each row here is a FormulaVendorListRow.
            Return New FormulaVendorListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' GetChildRows builds its array with this type, so the cast to FormulaVendorListRow()
            ' in WholesalerRow succeeds.
            Return GetType(FormulaVendorListRow)
        End Function
    End Class

    ''' <summary>
    ''' Same ten columns and types as FormulaVendorListDataTable, also with no key.
    ''' </summary>
    Public Class NonFormulaVendorListDataTable
        Inherits TypedTableBase(Of NonFormulaVendorListRow)

        Public Sub New()
            TableName = "NonFormulaVendorList"
            Columns.Add("City", GetType(String))
            Columns.Add("FFLocalAgencyID", GetType(Short))
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("StatusCodeDc", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("VendorStatusCd", GetType(String))
            ' Child column of Wholesaler_NonFormulaVendorList.
            Columns.Add("Wholesaler_ID", GetType(Guid))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so each row here is a NonFormulaVendorListRow.
            Return New NonFormulaVendorListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Gives GetChildRows the element type, so the cast to NonFormulaVendorListRow()
            ' succeeds.
            Return GetType(NonFormulaVendorListRow)
        End Function
    End Class

    ''' <summary>
    ''' Twenty-two columns keyed by ID; this table is the parent side of every relation in the set.
    ''' </summary>
    Public Class WholesalerDataTable
        Inherits TypedTableBase(Of WholesalerRow)

        Public Sub New()
            TableName = "Wholesaler"
            Columns.Add("AltBusinessAreaCode", GetType(String))
            Columns.Add("AltBusPhoneExt", GetType(String))
            Columns.Add("AltBusPhoneNr", GetType(String))
            Columns.Add("BusFaxAreaCd", GetType(String))
            Columns.Add("BusFaxNr", GetType(String))
            ' The wholesaler row names its phone area code column BusinessAreaCode, while the
            ' contact row uses BusPhoneAreaCd, so copying values between them means mapping the
            ' names by hand.
            Columns.Add("BusinessAreaCode", GetType(String))
            Columns.Add("BusPhoneExt", GetType(String))
            Columns.Add("BusPhoneNr", GetType(String))
            Columns.Add("EmailAddress", GetType(String))
            Columns.Add("FormulaIn", GetType(Boolean))
            Columns.Add("GroceryIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LicenseNr", GetType(String))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Name", GetType(String))
            Columns.Add("PharmacyIn", GetType(Boolean))
            Columns.Add("StateAbbreviation", GetType(String))
            Columns.Add("Status", GetType(String))
            Columns.Add("TaxID", GetType(String))
            ' The key keeps ID unique and non-null, so every child's Wholesaler_ID matches at most
            ' one wholesaler.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddWholesalerRow(ByVal row As WholesalerRow)
            ' Children already present with a matching Wholesaler_ID appear in this row's child
            ' accessors as soon as it is added.
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As WholesalerRow
            ' Returns Nothing when no wholesaler has this ID.
            Return CType(Rows.Find(ID), WholesalerRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so every row in this table is a WholesalerRow.
            Return New WholesalerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' The table uses this type for the row arrays it builds, such as from Select, so they
            ' can be cast to WholesalerRow().
            Return GetType(WholesalerRow)
        End Function
    End Class

    ''' <summary>
    ''' Seventeen columns keyed by ID: the read-only address columns plus InsertDt, InsertStfpID,
    ''' ModifyDt and ModifyStfpID.
    ''' </summary>
    Public Class WholesalerAddressDataTable
        Inherits TypedTableBase(Of WholesalerAddressRow)

        Public Sub New()
            TableName = "WholesalerAddress"
            Columns.Add("AddressTypeCd", GetType(String))
            Columns.Add("City", GetType(String))
            Columns.Add("CountyNm", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("Location", GetType(String))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("POBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            Columns.Add("Wholesaler_ID", GetType(Guid))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
            ' The ID key rejects a duplicate or DBNull ID when a row is added.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddWholesalerAddressRow(ByVal row As WholesalerAddressRow)
            ' Adding an address does not check that a wholesaler with its Wholesaler_ID exists.
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As WholesalerAddressRow
            ' Returns Nothing when no address row has this ID.
            Return CType(Rows.Find(ID), WholesalerAddressRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so GetWholesalerAddressRows yields
            ' WholesalerAddressRow objects.
            Return New WholesalerAddressRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Gives GetChildRows the element type, so the cast to WholesalerAddressRow() succeeds.
            Return GetType(WholesalerAddressRow)
        End Function
    End Class

    ''' <summary>
    ''' Sixteen columns keyed by ID, linked to a wholesaler through Wholesaler_ID.
    ''' </summary>
    Public Class WholesalerContactDataTable
        Inherits TypedTableBase(Of WholesalerContactRow)

        Public Sub New()
            TableName = "WholesalerContact"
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
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LastName", GetType(String))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Wholesaler_ID", GetType(Guid))
            ' The ID key rejects a duplicate or DBNull ID when a contact row is added.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddWholesalerContactRow(ByVal row As WholesalerContactRow)
            ' Adding a contact does not check that its wholesaler exists.
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As WholesalerContactRow
            ' Returns Nothing when no contact has this ID.
            Return CType(Rows.Find(ID), WholesalerContactRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow goes through this override, so GetWholesalerContactRows yields
            ' WholesalerContactRow objects.
            Return New WholesalerContactRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            ' Gives GetChildRows the element type, so the cast to WholesalerContactRow() succeeds.
            Return GetType(WholesalerContactRow)
        End Function
    End Class

    ''' <summary>
    ''' Typed view of one formula vendor row; only City, StreetAddrLine1 and VendorStatusCd have
    ''' null tests, and none of its columns has a Set...Null helper.
    ''' </summary>
    Public Class FormulaVendorListRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property City As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading City, whose String cast throws on DBNull.
        ''' </summary>
        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        Public Property FFLocalAgencyID As Short
            Get
                ' The cell holds an Int16, so the cast returns it directly; a DBNull cell throws.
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
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property LA_ID As Guid
            Get
                ' LA_ID has no null test, so a never-set value throws on read.
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
            End Set
        End Property

        Public Property StatusCodeDc As String
            Get
                ' StatusCodeDc has no null test here, unlike the search data set's row, so a
                ' never-set value throws.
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

        ''' <summary>
        ''' Test before reading VendorStatusCd.
        ''' </summary>
        Public Function IsVendorStatusCdNull() As Boolean
            Return IsNull("VendorStatusCd")
        End Function

        Public Property Wholesaler_ID As Guid
            Get
                Return CType(Me("Wholesaler_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Writing a different value moves the row to that wholesaler's
                ' GetFormulaVendorListRows result; a value with no matching wholesaler leaves it
                ' returned by no parent.
                Me("Wholesaler_ID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed view of one non-formula vendor row with the same members as FormulaVendorListRow.
    ''' </summary>
    Public Class NonFormulaVendorListRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property City As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                Me("City") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading City.
        ''' </summary>
        Public Function IsCityNull() As Boolean
            Return IsNull("City")
        End Function

        Public Property FFLocalAgencyID As Short
            Get
                ' FFLocalAgencyID is read as a Short and throws when the cell is DBNull.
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
                ' StatusCodeDc has no null test, so a never-set value throws.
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

        ''' <summary>
        ''' Test before reading VendorStatusCd.
        ''' </summary>
        Public Function IsVendorStatusCdNull() As Boolean
            Return IsNull("VendorStatusCd")
        End Function

        Public Property Wholesaler_ID As Guid
            Get
                Return CType(Me("Wholesaler_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Decides which wholesaler's GetNonFormulaVendorListRows includes this row.
                Me("Wholesaler_ID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed view of one wholesaler; twelve of its string columns have Is...Null and Set...Null
    ''' helpers, while Name, Status, TaxID's neighbours FormulaIn, GroceryIn, PharmacyIn and the
    ''' Guid and date columns can only be written with a value.
    ''' </summary>
    Public Class WholesalerRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AltBusinessAreaCode As String
            Get
                Return CType(Me("AltBusinessAreaCode"), String)
            End Get
            Set(ByVal value As String)
                Me("AltBusinessAreaCode") = value
            End Set
        End Property

        ''' <summary>
        ''' True while AltBusinessAreaCode holds DBNull; read the property only when this is False.
        ''' </summary>
        Public Function IsAltBusinessAreaCodeNull() As Boolean
            Return IsNull("AltBusinessAreaCode")
        End Function

        Public Sub SetAltBusinessAreaCodeNull()
            ' The String setter cannot store DBNull, so this is how the typed API empties the
            ' cell.
            Me("AltBusinessAreaCode") = Convert.DBNull
        End Sub

        Public Property AltBusPhoneExt As String
            Get
                Return CType(Me("AltBusPhoneExt"), String)
            End Get
            Set(ByVal value As String)
                Me("AltBusPhoneExt") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading AltBusPhoneExt.
        ''' </summary>
        Public Function IsAltBusPhoneExtNull() As Boolean
            Return IsNull("AltBusPhoneExt")
        End Function

        Public Sub SetAltBusPhoneExtNull()
            Me("AltBusPhoneExt") = Convert.DBNull
        End Sub

        Public Property AltBusPhoneNr As String
            Get
                Return CType(Me("AltBusPhoneNr"), String)
            End Get
            Set(ByVal value As String)
                Me("AltBusPhoneNr") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading AltBusPhoneNr.
        ''' </summary>
        Public Function IsAltBusPhoneNrNull() As Boolean
            Return IsNull("AltBusPhoneNr")
        End Function

        Public Sub SetAltBusPhoneNrNull()
            Me("AltBusPhoneNr") = Convert.DBNull
        End Sub

        Public Property BusFaxAreaCd As String
            Get
                Return CType(Me("BusFaxAreaCd"), String)
            End Get
            Set(ByVal value As String)
                Me("BusFaxAreaCd") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading BusFaxAreaCd.
        ''' </summary>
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

        ''' <summary>
        ''' Test before reading BusFaxNr.
        ''' </summary>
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

        ''' <summary>
        ''' Test before reading BusinessAreaCode.
        ''' </summary>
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

        ''' <summary>
        ''' Test before reading BusPhoneExt.
        ''' </summary>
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

        ''' <summary>
        ''' Test before reading BusPhoneNr.
        ''' </summary>
        Public Function IsBusPhoneNrNull() As Boolean
            Return IsNull("BusPhoneNr")
        End Function

        Public Sub SetBusPhoneNrNull()
            Me("BusPhoneNr") = Convert.DBNull
        End Sub

        Public Property EmailAddress As String
            Get
                Return CType(Me("EmailAddress"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailAddress") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading EmailAddress.
        ''' </summary>
        Public Function IsEmailAddressNull() As Boolean
            Return IsNull("EmailAddress")
        End Function

        Public Sub SetEmailAddressNull()
            Me("EmailAddress") = Convert.DBNull
        End Sub

        Public Property FormulaIn As Boolean
            Get
                ' The Boolean flags have no null test; each throws until written on a new row.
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
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' The children keep their old Wholesaler_ID when this changes, because the
                ' relations have no constraints to cascade, so all four child accessors stop
                ' returning them.
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As DateTime
            Get
                ' InsertDt and the other date and Guid columns have no null test and throw when
                ' the cell is DBNull.
                Return CType(Me("InsertDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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

        Public Property LicenseNr As String
            Get
                Return CType(Me("LicenseNr"), String)
            End Get
            Set(ByVal value As String)
                Me("LicenseNr") = value
            End Set
        End Property

        ''' <summary>
        ''' Test before reading LicenseNr.
        ''' </summary>
        Public Function IsLicenseNrNull() As Boolean
            Return IsNull("LicenseNr")
        End Function

        Public Sub SetLicenseNrNull()
            Me("LicenseNr") = Convert.DBNull
        End Sub

        Public Property ModifyDt As DateTime
            Get
                Return CType(Me("ModifyDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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

        Public Property StateAbbreviation As String
            Get
                Return CType(Me("StateAbbreviation"), String)
            End Get
            Set(ByVal value As String)
                Me("StateAbbreviation") = value
            End Set
        End Property

        Public Function IsStateAbbreviationNull() As Boolean
            ' Test before reading StateAbbreviation.
            Return IsNull("StateAbbreviation")
        End Function

        Public Sub SetStateAbbreviationNull()
            Me("StateAbbreviation") = Convert.DBNull
        End Sub

        Public Property Status As String
            Get
                ' Status has no null test and throws on DBNull.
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
            ' Test before reading TaxID.
            Return IsNull("TaxID")
        End Function

        Public Sub SetTaxIDNull()
            Me("TaxID") = Convert.DBNull
        End Sub

        Public Function GetFormulaVendorListRows() As FormulaVendorListRow()
            ' Returns the FormulaVendorList rows whose Wholesaler_ID equals this row's ID, or an
            ' empty array when none match.
            Return CType(GetChildRows("Wholesaler_FormulaVendorList"), FormulaVendorListRow())
        End Function

        Public Function GetNonFormulaVendorListRows() As NonFormulaVendorListRow()
            ' Same lookup against the NonFormulaVendorList table, through its own relation name.
            Return CType(GetChildRows("Wholesaler_NonFormulaVendorList"), NonFormulaVendorListRow())
        End Function

        Public Function GetWholesalerAddressRows() As WholesalerAddressRow()
            ' Returns this wholesaler's address rows, or an empty array.
            Return CType(GetChildRows("Wholesaler_WholesalerAddress"), WholesalerAddressRow())
        End Function

        Public Function GetWholesalerContactRows() As WholesalerContactRow()
            ' Returns this wholesaler's contact rows, or an empty array.
            Return CType(GetChildRows("Wholesaler_WholesalerContact"), WholesalerContactRow())
        End Function
    End Class

    ''' <summary>
    ''' Typed view of one editable address row; the same eight string columns as the read-only
    ''' address row have null helpers, and the date and Guid columns have none.
    ''' </summary>
    Public Class WholesalerAddressRow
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
            ' Test before reading AddressTypeCd.
            Return IsNull("AddressTypeCd")
        End Function

        Public Sub SetAddressTypeCdNull()
            Me("AddressTypeCd") = Convert.DBNull
        End Sub

        Public Property City As String
            Get
                Return CType(Me("City"), String)
            End Get
            Set(ByVal value As String)
                ' City has no null helper in this row type, so a never-set City throws.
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
            ' Test before reading CountyNm.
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

        Public Property InsertDt As DateTime
            Get
                ' InsertDt has no null test and throws on DBNull.
                Return CType(Me("InsertDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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
            ' Test before reading Location.
            Return IsNull("Location")
        End Function

        Public Sub SetLocationNull()
            Me("Location") = Convert.DBNull
        End Sub

        Public Property ModifyDt As DateTime
            Get
                Return CType(Me("ModifyDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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
            ' Test before reading POBox.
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
                ' State has no null helper and throws on DBNull.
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
            ' Test before reading StreetAddrLine1.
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
            ' Test before reading StreetAddrLine2.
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
            ' Test before reading Suite.
            Return IsNull("Suite")
        End Function

        Public Sub SetSuiteNull()
            Me("Suite") = Convert.DBNull
        End Sub

        Public Property Wholesaler_ID As Guid
            Get
                Return CType(Me("Wholesaler_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Writing a different value moves this address to that wholesaler's
                ' GetWholesalerAddressRows result.
                Me("Wholesaler_ID") = value
            End Set
        End Property

        Public Property ZipCode As String
            Get
                Return CType(Me("ZipCode"), String)
            End Get
            Set(ByVal value As String)
                ' ZipCode has no null helper, unlike ZipPlus4, so a never-set ZipCode throws.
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
            ' Test before reading ZipPlus4.
            Return IsNull("ZipPlus4")
        End Function

        Public Sub SetZipPlus4Null()
            Me("ZipPlus4") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Typed view of one contact row; each of its ten string columns has Is...Null and Set...Null
    ''' helpers, while the ID, date and Guid columns have none.
    ''' </summary>
    Public Class WholesalerContactRow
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
            ' Test before reading AddressTypeCd.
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
            ' Test before reading BusFaxAreaCd.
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
            ' Test before reading BusFaxNr.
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
            ' Test before reading BusPhoneAreaCd.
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
            ' Test before reading BusPhoneNr.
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
            ' Test before reading ContactTitle.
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
            ' Test before reading ContactTypeCd.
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
            ' Test before reading EmailAddress.
            Return IsNull("EmailAddress")
        End Function

        Public Sub SetEmailAddressNull()
            Me("EmailAddress") = Convert.DBNull
        End Sub

        Public Property FirstName As String
            Get
                Return CType(Me("FirstName"), String)
            End Get
            Set(ByVal value As String)
                Me("FirstName") = value
            End Set
        End Property

        Public Function IsFirstNameNull() As Boolean
            ' Test before reading FirstName.
            Return IsNull("FirstName")
        End Function

        Public Sub SetFirstNameNull()
            Me("FirstName") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                ' ID has no null helper; the table's key keeps it non-null only once the row is
                ' added.
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InsertDt As DateTime
            Get
                Return CType(Me("InsertDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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

        Public Function IsLastNameNull() As Boolean
            ' Test before reading LastName.
            Return IsNull("LastName")
        End Function

        Public Sub SetLastNameNull()
            Me("LastName") = Convert.DBNull
        End Sub

        Public Property ModifyDt As DateTime
            Get
                ' ModifyDt has no null test and throws on DBNull.
                Return CType(Me("ModifyDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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

        Public Property Wholesaler_ID As Guid
            Get
                Return CType(Me("Wholesaler_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                ' Writing a different value moves this contact to that wholesaler's
                ' GetWholesalerContactRows result; a value with no matching wholesaler leaves it
                ' returned by no parent.
                Me("Wholesaler_ID") = value
            End Set
        End Property
    End Class

End Class
