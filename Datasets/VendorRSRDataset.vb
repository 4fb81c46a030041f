''' <summary>
''' Typed DataSet VendorRSRDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorRSRDataset
    Inherits DataSet

    ''' <summary>
    ''' All ten tables are built as field initializers, so they exist before the constructor adds
    ''' them to Tables and wires relations between them. Each public property returns one of these
    ''' same instances.
    ''' </summary>
    Private ReadOnly _tableARF As New ARFDataTable()
    Private ReadOnly _tableARFD4 As New ARFD4DataTable()
    Private ReadOnly _tableARFD5 As New ARFD5DataTable()
    Private ReadOnly _tableARFD5Adjustment As New ARFD5AdjustmentDataTable()
    Private ReadOnly _tableARFE2 As New ARFE2DataTable()
    Private ReadOnly _tableClaimErrorFile As New ClaimErrorFileDataTable()
    Private ReadOnly _tableRSRVendor As New RSRVendorDataTable()
    Private ReadOnly _tableScannedDocument As New ScannedDocumentDataTable()
    Private ReadOnly _tableVendorAdjustment As New VendorAdjustmentDataTable()
    Private ReadOnly _tableVendorNoticeofChange As New VendorNoticeofChangeDataTable()

    Public Sub New()
        ' DataSetName is the root element name for WriteXml and GetXml output of all ten tables.
        DataSetName = "VendorRSRDataset"
        ' Every table must be in Tables before the Relations.Add calls below. A relation can only
        ' join tables that belong to this dataset, and adding one across an unregistered table
        ' throws. Keep this order if tables are added or moved.
        Tables.Add(_tableARF)
        Tables.Add(_tableARFD4)
        Tables.Add(_tableARFD5)
        Tables.Add(_tableARFD5Adjustment)
        Tables.Add(_tableARFE2)
        Tables.Add(_tableClaimErrorFile)
        Tables.Add(_tableRSRVendor)
        Tables.Add(_tableScannedDocument)
        Tables.Add(_tableVendorAdjustment)
        Tables.Add(_tableVendorNoticeofChange)
        ' Each relation's name string is the key that GetChildRows looks it up by in the row
        ' classes, so a rename here must be matched there. Parent and child columns must share a
        ' type (Guid throughout) or Add throws. Passing False creates no unique or foreign-key
        ' constraint, but ID is already unique through each parent's primary key.
        Relations.Add("ARF_ARFD4", _tableARF.Columns("ID"), _tableARFD4.Columns("ARF_ID"), False)
        ' ARF is parent to two tables. One ARF row's ID can be matched by ARFD4 rows through this
        ' relation's sibling and by ARFD5 rows through this one, each read through its own Get
        ' method.
        Relations.Add("ARF_ARFD5", _tableARF.Columns("ID"), _tableARFD5.Columns("ARF_ID"), False)
        ' This adds the third level of the chain RSRVendor, then ARF, then ARFD4, then ARFE2. A
        ' full walk calls GetARFRows, then GetARFD4Rows on each ARF, then GetARFE2Rows on each
        ' ARFD4.
        Relations.Add("ARFD4_ARFE2", _tableARFD4.Columns("ID"), _tableARFE2.Columns("ARFD4_ID"), False)
        ' RSRVendor is parent to five tables through this and the next four relations, all keyed
        ' on the vendor ID against each child's Vend_ID column.
        Relations.Add("RSRVendor_ARF", _tableRSRVendor.Columns("ID"), _tableARF.Columns("Vend_ID"), False)
        Relations.Add("RSRVendor_ClaimErrorFile", _tableRSRVendor.Columns("ID"), _tableClaimErrorFile.Columns("Vend_ID"), False)
        Relations.Add("RSRVendor_ScannedDocument", _tableRSRVendor.Columns("ID"), _tableScannedDocument.Columns("Vend_ID"), False)
        Relations.Add("RSRVendor_VendorAdjustment", _tableRSRVendor.Columns("ID"), _tableVendorAdjustment.Columns("Vend_ID"), False)
        Relations.Add("RSRVendor_VendorNoticeofChange", _tableRSRVendor.Columns("ID"), _tableVendorNoticeofChange.Columns("Vend_ID"), False)
        ' This is the only relation that reaches ARFD5Adjustment. ARF and ARFD5 also carry a
        ' VendorAdj_ID column, but no relation is declared for them, so their VendorAdjustment row
        ' is reached with VendorAdjustment.FindByID instead.
        Relations.Add("VendorAdjustment_ARFD5Adjustment", _tableVendorAdjustment.Columns("ID"), _tableARFD5Adjustment.Columns("VendorAdj_ID"), False)
    End Sub

    ''' <summary>
    ''' These properties give typed access to the tables registered above. Tables("ARF") returns the
    ''' same object typed only as DataTable.
    ''' </summary>
    Public ReadOnly Property ARF As ARFDataTable
        Get
            Return _tableARF
        End Get
    End Property

    Public ReadOnly Property ARFD4 As ARFD4DataTable
        Get
            Return _tableARFD4
        End Get
    End Property

    Public ReadOnly Property ARFD5 As ARFD5DataTable
        Get
            Return _tableARFD5
        End Get
    End Property

    Public ReadOnly Property ARFE2 As ARFE2DataTable
        Get
            Return _tableARFE2
        End Get
    End Property

    Public ReadOnly Property ClaimErrorFile As ClaimErrorFileDataTable
        Get
            Return _tableClaimErrorFile
        End Get
    End Property

    Public ReadOnly Property RSRVendor As RSRVendorDataTable
        Get
            Return _tableRSRVendor
        End Get
    End Property

    Public ReadOnly Property ScannedDocument As ScannedDocumentDataTable
        Get
            Return _tableScannedDocument
        End Get
    End Property

    Public ReadOnly Property VendorAdjustment As VendorAdjustmentDataTable
        Get
            Return _tableVendorAdjustment
        End Get
    End Property

    Public ReadOnly Property VendorNoticeofChange As VendorNoticeofChangeDataTable
        Get
            Return _tableVendorNoticeofChange
        End Get
    End Property

    Public Class ARFDataTable
        Inherits TypedTableBase(Of ARFRow)

        Public Sub New()
            ' TableName is both the key for Tables("ARF") and the element name for each row in the
            ' dataset's XML.
            TableName = "ARF"
            Columns.Add("ACHOR_ID", GetType(Guid))
            Columns.Add("ACHORCreateDtTime", GetType(DateTime))
            Columns.Add("ACHORFileNm", GetType(String))
            Columns.Add("AcquiringInstutitionID", GetType(String))
            Columns.Add("DiscountAmt", GetType(Decimal))
            ' FileCreateDtTime and SettlementDt are DateTimeOffset and keep their UTC offset.
            ' InsertDt and ModifyDt are Date, which in VB is the same type as DateTime and carries
            ' no offset, so comparing the two kinds needs an explicit conversion.
            Columns.Add("FileCreateDtTime", GetType(DateTimeOffset))
            Columns.Add("FileNm", GetType(String))
            Columns.Add("ForwardInstitutionID", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RecordCount", GetType(Integer))
            Columns.Add("SettlementAmt", GetType(Decimal))
            Columns.Add("SettlementDt", GetType(DateTimeOffset))
            ' Vend_ID is the child side of RSRVendor_ARF. An ARF row whose Vend_ID is DBNull or
            ' matches no vendor is simply absent from every GetARFRows result.
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VendorAdj_ID", GetType(Guid))
            Columns.Add("X993VersionCd", GetType(String))
            ' ID is the primary key of ARF and the parent column for both ARF_ARFD4 and ARF_ARFD5.
            ' A duplicate or null ID is refused when the row is added.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' Pass a row created by this table's NewRow with ID set. A row from another table, or one
        ''' already added, makes Rows.Add throw ArgumentException.
        ''' </summary>
        Public Sub AddARFRow(ByVal row As ARFRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This uses the ID key and returns Nothing when the Guid is not present. For example,
        ''' looking up an ARFD4 ID here finds nothing, because keys are per table.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As ARFRow
            Return CType(Rows.Find(ID), ARFRow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow builds rows through this override, so ARF rows are always ARFRow and
        ''' the typed properties can be used right after NewRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFRow(builder)
        End Function

        ''' <summary>
        ''' For a typed table the row arrays the framework returns, such as the result of
        ''' GetChildRows, are created with this type as their element type. That is why the CType of
        ''' those arrays to ARFRow() in RSRVendorRow succeeds.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFRow)
        End Function
    End Class

    Public Class ARFD4DataTable
        Inherits TypedTableBase(Of ARFD4Row)

        Public Sub New()
            TableName = "ARFD4"
            ' ARF_ID is the child side of ARF_ARFD4. Its type must stay Guid to match ARF.ID, or
            ' the relation cannot be created in the dataset constructor.
            Columns.Add("ARF_ID", GetType(Guid))
            Columns.Add("ARFFileName", GetType(String))
            Columns.Add("ARFName", GetType(String))
            ' CardNr is stored as Decimal, not text, so any leading zeros in a card number are not
            ' kept.
            Columns.Add("CardNr", GetType(Decimal))
            Columns.Add("ClaimedAmt", GetType(Decimal))
            Columns.Add("DiscountAmt", GetType(Decimal))
            Columns.Add("EBTC_ID", GetType(Guid))
            Columns.Add("EBTCI_ID", GetType(Guid))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("IncludeVenAdjIn", GetType(Boolean))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LocalTxnDtTime", GetType(DateTimeOffset))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("MRCCd", GetType(String))
            Columns.Add("MRCCodeDescription", GetType(String))
            Columns.Add("OutsideHoursCd", GetType(String))
            Columns.Add("PaidAmt", GetType(Decimal))
            Columns.Add("POSCC", GetType(String))
            ' RecSeqNr has no null test in ARFD4Row. Every row needs a value before the getter is
            ' used.
            Columns.Add("RecSeqNr", GetType(Integer))
            Columns.Add("Terminal", GetType(String))
            Columns.Add("TraceNr", GetType(Integer))
            Columns.Add("TransmissionDtTime", GetType(DateTimeOffset))
            Columns.Add("X993VersionCd", GetType(String))
            ' ARFD4.ID is both this table's key and the parent column for ARFD4_ARFE2, so ARFE2
            ' rows find their line through it.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' This adds to the ARFD4 table only. The row is linked to an ARF by the value in its
        ''' ARF_ID, not by the order of calls.
        ''' </summary>
        Public Sub AddARFD4Row(ByVal row As ARFD4Row)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' A miss returns Nothing. A caller that reads .ARF_ID on the result without a check throws
        ''' NullReferenceException.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As ARFD4Row
            Return CType(Rows.Find(ID), ARFD4Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFD4Row(builder)
        End Function

        ''' <summary>
        ''' Because of this override, the array from ARFRow.GetARFD4Rows has ARFD4Row elements and
        ''' its cast works. An ARF with no matching lines gives an empty array, not Nothing.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFD4Row)
        End Function
    End Class

    Public Class ARFD5DataTable
        Inherits TypedTableBase(Of ARFD5Row)

        Public Sub New()
            TableName = "ARFD5"
            Columns.Add("AdjustAmt", GetType(Decimal))
            Columns.Add("AdjustCd", GetType(String))
            Columns.Add("AdjustMemo", GetType(String))
            ' ARF_ID links each ARFD5 row to its ARF through ARF_ARFD5, the second child relation
            ' on ARF.
            Columns.Add("ARF_ID", GetType(Guid))
            Columns.Add("ARFName", GetType(String))
            Columns.Add("CardNr", GetType(Decimal))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InitiatingUserID", GetType(String))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LocalTxnDtTime", GetType(DateTimeOffset))
            Columns.Add("MessageTypeCd", GetType(String))
            Columns.Add("MRCCd", GetType(String))
            Columns.Add("OrigAcqInstID", GetType(String))
            ' OrigDtTime is a DateTime without an offset, while LocalTxnDtTime and
            ' TransmissionDtTime in the same table are DateTimeOffset.
            Columns.Add("OrigDtTime", GetType(DateTime))
            Columns.Add("OrigMessageTypeCd", GetType(String))
            Columns.Add("OrigSysTraceAuditNr", GetType(Integer))
            Columns.Add("TransmissionDtTime", GetType(DateTimeOffset))
            ' VendorAdj_ID is a plain column with no relation behind it. The matching adjustment
            ' is found with VendorAdjustment.FindByID(row.VendorAdj_ID) after confirming
            ' IsVendorAdj_IDNull is False.
            Columns.Add("VendorAdj_ID", GetType(Guid))
            Columns.Add("WorkstationID", GetType(String))
            ' The key on ID gives FindByID its lookup. ARFD5 is not a parent in any relation, so
            ' nothing else depends on this column.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddARFD5Row(ByVal row As ARFD5Row)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ARFD5Row
            Return CType(Rows.Find(ID), ARFD5Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFD5Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFD5Row)
        End Function
    End Class

    ''' <summary>
    ''' This table sets no primary key and has no Add or Find helper. Rows enter through Rows.Add or
    ''' a load, duplicates are allowed, and Rows.Find throws MissingPrimaryKeyException.
    ''' </summary>
    Public Class ARFD5AdjustmentDataTable
        Inherits TypedTableBase(Of ARFD5AdjustmentRow)

        Public Sub New()
            TableName = "ARFD5Adjustment"
            Columns.Add("AdjustAmt", GetType(Decimal))
            Columns.Add("FileNm", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            ' VendorAdj_ID is the child side of VendorAdjustment_ARFD5Adjustment. Vend_ID sits
            ' alongside it without a relation, so GetARFD5AdjustmentRows filters on the adjustment
            ' alone.
            Columns.Add("VendorAdj_ID", GetType(Guid))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFD5AdjustmentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFD5AdjustmentRow)
        End Function
    End Class

    Public Class ARFE2DataTable
        Inherits TypedTableBase(Of ARFE2Row)

        Public Sub New()
            TableName = "ARFE2"
            ' ARFD4_ID links each ARFE2 row to its line in ARFD4 through ARFD4_ARFE2, the deepest
            ' relation in this dataset.
            Columns.Add("ARFD4_ID", GetType(Guid))
            ' CategoryNr is Byte (0 to 255), while SubCategoryNr below is Short (minus 32768 to
            ' 32767). Values read from another source must be converted to these exact ranges
            ' before assignment.
            Columns.Add("CategoryNr", GetType(Byte))
            Columns.Add("ClaimedAmt", GetType(Decimal))
            Columns.Add("DisplayFoodCategoryDescription", GetType(String))
            Columns.Add("DisplayFoodSubcategoryDescription", GetType(String))
            Columns.Add("DP_ID", GetType(Guid))
            Columns.Add("DPI_ID", GetType(Guid))
            Columns.Add("HRVACd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("IncludeVenAdjIn", GetType(Boolean))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ItemDiscountAmt", GetType(Decimal))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("MRCCd", GetType(String))
            Columns.Add("MRCCodeDescription", GetType(String))
            Columns.Add("OrigAddSeqNr", GetType(Short))
            Columns.Add("PaidAmt", GetType(Decimal))
            Columns.Add("PriceAmt", GetType(Decimal))
            Columns.Add("PurchasedUnits", GetType(Decimal))
            Columns.Add("RequestedUnits", GetType(Decimal))
            Columns.Add("StandardDeviation", GetType(Decimal))
            Columns.Add("SubCategoryNr", GetType(Short))
            Columns.Add("UPCPLUDesc", GetType(String))
            ' UPCPLULength is Byte, so it holds 0 to 255. It is nullable through
            ' SetUPCPLULengthNull.
            Columns.Add("UPCPLULength", GetType(Byte))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' ARFE2 rows can be added before or after their ARFD4 row. With no constraint, the link
        ''' exists as soon as ARFD4_ID equals an ARFD4 ID in the dataset.
        ''' </summary>
        Public Sub AddARFE2Row(ByVal row As ARFE2Row)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ARFE2Row
            Return CType(Rows.Find(ID), ARFE2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFE2Row(builder)
        End Function

        ''' <summary>
        ''' This override types the array that ARFD4Row.GetARFE2Rows casts to ARFE2Row().
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFE2Row)
        End Function
    End Class

    Public Class ClaimErrorFileDataTable
        Inherits TypedTableBase(Of ClaimErrorFileRow)

        Public Sub New()
            ' ClaimErrorFile keeps FileCreateDtTime as DateTime, unlike ARF, where the same column
            ' name is DateTimeOffset. Copying between the two needs a conversion.
            TableName = "ClaimErrorFile"
            Columns.Add("ClaimErrorFileNm", GetType(String))
            Columns.Add("ClaimFileNm", GetType(String))
            Columns.Add("ErrorCd", GetType(String))
            Columns.Add("FileCreateDtTime", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            ' Vend_ID is the child side of RSRVendor_ClaimErrorFile.
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("X993VersionCd", GetType(String))
            ' The key on ID is the only uniqueness rule here. Two error rows for the same claim
            ' file name are both accepted.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddClaimErrorFileRow(ByVal row As ClaimErrorFileRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ClaimErrorFileRow
            Return CType(Rows.Find(ID), ClaimErrorFileRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ClaimErrorFileRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ClaimErrorFileRow)
        End Function
    End Class

    Public Class RSRVendorDataTable
        Inherits TypedTableBase(Of RSRVendorRow)

        Public Sub New()
            ' RSRVendor is the root of the relation tree: five relations use its ID as their
            ' parent column.
            TableName = "RSRVendor"
            Columns.Add("AliasName", GetType(String))
            Columns.Add("Chain_ID", GetType(Guid))
            Columns.Add("FarmerIn", GetType(Boolean))
            ' FFVendorID is an Integer with no null test in the row class, so it must be set on
            ' every new vendor row.
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("FMNPIn", GetType(Boolean))
            Columns.Add("HR", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("PeergroupNumber", GetType(Integer))
            Columns.Add("RCPhoneAreaCd", GetType(String))
            Columns.Add("RCPhoneNr", GetType(String))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("RetailCoordinator", GetType(String))
            Columns.Add("StatusCodeDc", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("VOwn_ID", GetType(Guid))
            ' A vendor ID must be unique and non-null. Each child table relies on matching this
            ' value in its Vend_ID.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddRSRVendorRow(ByVal row As RSRVendorRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' FindByID is the usual entry point for a walk. Find the vendor, then call its Get methods
        ''' to reach the five child tables.
        ''' </summary>
        Public Function FindByID(ByVal ID As Guid) As RSRVendorRow
            Return CType(Rows.Find(ID), RSRVendorRow)
        End Function

        ''' <summary>
        ''' Rows from NewRow are RSRVendorRow, so callers can read StoreName and the child accessors
        ''' without a cast.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RSRVendorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(RSRVendorRow)
        End Function
    End Class

    Public Class ScannedDocumentDataTable
        Inherits TypedTableBase(Of ScannedDocumentRow)

        Public Sub New()
            TableName = "ScannedDocument"
            Columns.Add("BFam_ID", GetType(Guid))
            Columns.Add("Description", GetType(String))
            ' DocumentImage holds raw bytes as a Byte() column. WriteXml writes such a column as
            ' base64 text.
            Columns.Add("DocumentImage", GetType(Byte()))
            Columns.Add("FileExtension", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            ' Part_Id and BFam_ID are nullable Guid columns with no relation in this dataset. Only
            ' Vend_ID ties a scan to anything here.
            Columns.Add("Part_Id", GetType(Guid))
            Columns.Add("ScannedDtTm", GetType(DateTimeOffset))
            ' Vend_ID is the child side of RSRVendor_ScannedDocument. It is nullable in the row
            ' class, and a row with DBNull here appears under no vendor.
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddScannedDocumentRow(ByVal row As ScannedDocumentRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ScannedDocumentRow
            Return CType(Rows.Find(ID), ScannedDocumentRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ScannedDocumentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ScannedDocumentRow)
        End Function
    End Class

    Public Class VendorAdjustmentDataTable
        Inherits TypedTableBase(Of VendorAdjustmentRow)

        Public Sub New()
            TableName = "VendorAdjustment"
            ' AdjustAmt is Decimal, which keeps cents exact when amounts are summed, for example
            ' 0.10 added ten times gives exactly 1.00.
            Columns.Add("AdjustAmt", GetType(Decimal))
            Columns.Add("AdjustCd", GetType(String))
            Columns.Add("ApprovedIn", GetType(Boolean))
            Columns.Add("ApprovedStfpID", GetType(Guid))
            Columns.Add("CardNr", GetType(Decimal))
            Columns.Add("Comment", GetType(String))
            Columns.Add("Description", GetType(String))
            ' ID is both the key and the parent column of VendorAdjustment_ARFD5Adjustment.
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ManualCloseDt", GetType(Date))
            Columns.Add("Memo", GetType(String))
            Columns.Add("MessageTypeCd", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("MRCCd", GetType(String))
            Columns.Add("OrigAcqInstId", GetType(String))
            Columns.Add("OrigDtTime", GetType(Date))
            Columns.Add("OrigMRCCd", GetType(String))
            Columns.Add("OrigSysTraceAuditNr", GetType(Integer))
            Columns.Add("PaymentEffectiveDt", GetType(Date))
            Columns.Add("RecordedDt", GetType(Date))
            Columns.Add("SentDt", GetType(Date))
            Columns.Add("SentFileNm", GetType(String))
            Columns.Add("TraceNr", GetType(Integer))
            ' Vend_ID is the child side of RSRVendor_VendorAdjustment.
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        ''' <summary>
        ''' The row needs a unique, non-null ID before it is added. Its Vend_ID decides which vendor
        ''' lists it.
        ''' </summary>
        Public Sub AddVendorAdjustmentRow(ByVal row As VendorAdjustmentRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorAdjustmentRow
            Return CType(Rows.Find(ID), VendorAdjustmentRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorAdjustmentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorAdjustmentRow)
        End Function
    End Class

    Public Class VendorNoticeofChangeDataTable
        Inherits TypedTableBase(Of VendorNoticeofChangeRow)

        Public Sub New()
            ' VendorNoticeofChange is the smallest child of RSRVendor. Its only link column is
            ' Vend_ID, declared below.
            TableName = "VendorNoticeofChange"
            Columns.Add("Comment", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("ReasonCd", GetType(String))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("Vend_ID", GetType(Guid))
            ' ID is the key used by FindByID. No relation uses this table as a parent.
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorNoticeofChangeRow(ByVal row As VendorNoticeofChangeRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorNoticeofChangeRow
            Return CType(Rows.Find(ID), VendorNoticeofChangeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorNoticeofChangeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorNoticeofChangeRow)
        End Function
    End Class

    ''' <summary>
    ''' ARFRow is one row of the ARF table. It exposes each column as a typed property and reaches
    ''' its ARFD4 and ARFD5 lines through the two Get methods at the end.
    ''' </summary>
    Public Class ARFRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ACHOR_ID As Guid
            Get
                ' ACHOR_ID may be DBNull. Reading it then throws InvalidCastException, so guard
                ' with IsACHOR_IDNull.
                Return CType(Me("ACHOR_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ACHOR_ID") = value
            End Set
        End Property

        Public Function IsACHOR_IDNull() As Boolean
            Return IsNull("ACHOR_ID")
        End Function

        Public Sub SetACHOR_IDNull()
            Me("ACHOR_ID") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' ACHORCreateDtTime can be tested for null, but there is no helper to clear it. Use
        ''' Me("ACHORCreateDtTime") = DBNull.Value to empty it.
        ''' </summary>
        Public Property ACHORCreateDtTime As DateTime
            Get
                Return CType(Me("ACHORCreateDtTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ACHORCreateDtTime") = value
            End Set
        End Property

        Public Function IsACHORCreateDtTimeNull() As Boolean
            Return IsNull("ACHORCreateDtTime")
        End Function

        Public Property ACHORFileNm As String
            Get
                Return CType(Me("ACHORFileNm"), String)
            End Get
            Set(ByVal value As String)
                Me("ACHORFileNm") = value
            End Set
        End Property

        Public Function IsACHORFileNmNull() As Boolean
            Return IsNull("ACHORFileNm")
        End Function

        Public Property AcquiringInstutitionID As String
            Get
                Return CType(Me("AcquiringInstutitionID"), String)
            End Get
            Set(ByVal value As String)
                Me("AcquiringInstutitionID") = value
            End Set
        End Property

        Public Function IsAcquiringInstutitionIDNull() As Boolean
            Return IsNull("AcquiringInstutitionID")
        End Function

        Public Sub SetAcquiringInstutitionIDNull()
            Me("AcquiringInstutitionID") = Convert.DBNull
        End Sub

        Public Property DiscountAmt As Decimal
            Get
                Return CType(Me("DiscountAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("DiscountAmt") = value
            End Set
        End Property

        Public Function IsDiscountAmtNull() As Boolean
            Return IsNull("DiscountAmt")
        End Function

        Public Sub SetDiscountAmtNull()
            Me("DiscountAmt") = Convert.DBNull
        End Sub

        Public Property FileCreateDtTime As DateTimeOffset
            Get
                Return CType(Me("FileCreateDtTime"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("FileCreateDtTime") = value
            End Set
        End Property

        Public Function IsFileCreateDtTimeNull() As Boolean
            Return IsNull("FileCreateDtTime")
        End Function

        Public Sub SetFileCreateDtTimeNull()
            Me("FileCreateDtTime") = Convert.DBNull
        End Sub

        Public Property FileNm As String
            Get
                Return CType(Me("FileNm"), String)
            End Get
            Set(ByVal value As String)
                Me("FileNm") = value
            End Set
        End Property

        Public Function IsFileNmNull() As Boolean
            Return IsNull("FileNm")
        End Function

        Public Sub SetFileNmNull()
            Me("FileNm") = Convert.DBNull
        End Sub

        Public Property ForwardInstitutionID As String
            Get
                Return CType(Me("ForwardInstitutionID"), String)
            End Get
            Set(ByVal value As String)
                Me("ForwardInstitutionID") = value
            End Set
        End Property

        Public Function IsForwardInstitutionIDNull() As Boolean
            Return IsNull("ForwardInstitutionID")
        End Function

        Public Sub SetForwardInstitutionIDNull()
            Me("ForwardInstitutionID") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                ' As the primary key, ID is always set on a row inside the table. Changing it
                ' after children exist leaves those children pointing at the old value, since no
                ' cascade constraint exists.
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

        ''' <summary>
        ''' RecordCount is nullable. Compare it with GetARFD4Rows().Length only after
        ''' IsRecordCountNull returns False.
        ''' </summary>
        Public Property RecordCount As Integer
            Get
                Return CType(Me("RecordCount"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RecordCount") = value
            End Set
        End Property

        Public Function IsRecordCountNull() As Boolean
            Return IsNull("RecordCount")
        End Function

        Public Sub SetRecordCountNull()
            Me("RecordCount") = Convert.DBNull
        End Sub

        Public Property SettlementAmt As Decimal
            Get
                Return CType(Me("SettlementAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("SettlementAmt") = value
            End Set
        End Property

        Public Function IsSettlementAmtNull() As Boolean
            Return IsNull("SettlementAmt")
        End Function

        Public Sub SetSettlementAmtNull()
            Me("SettlementAmt") = Convert.DBNull
        End Sub

        Public Property SettlementDt As DateTimeOffset
            Get
                Return CType(Me("SettlementDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("SettlementDt") = value
            End Set
        End Property

        Public Function IsSettlementDtNull() As Boolean
            Return IsNull("SettlementDt")
        End Function

        Public Sub SetSettlementDtNull()
            Me("SettlementDt") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                ' Assigning a different vendor ID here moves the row from one vendor's GetARFRows
                ' result to the other's at once, because the relation is evaluated on each call.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function IsVend_IDNull() As Boolean
            Return IsNull("Vend_ID")
        End Function

        Public Sub SetVend_IDNull()
            Me("Vend_ID") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' VendorAdj_ID is not used by any relation, so it does not affect what GetARFD4Rows or
        ''' GetARFD5Rows return.
        ''' </summary>
        Public Property VendorAdj_ID As Guid
            Get
                Return CType(Me("VendorAdj_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VendorAdj_ID") = value
            End Set
        End Property

        Public Function IsVendorAdj_IDNull() As Boolean
            Return IsNull("VendorAdj_ID")
        End Function

        Public Sub SetVendorAdj_IDNull()
            Me("VendorAdj_ID") = Convert.DBNull
        End Sub

        Public Property X993VersionCd As String
            Get
                Return CType(Me("X993VersionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("X993VersionCd") = value
            End Set
        End Property

        Public Function IsX993VersionCdNull() As Boolean
            Return IsNull("X993VersionCd")
        End Function

        Public Sub SetX993VersionCdNull()
            Me("X993VersionCd") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' GetChildRows looks up the ARF_ARFD4 relation by name and returns ARFD4 rows whose ARF_ID
        ''' equals this ID. For example, three lines carrying this ARF's ID give an array of length
        ''' three, and none gives an empty array. The cast works because ARFD4DataTable reports
        ''' ARFD4Row as its row type.
        ''' </summary>
        Public Function GetARFD4Rows() As ARFD4Row()
            Return CType(GetChildRows("ARF_ARFD4"), ARFD4Row())
        End Function

        ''' <summary>
        ''' This works the same way over ARF_ARFD5. Results come only from ARFD5, so an ARF with
        ''' lines in both tables needs both calls.
        ''' </summary>
        Public Function GetARFD5Rows() As ARFD5Row()
            Return CType(GetChildRows("ARF_ARFD5"), ARFD5Row())
        End Function
    End Class

    ''' <summary>
    ''' ARFD4Row is one line under an ARF. It exposes the line's columns and reaches item rows in
    ''' ARFE2 through GetARFE2Rows.
    ''' </summary>
    Public Class ARFD4Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARF_ID As Guid
            Get
                ' ARF_ID has no null test. The owning ARF row can be reached with
                ' GetParentRow("ARF_ARFD4"), which returns Nothing when no ARF carries this ID.
                Return CType(Me("ARF_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARF_ID") = value
            End Set
        End Property

        Public Property ARFFileName As String
            Get
                Return CType(Me("ARFFileName"), String)
            End Get
            Set(ByVal value As String)
                Me("ARFFileName") = value
            End Set
        End Property

        ''' <summary>
        ''' ARFFileName can be tested for DBNull, but clearing it needs a direct DBNull.Value
        ''' assignment.
        ''' </summary>
        Public Function IsARFFileNameNull() As Boolean
            Return IsNull("ARFFileName")
        End Function

        Public Property ARFName As String
            Get
                Return CType(Me("ARFName"), String)
            End Get
            Set(ByVal value As String)
                Me("ARFName") = value
            End Set
        End Property

        Public Function IsARFNameNull() As Boolean
            Return IsNull("ARFName")
        End Function

        Public Sub SetARFNameNull()
            Me("ARFName") = Convert.DBNull
        End Sub

        Public Property CardNr As Decimal
            Get
                ' CardNr has a null test but no null setter, and like the same column in ARFD5 it
                ' is a Decimal.
                Return CType(Me("CardNr"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CardNr") = value
            End Set
        End Property

        Public Function IsCardNrNull() As Boolean
            Return IsNull("CardNr")
        End Function

        Public Property ClaimedAmt As Decimal
            Get
                ' ClaimedAmt, DiscountAmt and PaidAmt have no null tests. The getters throw on a
                ' row where they were never assigned.
                Return CType(Me("ClaimedAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ClaimedAmt") = value
            End Set
        End Property

        Public Property DiscountAmt As Decimal
            Get
                Return CType(Me("DiscountAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("DiscountAmt") = value
            End Set
        End Property

        Public Property EBTC_ID As Guid
            Get
                Return CType(Me("EBTC_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("EBTC_ID") = value
            End Set
        End Property

        Public Function IsEBTC_IDNull() As Boolean
            Return IsNull("EBTC_ID")
        End Function

        Public Sub SetEBTC_IDNull()
            Me("EBTC_ID") = Convert.DBNull
        End Sub

        Public Property EBTCI_ID As Guid
            Get
                Return CType(Me("EBTCI_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("EBTCI_ID") = value
            End Set
        End Property

        Public Function IsEBTCI_IDNull() As Boolean
            Return IsNull("EBTCI_ID")
        End Function

        Public Sub SetEBTCI_IDNull()
            Me("EBTCI_ID") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' IncludeVenAdjIn is a nullable Boolean, so three states are possible: True, False and
        ''' DBNull. IsIncludeVenAdjInNull separates the third from the other two.
        ''' </summary>
        Public Property IncludeVenAdjIn As Boolean
            Get
                Return CType(Me("IncludeVenAdjIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IncludeVenAdjIn") = value
            End Set
        End Property

        Public Function IsIncludeVenAdjInNull() As Boolean
            Return IsNull("IncludeVenAdjIn")
        End Function

        Public Sub SetIncludeVenAdjInNull()
            Me("IncludeVenAdjIn") = Convert.DBNull
        End Sub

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

        Public Property LocalTxnDtTime As DateTimeOffset
            Get
                ' LocalTxnDtTime is DateTimeOffset and has no null test in this class, unlike the
                ' ARFD5 column of the same name.
                Return CType(Me("LocalTxnDtTime"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("LocalTxnDtTime") = value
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

        Public Property MRCCd As String
            Get
                ' MRCCd has no null test here, while MRCCodeDescription does. Code that fills
                ' MRCCodeDescription from a lookup can leave it empty and still read MRCCd.
                Return CType(Me("MRCCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MRCCd") = value
            End Set
        End Property

        Public Property MRCCodeDescription As String
            Get
                Return CType(Me("MRCCodeDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("MRCCodeDescription") = value
            End Set
        End Property

        Public Function IsMRCCodeDescriptionNull() As Boolean
            Return IsNull("MRCCodeDescription")
        End Function

        Public Property OutsideHoursCd As String
            Get
                Return CType(Me("OutsideHoursCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OutsideHoursCd") = value
            End Set
        End Property

        Public Function IsOutsideHoursCdNull() As Boolean
            Return IsNull("OutsideHoursCd")
        End Function

        Public Sub SetOutsideHoursCdNull()
            Me("OutsideHoursCd") = Convert.DBNull
        End Sub

        Public Property PaidAmt As Decimal
            Get
                Return CType(Me("PaidAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PaidAmt") = value
            End Set
        End Property

        Public Property POSCC As String
            Get
                Return CType(Me("POSCC"), String)
            End Get
            Set(ByVal value As String)
                Me("POSCC") = value
            End Set
        End Property

        Public Function IsPOSCCNull() As Boolean
            Return IsNull("POSCC")
        End Function

        Public Sub SetPOSCCNull()
            Me("POSCC") = Convert.DBNull
        End Sub

        Public Property RecSeqNr As Integer
            Get
                ' RecSeqNr has no null test, so every line must be given one.
                Return CType(Me("RecSeqNr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("RecSeqNr") = value
            End Set
        End Property

        Public Property Terminal As String
            Get
                Return CType(Me("Terminal"), String)
            End Get
            Set(ByVal value As String)
                Me("Terminal") = value
            End Set
        End Property

        Public Function IsTerminalNull() As Boolean
            Return IsNull("Terminal")
        End Function

        Public Sub SetTerminalNull()
            Me("Terminal") = Convert.DBNull
        End Sub

        Public Property TraceNr As Integer
            Get
                ' TraceNr is nullable and has both a test and a setter for DBNull.
                Return CType(Me("TraceNr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TraceNr") = value
            End Set
        End Property

        Public Function IsTraceNrNull() As Boolean
            Return IsNull("TraceNr")
        End Function

        Public Sub SetTraceNrNull()
            Me("TraceNr") = Convert.DBNull
        End Sub

        Public Property TransmissionDtTime As DateTimeOffset
            Get
                ' TransmissionDtTime has no null test in ARFD4Row, though ARFD5Row has one for the
                ' same column name.
                Return CType(Me("TransmissionDtTime"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("TransmissionDtTime") = value
            End Set
        End Property

        Public Property X993VersionCd As String
            Get
                Return CType(Me("X993VersionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("X993VersionCd") = value
            End Set
        End Property

        Public Function IsX993VersionCdNull() As Boolean
            Return IsNull("X993VersionCd")
        End Function

        ''' <summary>
        ''' This returns the ARFE2 rows whose ARFD4_ID equals this line's ID, through the
        ''' ARFD4_ARFE2 relation, or an empty array when there are none.
        ''' </summary>
        Public Function GetARFE2Rows() As ARFE2Row()
            Return CType(GetChildRows("ARFD4_ARFE2"), ARFE2Row())
        End Function
    End Class

    ''' <summary>
    ''' ARFD5Row is one adjustment entry under an ARF. It has no child relation, and its
    ''' VendorAdj_ID is looked up by key rather than through a relation.
    ''' </summary>
    Public Class ARFD5Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AdjustAmt As Decimal
            Get
                ' AdjustAmt, AdjustCd and AdjustMemo have no null tests. Each must be assigned
                ' before it is read.
                Return CType(Me("AdjustAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AdjustAmt") = value
            End Set
        End Property

        Public Property AdjustCd As String
            Get
                Return CType(Me("AdjustCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AdjustCd") = value
            End Set
        End Property

        Public Property AdjustMemo As String
            Get
                Return CType(Me("AdjustMemo"), String)
            End Get
            Set(ByVal value As String)
                Me("AdjustMemo") = value
            End Set
        End Property

        Public Property ARF_ID As Guid
            Get
                ' ARF_ID places this row in its ARF's GetARFD5Rows result.
                Return CType(Me("ARF_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARF_ID") = value
            End Set
        End Property

        Public Property ARFName As String
            Get
                Return CType(Me("ARFName"), String)
            End Get
            Set(ByVal value As String)
                Me("ARFName") = value
            End Set
        End Property

        Public Function IsARFNameNull() As Boolean
            Return IsNull("ARFName")
        End Function

        Public Sub SetARFNameNull()
            Me("ARFName") = Convert.DBNull
        End Sub

        Public Property CardNr As Decimal
            Get
                Return CType(Me("CardNr"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CardNr") = value
            End Set
        End Property

        Public Function IsCardNrNull() As Boolean
            Return IsNull("CardNr")
        End Function

        Public Sub SetCardNrNull()
            Me("CardNr") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property InitiatingUserID As String
            Get
                Return CType(Me("InitiatingUserID"), String)
            End Get
            Set(ByVal value As String)
                Me("InitiatingUserID") = value
            End Set
        End Property

        Public Function IsInitiatingUserIDNull() As Boolean
            Return IsNull("InitiatingUserID")
        End Function

        Public Sub SetInitiatingUserIDNull()
            Me("InitiatingUserID") = Convert.DBNull
        End Sub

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

        ''' <summary>
        ''' LocalTxnDtTime is nullable here, so check IsLocalTxnDtTimeNull before reading it.
        ''' </summary>
        Public Property LocalTxnDtTime As DateTimeOffset
            Get
                Return CType(Me("LocalTxnDtTime"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("LocalTxnDtTime") = value
            End Set
        End Property

        Public Function IsLocalTxnDtTimeNull() As Boolean
            Return IsNull("LocalTxnDtTime")
        End Function

        Public Sub SetLocalTxnDtTimeNull()
            Me("LocalTxnDtTime") = Convert.DBNull
        End Sub

        Public Property MessageTypeCd As String
            Get
                Return CType(Me("MessageTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MessageTypeCd") = value
            End Set
        End Property

        Public Function IsMessageTypeCdNull() As Boolean
            Return IsNull("MessageTypeCd")
        End Function

        Public Sub SetMessageTypeCdNull()
            Me("MessageTypeCd") = Convert.DBNull
        End Sub

        Public Property MRCCd As String
            Get
                Return CType(Me("MRCCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MRCCd") = value
            End Set
        End Property

        Public Function IsMRCCdNull() As Boolean
            Return IsNull("MRCCd")
        End Function

        Public Sub SetMRCCdNull()
            Me("MRCCd") = Convert.DBNull
        End Sub

        Public Property OrigAcqInstID As String
            Get
                Return CType(Me("OrigAcqInstID"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigAcqInstID") = value
            End Set
        End Property

        Public Function IsOrigAcqInstIDNull() As Boolean
            Return IsNull("OrigAcqInstID")
        End Function

        Public Sub SetOrigAcqInstIDNull()
            Me("OrigAcqInstID") = Convert.DBNull
        End Sub

        Public Property OrigDtTime As DateTime
            Get
                ' OrigDtTime is a DateTime with no offset. Assigning a DateTimeOffset requires
                ' taking its DateTime or UtcDateTime first.
                Return CType(Me("OrigDtTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("OrigDtTime") = value
            End Set
        End Property

        Public Function IsOrigDtTimeNull() As Boolean
            Return IsNull("OrigDtTime")
        End Function

        Public Sub SetOrigDtTimeNull()
            Me("OrigDtTime") = Convert.DBNull
        End Sub

        Public Property OrigMessageTypeCd As String
            Get
                Return CType(Me("OrigMessageTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigMessageTypeCd") = value
            End Set
        End Property

        Public Function IsOrigMessageTypeCdNull() As Boolean
            Return IsNull("OrigMessageTypeCd")
        End Function

        Public Sub SetOrigMessageTypeCdNull()
            Me("OrigMessageTypeCd") = Convert.DBNull
        End Sub

        Public Property OrigSysTraceAuditNr As Integer
            Get
                ' OrigSysTraceAuditNr is an Integer that may be DBNull. The test method tells an
                ' empty value apart from a zero.
                Return CType(Me("OrigSysTraceAuditNr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OrigSysTraceAuditNr") = value
            End Set
        End Property

        Public Function IsOrigSysTraceAuditNrNull() As Boolean
            Return IsNull("OrigSysTraceAuditNr")
        End Function

        Public Sub SetOrigSysTraceAuditNrNull()
            Me("OrigSysTraceAuditNr") = Convert.DBNull
        End Sub

        Public Property TransmissionDtTime As DateTimeOffset
            Get
                Return CType(Me("TransmissionDtTime"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("TransmissionDtTime") = value
            End Set
        End Property

        Public Function IsTransmissionDtTimeNull() As Boolean
            Return IsNull("TransmissionDtTime")
        End Function

        Public Sub SetTransmissionDtTimeNull()
            Me("TransmissionDtTime") = Convert.DBNull
        End Sub

        Public Property VendorAdj_ID As Guid
            Get
                ' VendorAdj_ID is a plain Guid column here. Use VendorAdjustment.FindByID to reach
                ' the adjustment, and expect Nothing if that row is not loaded.
                Return CType(Me("VendorAdj_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VendorAdj_ID") = value
            End Set
        End Property

        Public Function IsVendorAdj_IDNull() As Boolean
            Return IsNull("VendorAdj_ID")
        End Function

        Public Sub SetVendorAdj_IDNull()
            Me("VendorAdj_ID") = Convert.DBNull
        End Sub

        Public Property WorkstationID As String
            Get
                Return CType(Me("WorkstationID"), String)
            End Get
            Set(ByVal value As String)
                Me("WorkstationID") = value
            End Set
        End Property

        Public Function IsWorkstationIDNull() As Boolean
            Return IsNull("WorkstationID")
        End Function

        Public Sub SetWorkstationIDNull()
            Me("WorkstationID") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' ARFD5AdjustmentRow belongs to a table without a key. These rows are reached through
    ''' VendorAdjustmentRow.GetARFD5AdjustmentRows or by scanning the table's rows.
    ''' </summary>
    Public Class ARFD5AdjustmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AdjustAmt As Decimal
            Get
                ' AdjustAmt has no null test. A row loaded without this column throws on read.
                Return CType(Me("AdjustAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AdjustAmt") = value
            End Set
        End Property

        Public Property FileNm As String
            Get
                Return CType(Me("FileNm"), String)
            End Get
            Set(ByVal value As String)
                Me("FileNm") = value
            End Set
        End Property

        Public Function IsFileNmNull() As Boolean
            Return IsNull("FileNm")
        End Function

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property VendorAdj_ID As Guid
            Get
                ' VendorAdj_ID is the child column of VendorAdjustment_ARFD5Adjustment. When it is
                ' DBNull, no adjustment lists this row.
                Return CType(Me("VendorAdj_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VendorAdj_ID") = value
            End Set
        End Property

        Public Function IsVendorAdj_IDNull() As Boolean
            Return IsNull("VendorAdj_ID")
        End Function
    End Class

    ''' <summary>
    ''' ARFE2Row is one item line under an ARFD4 line: the lowest level of the relation chain. It
    ''' has no child accessors.
    ''' </summary>
    Public Class ARFE2Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARFD4_ID As Guid
            Get
                ' ARFD4_ID has no null test. GetParentRow("ARFD4_ARFE2") returns the owning line,
                ' or Nothing when none matches.
                Return CType(Me("ARFD4_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARFD4_ID") = value
            End Set
        End Property

        Public Property CategoryNr As Byte
            Get
                ' CategoryNr is Byte, so values above 255 must be rejected before conversion. A
                ' CByte of 256 throws OverflowException.
                Return CType(Me("CategoryNr"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("CategoryNr") = value
            End Set
        End Property

        Public Property ClaimedAmt As Decimal
            Get
                ' ClaimedAmt, PaidAmt and PurchasedUnits have no null tests and must be set on
                ' each item row.
                Return CType(Me("ClaimedAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ClaimedAmt") = value
            End Set
        End Property

        Public Property DisplayFoodCategoryDescription As String
            Get
                Return CType(Me("DisplayFoodCategoryDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("DisplayFoodCategoryDescription") = value
            End Set
        End Property

        Public Function IsDisplayFoodCategoryDescriptionNull() As Boolean
            Return IsNull("DisplayFoodCategoryDescription")
        End Function

        Public Property DisplayFoodSubcategoryDescription As String
            Get
                Return CType(Me("DisplayFoodSubcategoryDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("DisplayFoodSubcategoryDescription") = value
            End Set
        End Property

        Public Function IsDisplayFoodSubcategoryDescriptionNull() As Boolean
            Return IsNull("DisplayFoodSubcategoryDescription")
        End Function

        Public Property DP_ID As Guid
            Get
                ' DP_ID and DPI_ID are nullable Guids with no relation in this dataset.
                Return CType(Me("DP_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("DP_ID") = value
            End Set
        End Property

        Public Function IsDP_IDNull() As Boolean
            Return IsNull("DP_ID")
        End Function

        Public Sub SetDP_IDNull()
            Me("DP_ID") = Convert.DBNull
        End Sub

        Public Property DPI_ID As Guid
            Get
                Return CType(Me("DPI_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("DPI_ID") = value
            End Set
        End Property

        Public Function IsDPI_IDNull() As Boolean
            Return IsNull("DPI_ID")
        End Function

        Public Sub SetDPI_IDNull()
            Me("DPI_ID") = Convert.DBNull
        End Sub

        Public Property HRVACd As String
            Get
                Return CType(Me("HRVACd"), String)
            End Get
            Set(ByVal value As String)
                Me("HRVACd") = value
            End Set
        End Property

        Public Function IsHRVACdNull() As Boolean
            Return IsNull("HRVACd")
        End Function

        Public Sub SetHRVACdNull()
            Me("HRVACd") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property IncludeVenAdjIn As Boolean
            Get
                Return CType(Me("IncludeVenAdjIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IncludeVenAdjIn") = value
            End Set
        End Property

        Public Function IsIncludeVenAdjInNull() As Boolean
            Return IsNull("IncludeVenAdjIn")
        End Function

        Public Sub SetIncludeVenAdjInNull()
            Me("IncludeVenAdjIn") = Convert.DBNull
        End Sub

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

        Public Property ItemDiscountAmt As Decimal
            Get
                ' ItemDiscountAmt is nullable, so treat DBNull as absent rather than reading it as
                ' zero.
                Return CType(Me("ItemDiscountAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ItemDiscountAmt") = value
            End Set
        End Property

        Public Function IsItemDiscountAmtNull() As Boolean
            Return IsNull("ItemDiscountAmt")
        End Function

        Public Sub SetItemDiscountAmtNull()
            Me("ItemDiscountAmt") = Convert.DBNull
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

        Public Property MRCCd As String
            Get
                Return CType(Me("MRCCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MRCCd") = value
            End Set
        End Property

        Public Property MRCCodeDescription As String
            Get
                Return CType(Me("MRCCodeDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("MRCCodeDescription") = value
            End Set
        End Property

        Public Function IsMRCCodeDescriptionNull() As Boolean
            Return IsNull("MRCCodeDescription")
        End Function

        Public Property OrigAddSeqNr As Short
            Get
                ' OrigAddSeqNr is Short, so it covers minus 32768 to 32767. It has no null test.
                Return CType(Me("OrigAddSeqNr"), Short)
            End Get
            Set(ByVal value As Short)
                Me("OrigAddSeqNr") = value
            End Set
        End Property

        Public Property PaidAmt As Decimal
            Get
                Return CType(Me("PaidAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PaidAmt") = value
            End Set
        End Property

        Public Property PriceAmt As Decimal
            Get
                ' PriceAmt is nullable, unlike PaidAmt, so test IsPriceAmtNull first.
                Return CType(Me("PriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PriceAmt") = value
            End Set
        End Property

        Public Function IsPriceAmtNull() As Boolean
            Return IsNull("PriceAmt")
        End Function

        Public Sub SetPriceAmtNull()
            Me("PriceAmt") = Convert.DBNull
        End Sub

        Public Property PurchasedUnits As Decimal
            Get
                Return CType(Me("PurchasedUnits"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PurchasedUnits") = value
            End Set
        End Property

        Public Property RequestedUnits As Decimal
            Get
                ' RequestedUnits can be DBNull while PurchasedUnits cannot, so a comparison of the
                ' two has to check the former first.
                Return CType(Me("RequestedUnits"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RequestedUnits") = value
            End Set
        End Property

        Public Function IsRequestedUnitsNull() As Boolean
            Return IsNull("RequestedUnits")
        End Function

        Public Sub SetRequestedUnitsNull()
            Me("RequestedUnits") = Convert.DBNull
        End Sub

        Public Property StandardDeviation As Decimal
            Get
                Return CType(Me("StandardDeviation"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("StandardDeviation") = value
            End Set
        End Property

        Public Function IsStandardDeviationNull() As Boolean
            Return IsNull("StandardDeviation")
        End Function

        Public Sub SetStandardDeviationNull()
            Me("StandardDeviation") = Convert.DBNull
        End Sub

        Public Property SubCategoryNr As Short
            Get
                ' SubCategoryNr is Short, wider than CategoryNr, and like it has no null test.
                Return CType(Me("SubCategoryNr"), Short)
            End Get
            Set(ByVal value As Short)
                Me("SubCategoryNr") = value
            End Set
        End Property

        Public Property UPCPLUDesc As String
            Get
                Return CType(Me("UPCPLUDesc"), String)
            End Get
            Set(ByVal value As String)
                Me("UPCPLUDesc") = value
            End Set
        End Property

        Public Function IsUPCPLUDescNull() As Boolean
            Return IsNull("UPCPLUDesc")
        End Function

        Public Property UPCPLULength As Byte
            Get
                ' UPCPLULength is a nullable Byte, 0 to 255.
                Return CType(Me("UPCPLULength"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("UPCPLULength") = value
            End Set
        End Property

        Public Function IsUPCPLULengthNull() As Boolean
            Return IsNull("UPCPLULength")
        End Function

        Public Sub SetUPCPLULengthNull()
            Me("UPCPLULength") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' ClaimErrorFileRow offers no null test or null setter for any column, so every property must
    ''' be assigned before it is read.
    ''' </summary>
    Public Class ClaimErrorFileRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ClaimErrorFileNm As String
            Get
                Return CType(Me("ClaimErrorFileNm"), String)
            End Get
            Set(ByVal value As String)
                Me("ClaimErrorFileNm") = value
            End Set
        End Property

        Public Property ClaimFileNm As String
            Get
                Return CType(Me("ClaimFileNm"), String)
            End Get
            Set(ByVal value As String)
                Me("ClaimFileNm") = value
            End Set
        End Property

        Public Property ErrorCd As String
            Get
                Return CType(Me("ErrorCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ErrorCd") = value
            End Set
        End Property

        Public Property FileCreateDtTime As DateTime
            Get
                ' FileCreateDtTime is a plain DateTime here, so an offset-bearing time from ARF
                ' must be converted before assignment.
                Return CType(Me("FileCreateDtTime"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("FileCreateDtTime") = value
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

        Public Property Vend_ID As Guid
            Get
                ' Vend_ID places this row in the vendor's GetClaimErrorFileRows result.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property X993VersionCd As String
            Get
                Return CType(Me("X993VersionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("X993VersionCd") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RSRVendorRow is the root row of the relation tree. Its five Get methods at the end return
    ''' its child rows by matching this row's ID against each child's Vend_ID.
    ''' </summary>
    Public Class RSRVendorRow
        Inherits DataRow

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

        Public Sub SetAliasNameNull()
            Me("AliasName") = Convert.DBNull
        End Sub

        Public Property Chain_ID As Guid
            Get
                ' Chain_ID and VOwn_ID are nullable Guids with no relation declared here.
                Return CType(Me("Chain_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Chain_ID") = value
            End Set
        End Property

        Public Function IsChain_IDNull() As Boolean
            Return IsNull("Chain_ID")
        End Function

        Public Sub SetChain_IDNull()
            Me("Chain_ID") = Convert.DBNull
        End Sub

        ''' <summary>
        ''' FarmerIn is a nullable Boolean, while FMNPIn below has no null test and must always be
        ''' set.
        ''' </summary>
        Public Property FarmerIn As Boolean
            Get
                Return CType(Me("FarmerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FarmerIn") = value
            End Set
        End Property

        Public Function IsFarmerInNull() As Boolean
            Return IsNull("FarmerIn")
        End Function

        Public Sub SetFarmerInNull()
            Me("FarmerIn") = Convert.DBNull
        End Sub

        Public Property FFVendorID As Integer
            Get
                ' FFVendorID has no null test. Reading it on a vendor loaded without the column
                ' throws.
                Return CType(Me("FFVendorID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FFVendorID") = value
            End Set
        End Property

        Public Property FMNPIn As Boolean
            Get
                Return CType(Me("FMNPIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FMNPIn") = value
            End Set
        End Property

        Public Property HR As String
            Get
                ' HR can be tested for DBNull, but clearing it means writing DBNull.Value
                ' directly.
                Return CType(Me("HR"), String)
            End Get
            Set(ByVal value As String)
                Me("HR") = value
            End Set
        End Property

        Public Function IsHRNull() As Boolean
            Return IsNull("HR")
        End Function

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

        Public Property LA_ID As Guid
            Get
                ' LA_ID has no null test and must be set on each vendor.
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

        Public Property PeergroupNumber As Integer
            Get
                ' PeergroupNumber can be tested for DBNull but not cleared through a helper.
                Return CType(Me("PeergroupNumber"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("PeergroupNumber") = value
            End Set
        End Property

        Public Function IsPeergroupNumberNull() As Boolean
            Return IsNull("PeergroupNumber")
        End Function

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

        Public Sub SetRCPhoneAreaCdNull()
            Me("RCPhoneAreaCd") = Convert.DBNull
        End Sub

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

        Public Sub SetRCPhoneNrNull()
            Me("RCPhoneNr") = Convert.DBNull
        End Sub

        Public Property RecordedDt As DateTime
            Get
                ' RecordedDt has a null test. The other date columns in this row have none.
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Function IsRecordedDtNull() As Boolean
            Return IsNull("RecordedDt")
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

        Public Sub SetRetailCoordinatorNull()
            Me("RetailCoordinator") = Convert.DBNull
        End Sub

        Public Property StatusCodeDc As String
            Get
                Return CType(Me("StatusCodeDc"), String)
            End Get
            Set(ByVal value As String)
                Me("StatusCodeDc") = value
            End Set
        End Property

        Public Function IsStatusCodeDcNull() As Boolean
            Return IsNull("StatusCodeDc")
        End Function

        Public Sub SetStatusCodeDcNull()
            Me("StatusCodeDc") = Convert.DBNull
        End Sub

        Public Property StoreName As String
            Get
                ' StoreName has no null test, so assign it on every vendor row.
                Return CType(Me("StoreName"), String)
            End Get
            Set(ByVal value As String)
                Me("StoreName") = value
            End Set
        End Property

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
        ''' This returns the ARF rows whose Vend_ID equals this vendor's ID. For example, two
        ''' matching files give an array of length two, and none gives an empty array. The typed
        ''' cast relies on ARFDataTable reporting ARFRow as its row type.
        ''' </summary>
        Public Function GetARFRows() As ARFRow()
            Return CType(GetChildRows("RSRVendor_ARF"), ARFRow())
        End Function

        ''' <summary>
        ''' Same lookup over RSRVendor_ClaimErrorFile. The result is empty rather than Nothing when
        ''' no errors are loaded.
        ''' </summary>
        Public Function GetClaimErrorFileRows() As ClaimErrorFileRow()
            Return CType(GetChildRows("RSRVendor_ClaimErrorFile"), ClaimErrorFileRow())
        End Function

        ''' <summary>
        ''' Same lookup over RSRVendor_ScannedDocument. Scans with a DBNull Vend_ID never appear
        ''' here.
        ''' </summary>
        Public Function GetScannedDocumentRows() As ScannedDocumentRow()
            Return CType(GetChildRows("RSRVendor_ScannedDocument"), ScannedDocumentRow())
        End Function

        ''' <summary>
        ''' Same lookup over RSRVendor_VendorAdjustment. Each returned adjustment can then give its
        ''' ARFD5Adjustment rows.
        ''' </summary>
        Public Function GetVendorAdjustmentRows() As VendorAdjustmentRow()
            Return CType(GetChildRows("RSRVendor_VendorAdjustment"), VendorAdjustmentRow())
        End Function

        ''' <summary>
        ''' Same lookup over RSRVendor_VendorNoticeofChange, the last of the five child relations on
        ''' a vendor.
        ''' </summary>
        Public Function GetVendorNoticeofChangeRows() As VendorNoticeofChangeRow()
            Return CType(GetChildRows("RSRVendor_VendorNoticeofChange"), VendorNoticeofChangeRow())
        End Function
    End Class

    ''' <summary>
    ''' ScannedDocumentRow is one scanned image with its metadata, owned by a vendor through
    ''' Vend_ID.
    ''' </summary>
    Public Class ScannedDocumentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property BFam_ID As Guid
            Get
                Return CType(Me("BFam_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("BFam_ID") = value
            End Set
        End Property

        Public Function IsBFam_IDNull() As Boolean
            Return IsNull("BFam_ID")
        End Function

        Public Sub SetBFam_IDNull()
            Me("BFam_ID") = Convert.DBNull
        End Sub

        Public Property Description As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
            End Set
        End Property

        Public Property DocumentImage As Byte()
            Get
                ' DocumentImage may be DBNull. Check IsDocumentImageNull before reading, since the
                ' cast to Byte() throws on DBNull.
                Return CType(Me("DocumentImage"), Byte())
            End Get
            Set(ByVal value As Byte())
                Me("DocumentImage") = value
            End Set
        End Property

        Public Function IsDocumentImageNull() As Boolean
            Return IsNull("DocumentImage")
        End Function

        Public Sub SetDocumentImageNull()
            Me("DocumentImage") = Convert.DBNull
        End Sub

        Public Property FileExtension As String
            Get
                ' FileExtension is nullable and independent of the image bytes, so both need
                ' checking before an image is saved to a file.
                Return CType(Me("FileExtension"), String)
            End Get
            Set(ByVal value As String)
                Me("FileExtension") = value
            End Set
        End Property

        Public Function IsFileExtensionNull() As Boolean
            Return IsNull("FileExtension")
        End Function

        Public Sub SetFileExtensionNull()
            Me("FileExtension") = Convert.DBNull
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

        Public Property Part_Id As Guid
            Get
                Return CType(Me("Part_Id"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Part_Id") = value
            End Set
        End Property

        Public Function IsPart_IdNull() As Boolean
            Return IsNull("Part_Id")
        End Function

        Public Sub SetPart_IdNull()
            Me("Part_Id") = Convert.DBNull
        End Sub

        Public Property ScannedDtTm As DateTimeOffset
            Get
                ' ScannedDtTm is DateTimeOffset with no null test, so each scan needs a time
                ' before it is read.
                Return CType(Me("ScannedDtTm"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("ScannedDtTm") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                ' Vend_ID here can be cleared with SetVend_IDNull, which removes the row from the
                ' vendor's GetScannedDocumentRows result.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function IsVend_IDNull() As Boolean
            Return IsNull("Vend_ID")
        End Function

        Public Sub SetVend_IDNull()
            Me("Vend_ID") = Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' VendorAdjustmentRow is one adjustment for a vendor. GetARFD5AdjustmentRows reaches its
    ''' adjustment entries.
    ''' </summary>
    Public Class VendorAdjustmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AdjustAmt As Decimal
            Get
                Return CType(Me("AdjustAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("AdjustAmt") = value
            End Set
        End Property

        Public Property AdjustCd As String
            Get
                Return CType(Me("AdjustCd"), String)
            End Get
            Set(ByVal value As String)
                Me("AdjustCd") = value
            End Set
        End Property

        Public Property ApprovedIn As Boolean
            Get
                ' ApprovedIn has no null test, but ApprovedStfpID does, so an approved flag may be
                ' set while the approving staff ID is still empty.
                Return CType(Me("ApprovedIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ApprovedIn") = value
            End Set
        End Property

        Public Property ApprovedStfpID As Guid
            Get
                Return CType(Me("ApprovedStfpID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ApprovedStfpID") = value
            End Set
        End Property

        Public Function IsApprovedStfpIDNull() As Boolean
            Return IsNull("ApprovedStfpID")
        End Function

        Public Sub SetApprovedStfpIDNull()
            Me("ApprovedStfpID") = Convert.DBNull
        End Sub

        Public Property CardNr As Decimal
            Get
                Return CType(Me("CardNr"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CardNr") = value
            End Set
        End Property

        Public Function IsCardNrNull() As Boolean
            Return IsNull("CardNr")
        End Function

        Public Sub SetCardNrNull()
            Me("CardNr") = Convert.DBNull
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

        Public Property Description As String
            Get
                Return CType(Me("Description"), String)
            End Get
            Set(ByVal value As String)
                Me("Description") = value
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

        Public Property ManualCloseDt As Date
            Get
                ' ManualCloseDt, PaymentEffectiveDt and SentDt are nullable Date values. An unset
                ' date reads as DBNull, not as a default date.
                Return CType(Me("ManualCloseDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ManualCloseDt") = value
            End Set
        End Property

        Public Function IsManualCloseDtNull() As Boolean
            Return IsNull("ManualCloseDt")
        End Function

        Public Sub SetManualCloseDtNull()
            Me("ManualCloseDt") = Convert.DBNull
        End Sub

        Public Property Memo As String
            Get
                Return CType(Me("Memo"), String)
            End Get
            Set(ByVal value As String)
                Me("Memo") = value
            End Set
        End Property

        Public Function IsMemoNull() As Boolean
            Return IsNull("Memo")
        End Function

        Public Sub SetMemoNull()
            Me("Memo") = Convert.DBNull
        End Sub

        Public Property MessageTypeCd As String
            Get
                ' MessageTypeCd, Description and AdjustCd have no null tests in this row, unlike
                ' their counterparts in ARFD5Row.
                Return CType(Me("MessageTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MessageTypeCd") = value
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

        Public Property MRCCd As String
            Get
                Return CType(Me("MRCCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MRCCd") = value
            End Set
        End Property

        Public Function IsMRCCdNull() As Boolean
            Return IsNull("MRCCd")
        End Function

        Public Sub SetMRCCdNull()
            Me("MRCCd") = Convert.DBNull
        End Sub

        Public Property OrigAcqInstId As String
            Get
                Return CType(Me("OrigAcqInstId"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigAcqInstId") = value
            End Set
        End Property

        Public Function IsOrigAcqInstIdNull() As Boolean
            Return IsNull("OrigAcqInstId")
        End Function

        Public Sub SetOrigAcqInstIdNull()
            Me("OrigAcqInstId") = Convert.DBNull
        End Sub

        Public Property OrigDtTime As Date
            Get
                Return CType(Me("OrigDtTime"), Date)
            End Get
            Set(ByVal value As Date)
                Me("OrigDtTime") = value
            End Set
        End Property

        Public Function IsOrigDtTimeNull() As Boolean
            Return IsNull("OrigDtTime")
        End Function

        Public Sub SetOrigDtTimeNull()
            Me("OrigDtTime") = Convert.DBNull
        End Sub

        Public Property OrigMRCCd As String
            Get
                Return CType(Me("OrigMRCCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OrigMRCCd") = value
            End Set
        End Property

        Public Function IsOrigMRCCdNull() As Boolean
            Return IsNull("OrigMRCCd")
        End Function

        Public Sub SetOrigMRCCdNull()
            Me("OrigMRCCd") = Convert.DBNull
        End Sub

        Public Property OrigSysTraceAuditNr As Integer
            Get
                Return CType(Me("OrigSysTraceAuditNr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OrigSysTraceAuditNr") = value
            End Set
        End Property

        Public Function IsOrigSysTraceAuditNrNull() As Boolean
            Return IsNull("OrigSysTraceAuditNr")
        End Function

        Public Sub SetOrigSysTraceAuditNrNull()
            Me("OrigSysTraceAuditNr") = Convert.DBNull
        End Sub

        Public Property PaymentEffectiveDt As Date
            Get
                Return CType(Me("PaymentEffectiveDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("PaymentEffectiveDt") = value
            End Set
        End Property

        Public Function IsPaymentEffectiveDtNull() As Boolean
            Return IsNull("PaymentEffectiveDt")
        End Function

        Public Sub SetPaymentEffectiveDtNull()
            Me("PaymentEffectiveDt") = Convert.DBNull
        End Sub

        Public Property RecordedDt As Date
            Get
                ' RecordedDt has no null test here and must be set on each adjustment.
                Return CType(Me("RecordedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property SentDt As Date
            Get
                Return CType(Me("SentDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("SentDt") = value
            End Set
        End Property

        Public Function IsSentDtNull() As Boolean
            Return IsNull("SentDt")
        End Function

        Public Sub SetSentDtNull()
            Me("SentDt") = Convert.DBNull
        End Sub

        Public Property SentFileNm As String
            Get
                ' SentFileNm is nullable alongside SentDt. Either one can be DBNull independently
                ' of the other.
                Return CType(Me("SentFileNm"), String)
            End Get
            Set(ByVal value As String)
                Me("SentFileNm") = value
            End Set
        End Property

        Public Function IsSentFileNmNull() As Boolean
            Return IsNull("SentFileNm")
        End Function

        Public Sub SetSentFileNmNull()
            Me("SentFileNm") = Convert.DBNull
        End Sub

        Public Property TraceNr As Integer
            Get
                ' TraceNr has no null test in this class, though the same column name in ARFD4Row
                ' has one.
                Return CType(Me("TraceNr"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("TraceNr") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                ' Vend_ID places the adjustment under its vendor through
                ' RSRVendor_VendorAdjustment.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        ''' <summary>
        ''' This returns ARFD5Adjustment rows whose VendorAdj_ID equals this adjustment's ID, or an
        ''' empty array. That table has no key, so duplicates appear in the result as many times as
        ''' they were added.
        ''' </summary>
        Public Function GetARFD5AdjustmentRows() As ARFD5AdjustmentRow()
            Return CType(GetChildRows("VendorAdjustment_ARFD5Adjustment"), ARFD5AdjustmentRow())
        End Function
    End Class

    ''' <summary>
    ''' VendorNoticeofChangeRow is one change record for a vendor. Comment is its only nullable
    ''' column.
    ''' </summary>
    Public Class VendorNoticeofChangeRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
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

        Public Property ReasonCd As String
            Get
                ' ReasonCd and RecordedDt have no null tests, so both must be assigned before they
                ' are read.
                Return CType(Me("ReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ReasonCd") = value
            End Set
        End Property

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                ' Vend_ID places the notice in the vendor's GetVendorNoticeofChangeRows result.
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

End Class
