''' <summary>
''' Typed DataSet VendorReadOnlyDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorReadOnlyDataset
    Inherits DataSet

    ''' <summary>
    ''' Each table is created once with the dataset and kept for its lifetime. The constructor adds
    ''' these same instances to Tables, so the fields and Tables refer to the same objects.
    ''' </summary>
    Private ReadOnly _tableVendorOperationsReadOnly As New VendorOperationsReadOnlyDataTable()
    ''' <summary>
    ''' Parent table of both relations. Its ID column is the key that both child tables point to
    ''' through their Vend_ID column.
    ''' </summary>
    Private ReadOnly _tableVendorReadOnly As New VendorReadOnlyDataTable()
    Private ReadOnly _tableVendorStatusReadOnly As New VendorStatusReadOnlyDataTable()

    ''' <summary>
    ''' Builds the whole schema in a fixed order: set the name, add the three tables, then add the
    ''' relations. The relations must come last because they take DataColumn objects that have to
    ''' belong to tables already in this dataset's Tables collection.
    ''' </summary>
    Public Sub New()
        DataSetName = "VendorReadOnlyDataset"
        ' The order of these Add calls sets the index order in Tables: operations at 0, vendor at
        ' 1, status at 2. Code that indexes Tables by number depends on this order, and code that
        ' uses the TableName strings does not.
        Tables.Add(_tableVendorOperationsReadOnly)
        Tables.Add(_tableVendorReadOnly)
        Tables.Add(_tableVendorStatusReadOnly)
        ' The arguments are the relation name, the parent column (vendor ID), the child column
        ' (operations Vend_ID) and createConstraints.
        ' VendorReadOnlyRow.GetVendorOperationsReadOnlyRows looks this relation up by the same
        ' literal name, so renaming it here without changing that call makes the lookup fail at
        ' run time.
        Relations.Add("VendorReadOnly_VendorOperationsReadOnly", _tableVendorReadOnly.Columns("ID"), _tableVendorOperationsReadOnly.Columns("Vend_ID"), False)
        ' Second relation, same shape as the first, with the status table as child. Its name must
        ' match the string in VendorReadOnlyRow.GetVendorStatusReadOnlyRows.
        Relations.Add("VendorReadOnly_VendorStatusReadOnly", _tableVendorReadOnly.Columns("ID"), _tableVendorStatusReadOnly.Columns("Vend_ID"), False)
    End Sub

    ''' <summary>
    ''' Only the vendor table gets a typed accessor. The operations and status tables are reached
    ''' through Tables by name or, for one vendor, through the child-row methods on
    ''' VendorReadOnlyRow.
    ''' </summary>
    Public ReadOnly Property VendorReadOnly As VendorReadOnlyDataTable
        Get
            Return _tableVendorReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Table of operations rows, each linked to a vendor by Vend_ID. Because it inherits
    ''' TypedTableBase(Of VendorOperationsReadOnlyRow), enumerating the table yields typed rows with
    ''' no casting.
    ''' </summary>
    Public Class VendorOperationsReadOnlyDataTable
        Inherits TypedTableBase(Of VendorOperationsReadOnlyRow)

        ''' <summary>
        ''' Defines the columns by name and type only. No primary key, uniqueness or AllowDBNull
        ''' change is set, so every column accepts DBNull and duplicate IDs are allowed.
        ''' </summary>
        Public Sub New()
            TableName = "VendorOperationsReadOnly"
            ' Columns are added in alphabetical order. That order becomes the positional order of
            ' ItemArray and of numeric column indexes, so adding a column in the middle shifts
            ' every later index.
            Columns.Add("ACHAccountNumber", GetType(String))
            Columns.Add("ACHBankName", GetType(String))
            Columns.Add("ACHDataCd", GetType(String))
            Columns.Add("ACHIn", GetType(Boolean))
            Columns.Add("ACHRoutingNumber", GetType(String))
            Columns.Add("AcquiringInstitutionID", GetType(Guid))
            Columns.Add("AllDayIn", GetType(Boolean))
            Columns.Add("BusinessYearEndDt", GetType(DateTime))
            Columns.Add("BusinessYearStartDt", GetType(DateTime))
            ' Typed as Byte, so the cell holds only whole numbers from 0 to 255. Larger values
            ' cannot be stored in this column.
            Columns.Add("EBTLanesNr", GetType(Byte))
            Columns.Add("FoodStampID", GetType(String))
            Columns.Add("ForwardInstitutionID", GetType(Guid))
            ' The Begin and End columns for each weekday are full DateTime values, so any date
            ' part stored with them is kept as given.
            Columns.Add("FridayBeginTime", GetType(DateTime))
            Columns.Add("FridayEndTime", GetType(DateTime))
            Columns.Add("FridayIn", GetType(Boolean))
            ' This ID is not used by either relation. Only the vendor table's ID and the Vend_ID
            ' columns take part in linking.
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LicenseNr", GetType(String))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("MondayBeginTime", GetType(DateTime))
            Columns.Add("MondayEndTime", GetType(DateTime))
            Columns.Add("MondayIn", GetType(Boolean))
            Columns.Add("PriceSurveyPrintIn", GetType(Boolean))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("SaturdayBeginTime", GetType(DateTime))
            Columns.Add("SaturdayEndTime", GetType(DateTime))
            Columns.Add("SaturdayIn", GetType(Boolean))
            Columns.Add("ScannersCd", GetType(String))
            Columns.Add("ScansWICFoodsCd", GetType(String))
            Columns.Add("StateAbbreviation", GetType(String))
            Columns.Add("SundayBeginTime", GetType(DateTime))
            Columns.Add("SundayEndTime", GetType(DateTime))
            Columns.Add("SundayIn", GetType(Boolean))
            Columns.Add("ThursdayBeginTime", GetType(DateTime))
            Columns.Add("ThursdayEndTime", GetType(DateTime))
            Columns.Add("ThursdayIn", GetType(Boolean))
            Columns.Add("TipStoreTypeCd", GetType(String))
            Columns.Add("TuesdayBeginTime", GetType(DateTime))
            Columns.Add("TuesdayEndTime", GetType(DateTime))
            Columns.Add("TuesdayIn", GetType(Boolean))
            ' Child side of the VendorReadOnly_VendorOperationsReadOnly relation. Matching is by
            ' equal Guid value, so setting this column is all that attaches a row to a vendor.
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("WednesdayBeginTime", GetType(DateTime))
            Columns.Add("WednesdayEndTime", GetType(DateTime))
            Columns.Add("WednesdayIn", GetType(Boolean))
        End Sub

        ''' <summary>
        ''' DataTable.NewRow calls this, so rows created by the table are
        ''' VendorOperationsReadOnlyRow instances. That is what lets callers cast NewRow's result
        ''' and lets the typed enumeration succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorOperationsReadOnlyRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it builds row arrays, for example in Select and in
        ''' child-row lookups. That is why the arrays returned by GetChildRows can be cast directly
        ''' to VendorOperationsReadOnlyRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorOperationsReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Parent table of the dataset. Each row's ID is the value that the operations and status rows
    ''' carry in Vend_ID.
    ''' </summary>
    Public Class VendorReadOnlyDataTable
        Inherits TypedTableBase(Of VendorReadOnlyRow)

        ''' <summary>
        ''' As in the other tables, columns only set name and type. ID has no unique constraint, so
        ''' two vendor rows with the same ID would each report the same set of children.
        ''' </summary>
        Public Sub New()
            TableName = "VendorReadOnly"
            Columns.Add("AliasName", GetType(String))
            Columns.Add("Chain_ID", GetType(Guid))
            ' Integer column, unlike the Guid key columns. It is unrelated to the relations and
            ' only holds a number.
            Columns.Add("FFVendorID", GetType(Integer))
            ' Parent key for both relations defined in the dataset constructor.
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RCPhoneAreaCd", GetType(String))
            Columns.Add("RCPhoneNr", GetType(String))
            Columns.Add("RetailCoordinator", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("VOwn_ID", GetType(Guid))
        End Sub

        ''' <summary>
        ''' Lets NewRow create VendorReadOnlyRow, which carries the child-row accessors.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorReadOnlyRow(builder)
        End Function

        ''' <summary>
        ''' Makes row arrays from this table typed as VendorReadOnlyRow(), matching the cast callers
        ''' perform.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Status rows for vendors, linked through Vend_ID in the same way as the operations table.
    ''' </summary>
    Public Class VendorStatusReadOnlyDataTable
        Inherits TypedTableBase(Of VendorStatusReadOnlyRow)

        ''' <summary>
        ''' Column definitions only, with no key or null rules. Several status rows may share one
        ''' Vend_ID, and GetVendorStatusReadOnlyRows returns them all.
        ''' </summary>
        Public Sub New()
            TableName = "VendorStatusReadOnly"
            Columns.Add("AppealedIneligIn", GetType(Boolean))
            ' Date is the Visual Basic keyword for System.DateTime, so this column stores the same
            ' type as the DateTime columns in the other tables.
            Columns.Add("DisqualificationEndDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("RecordedDt", GetType(Date))
            Columns.Add("StatusChgReasonCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VendorStatusCd", GetType(String))
        End Sub

        ''' <summary>
        ''' Makes NewRow on this table return VendorStatusReadOnlyRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorStatusReadOnlyRow(builder)
        End Function

        ''' <summary>
        ''' Lets GetVendorStatusReadOnlyRows cast the array from GetChildRows to
        ''' VendorStatusReadOnlyRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorStatusReadOnlyRow)
        End Function
    End Class

    ''' <summary>
    ''' Typed wrapper over one operations row. Each property reads or writes the cell with the same
    ''' name through the string indexer, so a column renamed in the table constructor must also be
    ''' renamed in the matching string here.
    ''' </summary>
    Public Class VendorOperationsReadOnlyRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so code outside the assembly cannot construct rows directly. Rows come from the
        ''' table's NewRow, which goes through NewRowFromBuilder, and must then be added with
        ''' Rows.Add to become part of the table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The getter converts the stored object with CType, so it throws InvalidCastException when
        ''' the cell holds DBNull. Callers check IsACHAccountNumberNull first whenever the value may
        ''' be missing.
        ''' </summary>
        Public Property ACHAccountNumber As String
            Get
                Return CType(Me("ACHAccountNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHAccountNumber") = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True when the cell is DBNull. This is the check to run before reading the
        ''' property above, since the getter cannot return a missing value.
        ''' </summary>
        Public Function IsACHAccountNumberNull() As Boolean
            Return IsNull("ACHAccountNumber")
        End Function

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

        ''' <summary>
        ''' No IsNull check exists for this column, yet it still accepts DBNull. Reading it before a
        ''' value is stored throws, so writers must set it on every row that will be read.
        ''' </summary>
        Public Property ACHIn As Boolean
            Get
                Return CType(Me("ACHIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ACHIn") = value
            End Set
        End Property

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

        ''' <summary>
        ''' Guid is a structure, so CType here unboxes the stored object. A DBNull cell throws
        ''' InvalidCastException rather than returning Guid.Empty.
        ''' </summary>
        Public Property AcquiringInstitutionID As Guid
            Get
                Return CType(Me("AcquiringInstitutionID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("AcquiringInstitutionID") = value
            End Set
        End Property

        Public Function IsAcquiringInstitutionIDNull() As Boolean
            Return IsNull("AcquiringInstitutionID")
        End Function

        ''' <summary>
        ''' Boolean with no IsNull companion, like ACHIn. It must be set before it is read.
        ''' </summary>
        Public Property AllDayIn As Boolean
            Get
                Return CType(Me("AllDayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllDayIn") = value
            End Set
        End Property

        Public Property BusinessYearEndDt As DateTime
            Get
                Return CType(Me("BusinessYearEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("BusinessYearEndDt") = value
            End Set
        End Property

        Public Function IsBusinessYearEndDtNull() As Boolean
            Return IsNull("BusinessYearEndDt")
        End Function

        Public Property BusinessYearStartDt As DateTime
            Get
                Return CType(Me("BusinessYearStartDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("BusinessYearStartDt") = value
            End Set
        End Property

        Public Function IsBusinessYearStartDtNull() As Boolean
            Return IsNull("BusinessYearStartDt")
        End Function

        ''' <summary>
        ''' Returns the cell as Byte, so values are always from 0 to 255. Check IsEBTLanesNrNull
        ''' first for rows where the count was not stored.
        ''' </summary>
        Public Property EBTLanesNr As Byte
            Get
                Return CType(Me("EBTLanesNr"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("EBTLanesNr") = value
            End Set
        End Property

        Public Function IsEBTLanesNrNull() As Boolean
            Return IsNull("EBTLanesNr")
        End Function

        Public Property FoodStampID As String
            Get
                Return CType(Me("FoodStampID"), String)
            End Get
            Set(ByVal value As String)
                Me("FoodStampID") = value
            End Set
        End Property

        Public Function IsFoodStampIDNull() As Boolean
            Return IsNull("FoodStampID")
        End Function

        Public Property ForwardInstitutionID As Guid
            Get
                Return CType(Me("ForwardInstitutionID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ForwardInstitutionID") = value
            End Set
        End Property

        Public Function IsForwardInstitutionIDNull() As Boolean
            Return IsNull("ForwardInstitutionID")
        End Function

        ''' <summary>
        ''' Each weekday has a Begin, End and In trio of properties. The Begin and End times offer
        ''' IsNull checks and the In flag does not, so only the times can be left empty safely.
        ''' </summary>
        Public Property FridayBeginTime As DateTime
            Get
                Return CType(Me("FridayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("FridayBeginTime") = value
            End Set
        End Property

        Public Function IsFridayBeginTimeNull() As Boolean
            Return IsNull("FridayBeginTime")
        End Function

        Public Property FridayEndTime As DateTime
            Get
                Return CType(Me("FridayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("FridayEndTime") = value
            End Set
        End Property

        Public Function IsFridayEndTimeNull() As Boolean
            Return IsNull("FridayEndTime")
        End Function

        Public Property FridayIn As Boolean
            Get
                Return CType(Me("FridayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FridayIn") = value
            End Set
        End Property

        ''' <summary>
        ''' The row's own key. It is not used by any relation, and nothing enforces that it is
        ''' unique within the table.
        ''' </summary>
        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' InsertDt, InsertStfpID, ModifyDt and ModifyStfpID have no IsNull companions. Reading any
        ''' of them on a row where it was never filled throws.
        ''' </summary>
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

        ''' <summary>
        ''' String column with an IsNull check. Empty text and DBNull are different: only DBNull
        ''' makes IsLicenseNrNull return True.
        ''' </summary>
        Public Property LicenseNr As String
            Get
                Return CType(Me("LicenseNr"), String)
            End Get
            Set(ByVal value As String)
                Me("LicenseNr") = value
            End Set
        End Property

        Public Function IsLicenseNrNull() As Boolean
            Return IsNull("LicenseNr")
        End Function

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

        Public Property MondayBeginTime As DateTime
            Get
                Return CType(Me("MondayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("MondayBeginTime") = value
            End Set
        End Property

        Public Function IsMondayBeginTimeNull() As Boolean
            Return IsNull("MondayBeginTime")
        End Function

        Public Property MondayEndTime As DateTime
            Get
                Return CType(Me("MondayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("MondayEndTime") = value
            End Set
        End Property

        Public Function IsMondayEndTimeNull() As Boolean
            Return IsNull("MondayEndTime")
        End Function

        Public Property MondayIn As Boolean
            Get
                Return CType(Me("MondayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MondayIn") = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean column that does offer an IsNull check, unlike the weekday In flags. Call
        ''' IsPriceSurveyPrintInNull before reading it on rows that may lack the value.
        ''' </summary>
        Public Property PriceSurveyPrintIn As Boolean
            Get
                Return CType(Me("PriceSurveyPrintIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PriceSurveyPrintIn") = value
            End Set
        End Property

        Public Function IsPriceSurveyPrintInNull() As Boolean
            Return IsNull("PriceSurveyPrintIn")
        End Function

        ''' <summary>
        ''' No IsNull companion here, while the status table's RecordedDt is also read without a
        ''' check. Both must be filled before they are read.
        ''' </summary>
        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property SaturdayBeginTime As DateTime
            Get
                Return CType(Me("SaturdayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("SaturdayBeginTime") = value
            End Set
        End Property

        Public Function IsSaturdayBeginTimeNull() As Boolean
            Return IsNull("SaturdayBeginTime")
        End Function

        Public Property SaturdayEndTime As DateTime
            Get
                Return CType(Me("SaturdayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("SaturdayEndTime") = value
            End Set
        End Property

        Public Function IsSaturdayEndTimeNull() As Boolean
            Return IsNull("SaturdayEndTime")
        End Function

        Public Property SaturdayIn As Boolean
            Get
                Return CType(Me("SaturdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SaturdayIn") = value
            End Set
        End Property

        Public Property ScannersCd As String
            Get
                Return CType(Me("ScannersCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ScannersCd") = value
            End Set
        End Property

        Public Function IsScannersCdNull() As Boolean
            Return IsNull("ScannersCd")
        End Function

        Public Property ScansWICFoodsCd As String
            Get
                Return CType(Me("ScansWICFoodsCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ScansWICFoodsCd") = value
            End Set
        End Property

        Public Function IsScansWICFoodsCdNull() As Boolean
            Return IsNull("ScansWICFoodsCd")
        End Function

        Public Property StateAbbreviation As String
            Get
                Return CType(Me("StateAbbreviation"), String)
            End Get
            Set(ByVal value As String)
                Me("StateAbbreviation") = value
            End Set
        End Property

        Public Function IsStateAbbreviationNull() As Boolean
            Return IsNull("StateAbbreviation")
        End Function

        Public Property SundayBeginTime As DateTime
            Get
                Return CType(Me("SundayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("SundayBeginTime") = value
            End Set
        End Property

        Public Function IsSundayBeginTimeNull() As Boolean
            Return IsNull("SundayBeginTime")
        End Function

        Public Property SundayEndTime As DateTime
            Get
                Return CType(Me("SundayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("SundayEndTime") = value
            End Set
        End Property

        Public Function IsSundayEndTimeNull() As Boolean
            Return IsNull("SundayEndTime")
        End Function

        Public Property SundayIn As Boolean
            Get
                Return CType(Me("SundayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SundayIn") = value
            End Set
        End Property

        Public Property ThursdayBeginTime As DateTime
            Get
                Return CType(Me("ThursdayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ThursdayBeginTime") = value
            End Set
        End Property

        Public Function IsThursdayBeginTimeNull() As Boolean
            Return IsNull("ThursdayBeginTime")
        End Function

        Public Property ThursdayEndTime As DateTime
            Get
                Return CType(Me("ThursdayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ThursdayEndTime") = value
            End Set
        End Property

        Public Function IsThursdayEndTimeNull() As Boolean
            Return IsNull("ThursdayEndTime")
        End Function

        Public Property ThursdayIn As Boolean
            Get
                Return CType(Me("ThursdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ThursdayIn") = value
            End Set
        End Property

        Public Property TipStoreTypeCd As String
            Get
                Return CType(Me("TipStoreTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TipStoreTypeCd") = value
            End Set
        End Property

        Public Function IsTipStoreTypeCdNull() As Boolean
            Return IsNull("TipStoreTypeCd")
        End Function

        Public Property TuesdayBeginTime As DateTime
            Get
                Return CType(Me("TuesdayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("TuesdayBeginTime") = value
            End Set
        End Property

        Public Function IsTuesdayBeginTimeNull() As Boolean
            Return IsNull("TuesdayBeginTime")
        End Function

        Public Property TuesdayEndTime As DateTime
            Get
                Return CType(Me("TuesdayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("TuesdayEndTime") = value
            End Set
        End Property

        Public Function IsTuesdayEndTimeNull() As Boolean
            Return IsNull("TuesdayEndTime")
        End Function

        Public Property TuesdayIn As Boolean
            Get
                Return CType(Me("TuesdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TuesdayIn") = value
            End Set
        End Property

        ''' <summary>
        ''' Setting Vend_ID is what moves this row between vendors. For example, after setting it to
        ''' G, the vendor row whose ID is G includes this row in GetVendorOperationsReadOnlyRows. No
        ''' vendor with ID G has to exist for the assignment to succeed.
        ''' </summary>
        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property WednesdayBeginTime As DateTime
            Get
                Return CType(Me("WednesdayBeginTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("WednesdayBeginTime") = value
            End Set
        End Property

        Public Function IsWednesdayBeginTimeNull() As Boolean
            Return IsNull("WednesdayBeginTime")
        End Function

        Public Property WednesdayEndTime As DateTime
            Get
                Return CType(Me("WednesdayEndTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("WednesdayEndTime") = value
            End Set
        End Property

        Public Function IsWednesdayEndTimeNull() As Boolean
            Return IsNull("WednesdayEndTime")
        End Function

        Public Property WednesdayIn As Boolean
            Get
                Return CType(Me("WednesdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WednesdayIn") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Typed wrapper over one vendor row. It exposes the column values and the two lookups that
    ''' collect the operations and status rows pointing at this vendor.
    ''' </summary>
    Public Class VendorReadOnlyRow
        Inherits DataRow

        ''' <summary>
        ''' Like the other row types, this is only created through the table's NewRow, via
        ''' NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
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

        ''' <summary>
        ''' Guid column with an IsNull check, so a vendor row may have no Chain_ID. Reading the
        ''' property in that case throws, so test IsChain_IDNull first.
        ''' </summary>
        Public Property Chain_ID As Guid
            Get
                Return CType(Me("Chain_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Chain_ID") = value
            End Set
        End Property

        Public Function IsChain_IDNull() As Boolean
            Return IsNull("Chain_ID")
        End Function

        ''' <summary>
        ''' Integer with no IsNull check. Reading it on a row where it is DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property FFVendorID As Integer
            Get
                Return CType(Me("FFVendorID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFVendorID") = value
            End Set
        End Property

        ''' <summary>
        ''' Changing a vendor's ID does not cascade to children, because the relations carry no
        ''' constraints. Children still holding the old value stop appearing in this row's
        ''' GetVendor…Rows results until their Vend_ID is updated too.
        ''' </summary>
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

        ''' <summary>
        ''' LA_ID has no IsNull companion, while Chain_ID and VOwn_ID do. It must always be set
        ''' before it is read.
        ''' </summary>
        Public Property LA_ID As Guid
            Get
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
            End Set
        End Property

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

        ''' <summary>
        ''' The two RC phone columns can each be DBNull on their own, so check each IsNull function
        ''' separately before reading.
        ''' </summary>
        Public Property RCPhoneAreaCd As String
            Get
                Return CType(Me("RCPhoneAreaCd"), String)
            End Get
            Set(ByVal value As String)
                Me("RCPhoneAreaCd") = value
            End Set
        End Property

        Public Function IsRCPhoneAreaCdNull() As Boolean
            Return IsNull("RCPhoneAreaCd")
        End Function

        Public Property RCPhoneNr As String
            Get
                Return CType(Me("RCPhoneNr"), String)
            End Get
            Set(ByVal value As String)
                Me("RCPhoneNr") = value
            End Set
        End Property

        Public Function IsRCPhoneNrNull() As Boolean
            Return IsNull("RCPhoneNr")
        End Function

        Public Property RetailCoordinator As String
            Get
                Return CType(Me("RetailCoordinator"), String)
            End Get
            Set(ByVal value As String)
                Me("RetailCoordinator") = value
            End Set
        End Property

        Public Function IsRetailCoordinatorNull() As Boolean
            Return IsNull("RetailCoordinator")
        End Function

        ''' <summary>
        ''' StoreName has no IsNull check. A row read through this property must have the column
        ''' filled.
        ''' </summary>
        Public Property StoreName As String
            Get
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property

        ''' <summary>
        ''' Guid column with an IsNull companion. A missing value is DBNull, not Guid.Empty.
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

        ''' <summary>
        ''' GetChildRows finds, through the named relation, every operations row whose Vend_ID
        ''' equals this row's ID. The cast works because the operations table's GetRowType makes the
        ''' array typed. For example, with operations rows holding Vend_ID G, G and H, the vendor
        ''' with ID G gets two rows, a vendor with no matches gets an empty array, and the H row is
        ''' returned only if some vendor row has ID H.
        ''' </summary>
        Public Function GetVendorOperationsReadOnlyRows() As VendorOperationsReadOnlyRow()
            Return CType(GetChildRows("VendorReadOnly_VendorOperationsReadOnly"), VendorOperationsReadOnlyRow())
        End Function

        ''' <summary>
        ''' Same lookup over the status relation. It returns every status row whose Vend_ID equals
        ''' this vendor's ID, in the status table's row order, or an empty array when there are
        ''' none.
        ''' </summary>
        Public Function GetVendorStatusReadOnlyRows() As VendorStatusReadOnlyRow()
            Return CType(GetChildRows("VendorReadOnly_VendorStatusReadOnly"), VendorStatusReadOnlyRow())
        End Function
    End Class

    ''' <summary>
    ''' Typed wrapper over one status row. Vend_ID links it to a vendor, and only
    ''' DisqualificationEndDt and StatusChgReasonCd offer IsNull checks.
    ''' </summary>
    Public Class VendorStatusReadOnlyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AppealedIneligIn As Boolean
            Get
                Return CType(Me("AppealedIneligIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AppealedIneligIn") = value
            End Set
        End Property

        ''' <summary>
        ''' The Date getter throws on DBNull like the DateTime properties, so call
        ''' IsDisqualificationEndDtNull before reading when the end date may be absent.
        ''' </summary>
        Public Property DisqualificationEndDt As Date
            Get
                Return CType(Me("DisqualificationEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DisqualificationEndDt") = value
            End Set
        End Property

        Public Function IsDisqualificationEndDtNull() As Boolean
            Return IsNull("DisqualificationEndDt")
        End Function

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' RecordedDt has no IsNull companion and is read with a direct CType, so it must be set on
        ''' every status row that is read.
        ''' </summary>
        Public Property RecordedDt As Date
            Get
                Return CType(Me("RecordedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property StatusChgReasonCd As String
            Get
                Return CType(Me("StatusChgReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("StatusChgReasonCd") = value
            End Set
        End Property

        Public Function IsStatusChgReasonCdNull() As Boolean
            Return IsNull("StatusChgReasonCd")
        End Function

        ''' <summary>
        ''' Child key of the VendorReadOnly_VendorStatusReadOnly relation. Rows whose value matches
        ''' no vendor ID are still kept but reached only through the table itself.
        ''' </summary>
        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' VendorStatusCd has no IsNull check, unlike StatusChgReasonCd. Reading it when the cell
        ''' is DBNull throws InvalidCastException.
        ''' </summary>
        Public Property VendorStatusCd As String
            Get
                Return CType(Me("VendorStatusCd"), String)
            End Get
            Set(ByVal value As String)
                Me("VendorStatusCd") = value
            End Set
        End Property
    End Class

End Class
