''' <summary>
''' Typed DataSet VendorDataset: the tables, columns and relations that the convertors read and write.
''' Relations link a parent's key to its children's key column without constraints, so a child
''' row can be held without its parent.
''' </summary>
Public Class VendorDataset
    Inherits DataSet

    Private ReadOnly _tableARF As New ARFDataTable()
    Private ReadOnly _tableARFD4 As New ARFD4DataTable()
    Private ReadOnly _tableARFD5 As New ARFD5DataTable()
    Private ReadOnly _tableARFE2 As New ARFE2DataTable()
    Private ReadOnly _tableApplicationMilestone As New ApplicationMilestoneDataTable()
    Private ReadOnly _tableCivilMoneyPenalty As New CivilMoneyPenaltyDataTable()
    Private ReadOnly _tableComplianceBuyChecklist As New ComplianceBuyChecklistDataTable()
    Private ReadOnly _tableEducationalBuyChecklist As New EducationalBuyChecklistDataTable()
    Private ReadOnly _tableEducationalBuyTransaction As New EducationalBuyTransactionDataTable()
    Private ReadOnly _tableEventLogs As New EventLogsDataTable()
    Private ReadOnly _tableFoodWaiver As New FoodWaiverDataTable()
    Private ReadOnly _tableLimitingCriteriaChecklist As New LimitingCriteriaChecklistDataTable()
    Private ReadOnly _tableRoutineMonitoringAction As New RoutineMonitoringActionDataTable()
    Private ReadOnly _tableRoutineMonitoringBuyTransaction As New RoutineMonitoringBuyTransactionDataTable()
    Private ReadOnly _tableRoutineMonitoringChecklist As New RoutineMonitoringChecklistDataTable()
    Private ReadOnly _tableRoutineMonitoringViolation As New RoutineMonitoringViolationDataTable()
    Private ReadOnly _tableScannedDocument As New ScannedDocumentDataTable()
    Private ReadOnly _tableSelectionCriteriaChecklist As New SelectionCriteriaChecklistDataTable()
    Private ReadOnly _tableVTrainingContent As New VTrainingContentDataTable()
    Private ReadOnly _tableVTrainingMethod As New VTrainingMethodDataTable()
    Private ReadOnly _tableVendor As New VendorDataTable()
    Private ReadOnly _tableVendor798IncomeTracking As New Vendor798IncomeTrackingDataTable()
    Private ReadOnly _tableVendorAddress As New VendorAddressDataTable()
    Private ReadOnly _tableVendorApplication As New VendorApplicationDataTable()
    Private ReadOnly _tableVendorContact As New VendorContactDataTable()
    Private ReadOnly _tableVendorEducationalBuy As New VendorEducationalBuyDataTable()
    Private ReadOnly _tableVendorEventLog As New VendorEventLogDataTable()
    Private ReadOnly _tableVendorFeedback As New VendorFeedbackDataTable()
    Private ReadOnly _tableVendorFeedbackAction As New VendorFeedbackActionDataTable()
    Private ReadOnly _tableVendorFeedbackViolation As New VendorFeedbackViolationDataTable()
    Private ReadOnly _tableVendorIneligibleReason As New VendorIneligibleReasonDataTable()
    Private ReadOnly _tableVendorInvActViolation As New VendorInvActViolationDataTable()
    Private ReadOnly _tableVendorInvestAction As New VendorInvestActionDataTable()
    Private ReadOnly _tableVendorInvestActivity As New VendorInvestActivityDataTable()
    Private ReadOnly _tableVendorInvestAppeal As New VendorInvestAppealDataTable()
    Private ReadOnly _tableVendorInvestFI As New VendorInvestFIDataTable()
    Private ReadOnly _tableVendorInvestFood As New VendorInvestFoodDataTable()
    Private ReadOnly _tableVendorInvestigation As New VendorInvestigationDataTable()
    Private ReadOnly _tableVendorMonthlySales As New VendorMonthlySalesDataTable()
    Private ReadOnly _tableVendorOperations As New VendorOperationsDataTable()
    Private ReadOnly _tableVendorPGFactors As New VendorPGFactorsDataTable()
    Private ReadOnly _tableVendorRisk As New VendorRiskDataTable()
    Private ReadOnly _tableVendorRoutineMonitoring As New VendorRoutineMonitoringDataTable()
    Private ReadOnly _tableVendorSales As New VendorSalesDataTable()
    Private ReadOnly _tableVendorStatus As New VendorStatusDataTable()
    Private ReadOnly _tableVendorStatusAppeal As New VendorStatusAppealDataTable()
    Private ReadOnly _tableVendorTermination As New VendorTerminationDataTable()
    Private ReadOnly _tableVendorTraining As New VendorTrainingDataTable()
    Private ReadOnly _tableVendorViolationSummary As New VendorViolationSummaryDataTable()
    Private ReadOnly _tableVendorWholesaler As New VendorWholesalerDataTable()

    Public Sub New()
        DataSetName = "VendorDataset"
        Tables.Add(_tableARF)
        Tables.Add(_tableARFD4)
        Tables.Add(_tableARFD5)
        Tables.Add(_tableARFE2)
        Tables.Add(_tableApplicationMilestone)
        Tables.Add(_tableCivilMoneyPenalty)
        Tables.Add(_tableComplianceBuyChecklist)
        Tables.Add(_tableEducationalBuyChecklist)
        Tables.Add(_tableEducationalBuyTransaction)
        Tables.Add(_tableEventLogs)
        Tables.Add(_tableFoodWaiver)
        Tables.Add(_tableLimitingCriteriaChecklist)
        Tables.Add(_tableRoutineMonitoringAction)
        Tables.Add(_tableRoutineMonitoringBuyTransaction)
        Tables.Add(_tableRoutineMonitoringChecklist)
        Tables.Add(_tableRoutineMonitoringViolation)
        Tables.Add(_tableScannedDocument)
        Tables.Add(_tableSelectionCriteriaChecklist)
        Tables.Add(_tableVTrainingContent)
        Tables.Add(_tableVTrainingMethod)
        Tables.Add(_tableVendor)
        Tables.Add(_tableVendor798IncomeTracking)
        Tables.Add(_tableVendorAddress)
        Tables.Add(_tableVendorApplication)
        Tables.Add(_tableVendorContact)
        Tables.Add(_tableVendorEducationalBuy)
        Tables.Add(_tableVendorEventLog)
        Tables.Add(_tableVendorFeedback)
        Tables.Add(_tableVendorFeedbackAction)
        Tables.Add(_tableVendorFeedbackViolation)
        Tables.Add(_tableVendorIneligibleReason)
        Tables.Add(_tableVendorInvActViolation)
        Tables.Add(_tableVendorInvestAction)
        Tables.Add(_tableVendorInvestActivity)
        Tables.Add(_tableVendorInvestAppeal)
        Tables.Add(_tableVendorInvestFI)
        Tables.Add(_tableVendorInvestFood)
        Tables.Add(_tableVendorInvestigation)
        Tables.Add(_tableVendorMonthlySales)
        Tables.Add(_tableVendorOperations)
        Tables.Add(_tableVendorPGFactors)
        Tables.Add(_tableVendorRisk)
        Tables.Add(_tableVendorRoutineMonitoring)
        Tables.Add(_tableVendorSales)
        Tables.Add(_tableVendorStatus)
        Tables.Add(_tableVendorStatusAppeal)
        Tables.Add(_tableVendorTermination)
        Tables.Add(_tableVendorTraining)
        Tables.Add(_tableVendorViolationSummary)
        Tables.Add(_tableVendorWholesaler)
        Relations.Add("ARF_ARFD4", _tableARF.Columns("ID"), _tableARFD4.Columns("ARF_ID"), False)
        Relations.Add("ARF_ARFD5", _tableARF.Columns("ID"), _tableARFD5.Columns("ARF_ID"), False)
        Relations.Add("ARFD4_ARFE2", _tableARFD4.Columns("ID"), _tableARFE2.Columns("ARFD4_ID"), False)
        Relations.Add("Vendor_ARF", _tableVendor.Columns("ID"), _tableARF.Columns("Vend_ID"), False)
        Relations.Add("Vendor_EventLogs", _tableVendor.Columns("ID"), _tableEventLogs.Columns("VendId"), False)
        Relations.Add("Vendor_FoodWaiver", _tableVendor.Columns("ID"), _tableFoodWaiver.Columns("Vend_ID"), False)
        Relations.Add("Vendor_ScannedDocument", _tableVendor.Columns("ID"), _tableScannedDocument.Columns("Vend_ID"), False)
        Relations.Add("Vendor_Vendor798IncomeTracking", _tableVendor.Columns("ID"), _tableVendor798IncomeTracking.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorAddress", _tableVendor.Columns("ID"), _tableVendorAddress.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorApplication", _tableVendor.Columns("ID"), _tableVendorApplication.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorContact", _tableVendor.Columns("ID"), _tableVendorContact.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorEducationalBuy", _tableVendor.Columns("ID"), _tableVendorEducationalBuy.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorEventLog", _tableVendor.Columns("ID"), _tableVendorEventLog.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorFeedback", _tableVendor.Columns("ID"), _tableVendorFeedback.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorInvestigation", _tableVendor.Columns("ID"), _tableVendorInvestigation.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorMonthlySales", _tableVendor.Columns("ID"), _tableVendorMonthlySales.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorOperations", _tableVendor.Columns("ID"), _tableVendorOperations.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorPGFactors", _tableVendor.Columns("ID"), _tableVendorPGFactors.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorRisk", _tableVendor.Columns("ID"), _tableVendorRisk.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorRoutineMonitoring", _tableVendor.Columns("ID"), _tableVendorRoutineMonitoring.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorSales", _tableVendor.Columns("ID"), _tableVendorSales.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorStatus", _tableVendor.Columns("ID"), _tableVendorStatus.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorTraining", _tableVendor.Columns("ID"), _tableVendorTraining.Columns("Vend_ID"), False)
        Relations.Add("Vendor_VendorViolationSummary", _tableVendor.Columns("ID"), _tableVendorViolationSummary.Columns("VendID"), False)
        Relations.Add("Vendor_VendorWholesaler", _tableVendor.Columns("ID"), _tableVendorWholesaler.Columns("Vend_ID"), False)
        Relations.Add("VendorApplication_ApplicationMilestone", _tableVendorApplication.Columns("ID"), _tableApplicationMilestone.Columns("VApp_ID"), False)
        Relations.Add("VendorApplication_LimitingCriteriaChecklist", _tableVendorApplication.Columns("ID"), _tableLimitingCriteriaChecklist.Columns("VApp_ID"), False)
        Relations.Add("VendorApplication_SelectionCriteriaChecklist", _tableVendorApplication.Columns("ID"), _tableSelectionCriteriaChecklist.Columns("VApp_ID"), False)
        Relations.Add("VendorApplication_VendorIneligibleReason", _tableVendorApplication.Columns("ID"), _tableVendorIneligibleReason.Columns("VApp_ID"), False)
        Relations.Add("VendorEducationalBuy_EducationalBuyChecklist", _tableVendorEducationalBuy.Columns("ID"), _tableEducationalBuyChecklist.Columns("EdBuy_ID"), False)
        Relations.Add("VendorEducationalBuy_EducationalBuyTransaction", _tableVendorEducationalBuy.Columns("ID"), _tableEducationalBuyTransaction.Columns("EdBuy_ID"), False)
        Relations.Add("VendorFeedback_VendorFeedbackAction", _tableVendorFeedback.Columns("ID"), _tableVendorFeedbackAction.Columns("VFeed_ID"), False)
        Relations.Add("VendorFeedback_VendorFeedbackViolation", _tableVendorFeedback.Columns("ID"), _tableVendorFeedbackViolation.Columns("VFeed_ID"), False)
        Relations.Add("VendorInvestActivity_ComplianceBuyChecklist", _tableVendorInvestActivity.Columns("ID"), _tableComplianceBuyChecklist.Columns("VIAct_ID"), False)
        Relations.Add("VendorInvestActivity_VendorInvActViolation", _tableVendorInvestActivity.Columns("ID"), _tableVendorInvActViolation.Columns("VIAct_ID"), False)
        Relations.Add("VendorInvestActivity_VendorInvestAction", _tableVendorInvestActivity.Columns("ID"), _tableVendorInvestAction.Columns("VIAct_ID"), False)
        Relations.Add("VendorInvestActivity_VendorInvestFI", _tableVendorInvestActivity.Columns("ID"), _tableVendorInvestFI.Columns("VIAct_ID"), False)
        Relations.Add("VendorInvestActivity_VendorInvestFood", _tableVendorInvestActivity.Columns("ID"), _tableVendorInvestFood.Columns("VIAct_ID"), False)
        Relations.Add("VendorInvestigation_CivilMoneyPenalty", _tableVendorInvestigation.Columns("ID"), _tableCivilMoneyPenalty.Columns("VInv_ID"), False)
        Relations.Add("VendorInvestigation_VendorInvestActivity", _tableVendorInvestigation.Columns("ID"), _tableVendorInvestActivity.Columns("VInv_ID"), False)
        Relations.Add("VendorInvestigation_VendorInvestAppeal", _tableVendorInvestigation.Columns("ID"), _tableVendorInvestAppeal.Columns("VInv_ID"), False)
        Relations.Add("VendorRoutineMonitoring_RoutineMonitoringAction", _tableVendorRoutineMonitoring.Columns("ID"), _tableRoutineMonitoringAction.Columns("VRM_ID"), False)
        Relations.Add("VendorRoutineMonitoring_RoutineMonitoringBuyTransaction", _tableVendorRoutineMonitoring.Columns("ID"), _tableRoutineMonitoringBuyTransaction.Columns("VRM_ID"), False)
        Relations.Add("VendorRoutineMonitoring_RoutineMonitoringChecklist", _tableVendorRoutineMonitoring.Columns("ID"), _tableRoutineMonitoringChecklist.Columns("VRM_ID"), False)
        Relations.Add("VendorRoutineMonitoring_RoutineMonitoringViolation", _tableVendorRoutineMonitoring.Columns("ID"), _tableRoutineMonitoringViolation.Columns("VRM_ID"), False)
        Relations.Add("VendorStatus_VendorStatusAppeal", _tableVendorStatus.Columns("ID"), _tableVendorStatusAppeal.Columns("VStat_ID"), False)
        Relations.Add("VendorStatus_VendorTermination", _tableVendorStatus.Columns("ID"), _tableVendorTermination.Columns("VStat_ID"), False)
        Relations.Add("VendorTraining_VTrainingContent", _tableVendorTraining.Columns("ID"), _tableVTrainingContent.Columns("VT_ID"), False)
        Relations.Add("VendorTraining_VTrainingMethod", _tableVendorTraining.Columns("ID"), _tableVTrainingMethod.Columns("VT_ID"), False)
    End Sub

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

    Public ReadOnly Property ApplicationMilestone As ApplicationMilestoneDataTable
        Get
            Return _tableApplicationMilestone
        End Get
    End Property

    Public ReadOnly Property CivilMoneyPenalty As CivilMoneyPenaltyDataTable
        Get
            Return _tableCivilMoneyPenalty
        End Get
    End Property

    Public ReadOnly Property ComplianceBuyChecklist As ComplianceBuyChecklistDataTable
        Get
            Return _tableComplianceBuyChecklist
        End Get
    End Property

    Public ReadOnly Property EducationalBuyChecklist As EducationalBuyChecklistDataTable
        Get
            Return _tableEducationalBuyChecklist
        End Get
    End Property

    Public ReadOnly Property EducationalBuyTransaction As EducationalBuyTransactionDataTable
        Get
            Return _tableEducationalBuyTransaction
        End Get
    End Property

    Public ReadOnly Property FoodWaiver As FoodWaiverDataTable
        Get
            Return _tableFoodWaiver
        End Get
    End Property

    Public ReadOnly Property LimitingCriteriaChecklist As LimitingCriteriaChecklistDataTable
        Get
            Return _tableLimitingCriteriaChecklist
        End Get
    End Property

    Public ReadOnly Property RoutineMonitoringAction As RoutineMonitoringActionDataTable
        Get
            Return _tableRoutineMonitoringAction
        End Get
    End Property

    Public ReadOnly Property RoutineMonitoringBuyTransaction As RoutineMonitoringBuyTransactionDataTable
        Get
            Return _tableRoutineMonitoringBuyTransaction
        End Get
    End Property

    Public ReadOnly Property RoutineMonitoringChecklist As RoutineMonitoringChecklistDataTable
        Get
            Return _tableRoutineMonitoringChecklist
        End Get
    End Property

    Public ReadOnly Property RoutineMonitoringViolation As RoutineMonitoringViolationDataTable
        Get
            Return _tableRoutineMonitoringViolation
        End Get
    End Property

    Public ReadOnly Property ScannedDocument As ScannedDocumentDataTable
        Get
            Return _tableScannedDocument
        End Get
    End Property

    Public ReadOnly Property SelectionCriteriaChecklist As SelectionCriteriaChecklistDataTable
        Get
            Return _tableSelectionCriteriaChecklist
        End Get
    End Property

    Public ReadOnly Property VTrainingContent As VTrainingContentDataTable
        Get
            Return _tableVTrainingContent
        End Get
    End Property

    Public ReadOnly Property VTrainingMethod As VTrainingMethodDataTable
        Get
            Return _tableVTrainingMethod
        End Get
    End Property

    Public ReadOnly Property Vendor As VendorDataTable
        Get
            Return _tableVendor
        End Get
    End Property

    Public ReadOnly Property Vendor798IncomeTracking As Vendor798IncomeTrackingDataTable
        Get
            Return _tableVendor798IncomeTracking
        End Get
    End Property

    Public ReadOnly Property VendorAddress As VendorAddressDataTable
        Get
            Return _tableVendorAddress
        End Get
    End Property

    Public ReadOnly Property VendorApplication As VendorApplicationDataTable
        Get
            Return _tableVendorApplication
        End Get
    End Property

    Public ReadOnly Property VendorContact As VendorContactDataTable
        Get
            Return _tableVendorContact
        End Get
    End Property

    Public ReadOnly Property VendorEducationalBuy As VendorEducationalBuyDataTable
        Get
            Return _tableVendorEducationalBuy
        End Get
    End Property

    Public ReadOnly Property VendorEventLog As VendorEventLogDataTable
        Get
            Return _tableVendorEventLog
        End Get
    End Property

    Public ReadOnly Property VendorFeedback As VendorFeedbackDataTable
        Get
            Return _tableVendorFeedback
        End Get
    End Property

    Public ReadOnly Property VendorFeedbackAction As VendorFeedbackActionDataTable
        Get
            Return _tableVendorFeedbackAction
        End Get
    End Property

    Public ReadOnly Property VendorFeedbackViolation As VendorFeedbackViolationDataTable
        Get
            Return _tableVendorFeedbackViolation
        End Get
    End Property

    Public ReadOnly Property VendorIneligibleReason As VendorIneligibleReasonDataTable
        Get
            Return _tableVendorIneligibleReason
        End Get
    End Property

    Public ReadOnly Property VendorInvActViolation As VendorInvActViolationDataTable
        Get
            Return _tableVendorInvActViolation
        End Get
    End Property

    Public ReadOnly Property VendorInvestAction As VendorInvestActionDataTable
        Get
            Return _tableVendorInvestAction
        End Get
    End Property

    Public ReadOnly Property VendorInvestActivity As VendorInvestActivityDataTable
        Get
            Return _tableVendorInvestActivity
        End Get
    End Property

    Public ReadOnly Property VendorInvestAppeal As VendorInvestAppealDataTable
        Get
            Return _tableVendorInvestAppeal
        End Get
    End Property

    Public ReadOnly Property VendorInvestFI As VendorInvestFIDataTable
        Get
            Return _tableVendorInvestFI
        End Get
    End Property

    Public ReadOnly Property VendorInvestFood As VendorInvestFoodDataTable
        Get
            Return _tableVendorInvestFood
        End Get
    End Property

    Public ReadOnly Property VendorInvestigation As VendorInvestigationDataTable
        Get
            Return _tableVendorInvestigation
        End Get
    End Property

    Public ReadOnly Property VendorMonthlySales As VendorMonthlySalesDataTable
        Get
            Return _tableVendorMonthlySales
        End Get
    End Property

    Public ReadOnly Property VendorOperations As VendorOperationsDataTable
        Get
            Return _tableVendorOperations
        End Get
    End Property

    Public ReadOnly Property VendorPGFactors As VendorPGFactorsDataTable
        Get
            Return _tableVendorPGFactors
        End Get
    End Property

    Public ReadOnly Property VendorRisk As VendorRiskDataTable
        Get
            Return _tableVendorRisk
        End Get
    End Property

    Public ReadOnly Property VendorRoutineMonitoring As VendorRoutineMonitoringDataTable
        Get
            Return _tableVendorRoutineMonitoring
        End Get
    End Property

    Public ReadOnly Property VendorSales As VendorSalesDataTable
        Get
            Return _tableVendorSales
        End Get
    End Property

    Public ReadOnly Property VendorStatus As VendorStatusDataTable
        Get
            Return _tableVendorStatus
        End Get
    End Property

    Public ReadOnly Property VendorStatusAppeal As VendorStatusAppealDataTable
        Get
            Return _tableVendorStatusAppeal
        End Get
    End Property

    Public ReadOnly Property VendorTermination As VendorTerminationDataTable
        Get
            Return _tableVendorTermination
        End Get
    End Property

    Public ReadOnly Property VendorTraining As VendorTrainingDataTable
        Get
            Return _tableVendorTraining
        End Get
    End Property

    Public ReadOnly Property VendorWholesaler As VendorWholesalerDataTable
        Get
            Return _tableVendorWholesaler
        End Get
    End Property

    Public Class ARFDataTable
        Inherits TypedTableBase(Of ARFRow)

        Public Sub New()
            TableName = "ARF"
            Columns.Add("ACHOR_ID", GetType(Guid))
            Columns.Add("ACHORCreateDtTime", GetType(DateTime))
            Columns.Add("ACHORFileNm", GetType(String))
            Columns.Add("AcquiringInstutitionID", GetType(String))
            Columns.Add("DiscountAmt", GetType(Decimal))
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
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VendorAdj_ID", GetType(Guid))
            Columns.Add("X993VersionCd", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddARFRow(ByVal row As ARFRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ARFRow
            Return CType(Rows.Find(ID), ARFRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFRow)
        End Function
    End Class

    Public Class ARFD4DataTable
        Inherits TypedTableBase(Of ARFD4Row)

        Public Sub New()
            TableName = "ARFD4"
            Columns.Add("ARF_ID", GetType(Guid))
            Columns.Add("ARFFileName", GetType(String))
            Columns.Add("ARFName", GetType(String))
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
            Columns.Add("RecSeqNr", GetType(Integer))
            Columns.Add("Terminal", GetType(String))
            Columns.Add("TraceNr", GetType(Integer))
            Columns.Add("TransmissionDtTime", GetType(DateTimeOffset))
            Columns.Add("X993VersionCd", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddARFD4Row(ByVal row As ARFD4Row)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ARFD4Row
            Return CType(Rows.Find(ID), ARFD4Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFD4Row(builder)
        End Function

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
            Columns.Add("OrigDtTime", GetType(DateTime))
            Columns.Add("OrigMessageTypeCd", GetType(String))
            Columns.Add("OrigSysTraceAuditNr", GetType(Integer))
            Columns.Add("TransmissionDtTime", GetType(DateTimeOffset))
            Columns.Add("VendorAdj_ID", GetType(Guid))
            Columns.Add("WorkstationID", GetType(String))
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

    Public Class ARFE2DataTable
        Inherits TypedTableBase(Of ARFE2Row)

        Public Sub New()
            TableName = "ARFE2"
            Columns.Add("ARFD4_ID", GetType(Guid))
            Columns.Add("CategoryNr", GetType(Byte))
            Columns.Add("ClaimedAmt", GetType(Decimal))
            Columns.Add("DisplayFoodCategoryDescription", GetType(String))
            Columns.Add("DisplayFoodSubCategoryDescription", GetType(String))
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
            Columns.Add("UPCPLULength", GetType(Byte))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddARFE2Row(ByVal row As ARFE2Row)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ARFE2Row
            Return CType(Rows.Find(ID), ARFE2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ARFE2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ARFE2Row)
        End Function
    End Class

    Public Class ApplicationMilestoneDataTable
        Inherits TypedTableBase(Of ApplicationMilestoneRow)

        Public Sub New()
            TableName = "ApplicationMilestone"
            Columns.Add("ActualDt", GetType(Date))
            Columns.Add("DueDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("MilestoneCd", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("VApp_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddApplicationMilestoneRow(ByVal row As ApplicationMilestoneRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ApplicationMilestoneRow
            Return CType(Rows.Find(ID), ApplicationMilestoneRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ApplicationMilestoneRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ApplicationMilestoneRow)
        End Function
    End Class

    Public Class CivilMoneyPenaltyDataTable
        Inherits TypedTableBase(Of CivilMoneyPenaltyRow)

        Public Sub New()
            TableName = "CivilMoneyPenalty"
            Columns.Add("DueAmt", GetType(Decimal))
            Columns.Add("DueDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("PaidAmt", GetType(Decimal))
            Columns.Add("PaidDt", GetType(DateTime))
            Columns.Add("VInv_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddCivilMoneyPenaltyRow(ByVal row As CivilMoneyPenaltyRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As CivilMoneyPenaltyRow
            Return CType(Rows.Find(ID), CivilMoneyPenaltyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New CivilMoneyPenaltyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(CivilMoneyPenaltyRow)
        End Function
    End Class

    Public Class ComplianceBuyChecklistDataTable
        Inherits TypedTableBase(Of ComplianceBuyChecklistRow)

        Public Sub New()
            TableName = "ComplianceBuyChecklist"
            Columns.Add("ChecklistCd", GetType(String))
            Columns.Add("ChecklistIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("VIAct_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddComplianceBuyChecklistRow(ByVal row As ComplianceBuyChecklistRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As ComplianceBuyChecklistRow
            Return CType(Rows.Find(ID), ComplianceBuyChecklistRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New ComplianceBuyChecklistRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ComplianceBuyChecklistRow)
        End Function
    End Class

    Public Class EducationalBuyChecklistDataTable
        Inherits TypedTableBase(Of EducationalBuyChecklistRow)

        Public Sub New()
            TableName = "EducationalBuyChecklist"
            Columns.Add("ChecklistCd", GetType(String))
            Columns.Add("ChecklistIn", GetType(Boolean))
            Columns.Add("EdBuy_ID", GetType(Guid))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddEducationalBuyChecklistRow(ByVal row As EducationalBuyChecklistRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As EducationalBuyChecklistRow
            Return CType(Rows.Find(ID), EducationalBuyChecklistRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EducationalBuyChecklistRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(EducationalBuyChecklistRow)
        End Function
    End Class

    Public Class EducationalBuyTransactionDataTable
        Inherits TypedTableBase(Of EducationalBuyTransactionRow)

        Public Sub New()
            TableName = "EducationalBuyTransaction"
            Columns.Add("ARFD4_ID", GetType(Guid))
            Columns.Add("CardNr", GetType(Decimal))
            Columns.Add("ClaimAmt", GetType(Decimal))
            Columns.Add("DiscountAmt", GetType(Decimal))
            Columns.Add("EdBuy_ID", GetType(Guid))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LocalTxnDtTime", GetType(DateTimeOffset))
            Columns.Add("ManualIn", GetType(Boolean))
            Columns.Add("PaidAmt", GetType(Decimal))
            Columns.Add("TransactionAmt", GetType(Decimal))
            Columns.Add("TransactionNr", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddEducationalBuyTransactionRow(ByVal row As EducationalBuyTransactionRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As EducationalBuyTransactionRow
            Return CType(Rows.Find(ID), EducationalBuyTransactionRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EducationalBuyTransactionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(EducationalBuyTransactionRow)
        End Function
    End Class

    Public Class EventLogsDataTable
        Inherits TypedTableBase(Of EventLogsRow)

        Public Sub New()
            TableName = "EventLogs"
            Columns.Add("EventDate", GetType(DateTime))
            Columns.Add("EventDescription", GetType(String))
            Columns.Add("EventType", GetType(String))
            Columns.Add("Modifier", GetType(String))
            Columns.Add("VendId", GetType(Guid))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EventLogsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(EventLogsRow)
        End Function
    End Class

    Public Class FoodWaiverDataTable
        Inherits TypedTableBase(Of FoodWaiverRow)

        Public Sub New()
            TableName = "FoodWaiver"
            Columns.Add("BeginDt", GetType(DateTime))
            Columns.Add("Comment", GetType(String))
            Columns.Add("EndDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("WaiverType", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddFoodWaiverRow(ByVal row As FoodWaiverRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As FoodWaiverRow
            Return CType(Rows.Find(ID), FoodWaiverRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FoodWaiverRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(FoodWaiverRow)
        End Function
    End Class

    Public Class LimitingCriteriaChecklistDataTable
        Inherits TypedTableBase(Of LimitingCriteriaChecklistRow)

        Public Sub New()
            TableName = "LimitingCriteriaChecklist"
            Columns.Add("ChecklistCd", GetType(String))
            Columns.Add("ChecklistIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("VApp_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddLimitingCriteriaChecklistRow(ByVal row As LimitingCriteriaChecklistRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As LimitingCriteriaChecklistRow
            Return CType(Rows.Find(ID), LimitingCriteriaChecklistRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LimitingCriteriaChecklistRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(LimitingCriteriaChecklistRow)
        End Function
    End Class

    Public Class RoutineMonitoringActionDataTable
        Inherits TypedTableBase(Of RoutineMonitoringActionRow)

        Public Sub New()
            TableName = "RoutineMonitoringAction"
            Columns.Add("ActionCd", GetType(String))
            Columns.Add("ActualEndDt", GetType(DateTime))
            Columns.Add("ExpectedEndDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("RefFSDt", GetType(DateTime))
            Columns.Add("SASanctionsIn", GetType(Boolean))
            Columns.Add("StartDt", GetType(DateTime))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("VRM_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddRoutineMonitoringActionRow(ByVal row As RoutineMonitoringActionRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As RoutineMonitoringActionRow
            Return CType(Rows.Find(ID), RoutineMonitoringActionRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RoutineMonitoringActionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(RoutineMonitoringActionRow)
        End Function
    End Class

    Public Class RoutineMonitoringBuyTransactionDataTable
        Inherits TypedTableBase(Of RoutineMonitoringBuyTransactionRow)

        Public Sub New()
            TableName = "RoutineMonitoringBuyTransaction"
            Columns.Add("ARFD4_ID", GetType(Guid))
            Columns.Add("CardNr", GetType(Decimal))
            Columns.Add("ClaimAmt", GetType(Decimal))
            Columns.Add("DiscountAmt", GetType(Decimal))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LocalTxnDtTime", GetType(DateTimeOffset))
            Columns.Add("ManualIn", GetType(Boolean))
            Columns.Add("PaidAmt", GetType(Decimal))
            Columns.Add("TransactionAmt", GetType(Decimal))
            Columns.Add("TransactionNr", GetType(String))
            Columns.Add("VRM_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddRoutineMonitoringBuyTransactionRow(ByVal row As RoutineMonitoringBuyTransactionRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As RoutineMonitoringBuyTransactionRow
            Return CType(Rows.Find(ID), RoutineMonitoringBuyTransactionRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RoutineMonitoringBuyTransactionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(RoutineMonitoringBuyTransactionRow)
        End Function
    End Class

    Public Class RoutineMonitoringChecklistDataTable
        Inherits TypedTableBase(Of RoutineMonitoringChecklistRow)

        Public Sub New()
            TableName = "RoutineMonitoringChecklist"
            Columns.Add("ChecklistCd", GetType(String))
            Columns.Add("ChecklistIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("VRM_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddRoutineMonitoringChecklistRow(ByVal row As RoutineMonitoringChecklistRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As RoutineMonitoringChecklistRow
            Return CType(Rows.Find(ID), RoutineMonitoringChecklistRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RoutineMonitoringChecklistRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(RoutineMonitoringChecklistRow)
        End Function
    End Class

    Public Class RoutineMonitoringViolationDataTable
        Inherits TypedTableBase(Of RoutineMonitoringViolationRow)

        Public Sub New()
            TableName = "RoutineMonitoringViolation"
            Columns.Add("Details", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("PtsEndDt", GetType(Date))
            Columns.Add("SanctionPts", GetType(Short))
            Columns.Add("ViolationDt", GetType(Date))
            Columns.Add("VRM_ID", GetType(Guid))
            Columns.Add("VVio_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddRoutineMonitoringViolationRow(ByVal row As RoutineMonitoringViolationRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As RoutineMonitoringViolationRow
            Return CType(Rows.Find(ID), RoutineMonitoringViolationRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New RoutineMonitoringViolationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(RoutineMonitoringViolationRow)
        End Function
    End Class

    Public Class ScannedDocumentDataTable
        Inherits TypedTableBase(Of ScannedDocumentRow)

        Public Sub New()
            TableName = "ScannedDocument"
            Columns.Add("BFam_ID", GetType(Guid))
            Columns.Add("Description", GetType(String))
            Columns.Add("DocumentImage", GetType(Byte()))
            Columns.Add("FileExtension", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Part_Id", GetType(Guid))
            Columns.Add("ScannedDtTm", GetType(DateTimeOffset))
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

    Public Class SelectionCriteriaChecklistDataTable
        Inherits TypedTableBase(Of SelectionCriteriaChecklistRow)

        Public Sub New()
            TableName = "SelectionCriteriaChecklist"
            Columns.Add("ChecklistCd", GetType(String))
            Columns.Add("ChecklistIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("VApp_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddSelectionCriteriaChecklistRow(ByVal row As SelectionCriteriaChecklistRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As SelectionCriteriaChecklistRow
            Return CType(Rows.Find(ID), SelectionCriteriaChecklistRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SelectionCriteriaChecklistRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(SelectionCriteriaChecklistRow)
        End Function
    End Class

    Public Class VTrainingContentDataTable
        Inherits TypedTableBase(Of VTrainingContentRow)

        Public Sub New()
            TableName = "VTrainingContent"
            Columns.Add("ContentCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("VT_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVTrainingContentRow(ByVal row As VTrainingContentRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VTrainingContentRow
            Return CType(Rows.Find(ID), VTrainingContentRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VTrainingContentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VTrainingContentRow)
        End Function
    End Class

    Public Class VTrainingMethodDataTable
        Inherits TypedTableBase(Of VTrainingMethodRow)

        Public Sub New()
            TableName = "VTrainingMethod"
            Columns.Add("DeliveryMethodCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("VT_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVTrainingMethodRow(ByVal row As VTrainingMethodRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VTrainingMethodRow
            Return CType(Rows.Find(ID), VTrainingMethodRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VTrainingMethodRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VTrainingMethodRow)
        End Function
    End Class

    Public Class VendorDataTable
        Inherits TypedTableBase(Of VendorRow)

        Public Sub New()
            TableName = "Vendor"
            Columns.Add("AliasName", GetType(String))
            Columns.Add("Chain_ID", GetType(Guid))
            Columns.Add("FarmerIn", GetType(Boolean))
            Columns.Add("FFVendorID", GetType(Integer))
            Columns.Add("FMNPIn", GetType(Boolean))
            Columns.Add("FNSWICID", GetType(String))
            Columns.Add("GeneralStoreAreaCd", GetType(String))
            Columns.Add("GeneralStorePhoneNr", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LA_ID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RCPhoneAreaCd", GetType(String))
            Columns.Add("RCPhoneNr", GetType(String))
            Columns.Add("RemoteIssuerIn", GetType(Boolean))
            Columns.Add("RetailCoordinator", GetType(String))
            Columns.Add("StoreName", GetType(String))
            Columns.Add("VOwn_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorRow(ByVal row As VendorRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorRow
            Return CType(Rows.Find(ID), VendorRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorRow)
        End Function
    End Class

    Public Class Vendor798IncomeTrackingDataTable
        Inherits TypedTableBase(Of Vendor798IncomeTrackingRow)

        Public Sub New()
            TableName = "Vendor798IncomeTracking"
            Columns.Add("Amount", GetType(Decimal))
            Columns.Add("Description", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LineCd", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("ReceivedAmt", GetType(Decimal))
            Columns.Add("ReceivedDt", GetType(Date))
            Columns.Add("TransactionDt", GetType(Date))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendor798IncomeTrackingRow(ByVal row As Vendor798IncomeTrackingRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As Vendor798IncomeTrackingRow
            Return CType(Rows.Find(ID), Vendor798IncomeTrackingRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Vendor798IncomeTrackingRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Vendor798IncomeTrackingRow)
        End Function
    End Class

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
            Columns.Add("NoDistinctPhyAddrIn", GetType(Boolean))
            Columns.Add("POBox", GetType(String))
            Columns.Add("State", GetType(String))
            Columns.Add("StreetAddrLine1", GetType(String))
            Columns.Add("StreetAddrLine2", GetType(String))
            Columns.Add("Suite", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("ZipCode", GetType(String))
            Columns.Add("ZipPlus4", GetType(String))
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

    Public Class VendorApplicationDataTable
        Inherits TypedTableBase(Of VendorApplicationRow)

        Public Sub New()
            TableName = "VendorApplication"
            Columns.Add("AuthorizationDt", GetType(Date))
            Columns.Add("ContractEndDt", GetType(Date))
            Columns.Add("ContractStartDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("IneligibleDt", GetType(Date))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LimitingComment", GetType(String))
            Columns.Add("LimitingExceptionCd", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("PriceSurveyDt", GetType(Date))
            Columns.Add("RecordedDt", GetType(Date))
            Columns.Add("SelectionComment", GetType(String))
            Columns.Add("SelectionExceptionCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorApplicationRow(ByVal row As VendorApplicationRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorApplicationRow
            Return CType(Rows.Find(ID), VendorApplicationRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorApplicationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorApplicationRow)
        End Function
    End Class

    Public Class VendorContactDataTable
        Inherits TypedTableBase(Of VendorContactRow)

        Public Sub New()
            TableName = "VendorContact"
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
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorContactRow(ByVal row As VendorContactRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorContactRow
            Return CType(Rows.Find(ID), VendorContactRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorContactRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorContactRow)
        End Function
    End Class

    Public Class VendorEducationalBuyDataTable
        Inherits TypedTableBase(Of VendorEducationalBuyRow)

        Public Sub New()
            TableName = "VendorEducationalBuy"
            Columns.Add("Comments", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorEducationalBuyRow(ByVal row As VendorEducationalBuyRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorEducationalBuyRow
            Return CType(Rows.Find(ID), VendorEducationalBuyRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorEducationalBuyRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorEducationalBuyRow)
        End Function
    End Class

    Public Class VendorEventLogDataTable
        Inherits TypedTableBase(Of VendorEventLogRow)

        Public Sub New()
            TableName = "VendorEventLog"
            Columns.Add("Comment", GetType(String))
            Columns.Add("EffectiveDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("MethodOfContactCd", GetType(String))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("SubjectCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorEventLogRow(ByVal row As VendorEventLogRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorEventLogRow
            Return CType(Rows.Find(ID), VendorEventLogRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorEventLogRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorEventLogRow)
        End Function
    End Class

    Public Class VendorFeedbackDataTable
        Inherits TypedTableBase(Of VendorFeedbackRow)

        Public Sub New()
            TableName = "VendorFeedback"
            Columns.Add("ClosedDt", GetType(DateTime))
            Columns.Add("Comment", GetType(String))
            Columns.Add("ComplaintSourceCd", GetType(String))
            Columns.Add("ComplaintTypeCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorFeedbackRow(ByVal row As VendorFeedbackRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorFeedbackRow
            Return CType(Rows.Find(ID), VendorFeedbackRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorFeedbackRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorFeedbackRow)
        End Function
    End Class

    Public Class VendorFeedbackActionDataTable
        Inherits TypedTableBase(Of VendorFeedbackActionRow)

        Public Sub New()
            TableName = "VendorFeedbackAction"
            Columns.Add("ActionCd", GetType(String))
            Columns.Add("ActualEndDt", GetType(DateTime))
            Columns.Add("ExpectedEndDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("RefFSDt", GetType(DateTime))
            Columns.Add("SASanctionsIn", GetType(Boolean))
            Columns.Add("StartDt", GetType(DateTime))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("VFeed_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorFeedbackActionRow(ByVal row As VendorFeedbackActionRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorFeedbackActionRow
            Return CType(Rows.Find(ID), VendorFeedbackActionRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorFeedbackActionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorFeedbackActionRow)
        End Function
    End Class

    Public Class VendorFeedbackViolationDataTable
        Inherits TypedTableBase(Of VendorFeedbackViolationRow)

        Public Sub New()
            TableName = "VendorFeedbackViolation"
            Columns.Add("Details", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("PtsEndDt", GetType(DateTime))
            Columns.Add("SanctionPts", GetType(Short))
            Columns.Add("VFeed_ID", GetType(Guid))
            Columns.Add("ViolationDt", GetType(DateTime))
            Columns.Add("VVio_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorFeedbackViolationRow(ByVal row As VendorFeedbackViolationRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorFeedbackViolationRow
            Return CType(Rows.Find(ID), VendorFeedbackViolationRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorFeedbackViolationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorFeedbackViolationRow)
        End Function
    End Class

    Public Class VendorIneligibleReasonDataTable
        Inherits TypedTableBase(Of VendorIneligibleReasonRow)

        Public Sub New()
            TableName = "VendorIneligibleReason"
            Columns.Add("ChecklistIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("IneligibleReasonCd", GetType(String))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("VApp_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorIneligibleReasonRow(ByVal row As VendorIneligibleReasonRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorIneligibleReasonRow
            Return CType(Rows.Find(ID), VendorIneligibleReasonRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorIneligibleReasonRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorIneligibleReasonRow)
        End Function
    End Class

    Public Class VendorInvActViolationDataTable
        Inherits TypedTableBase(Of VendorInvActViolationRow)

        Public Sub New()
            TableName = "VendorInvActViolation"
            Columns.Add("Details", GetType(String))
            Columns.Add("DocumentedNonNotificationIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("NotificationSentIn", GetType(Boolean))
            Columns.Add("PatternEstablishedIn", GetType(Boolean))
            Columns.Add("PtsEndDt", GetType(DateTime))
            Columns.Add("SanctionPts", GetType(Short))
            Columns.Add("VIAct_ID", GetType(Guid))
            Columns.Add("ViolationDt", GetType(DateTime))
            Columns.Add("VVio_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvActViolationRow(ByVal row As VendorInvActViolationRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvActViolationRow
            Return CType(Rows.Find(ID), VendorInvActViolationRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvActViolationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvActViolationRow)
        End Function
    End Class

    Public Class VendorInvestActionDataTable
        Inherits TypedTableBase(Of VendorInvestActionRow)

        Public Sub New()
            TableName = "VendorInvestAction"
            Columns.Add("ActionCd", GetType(String))
            Columns.Add("ActualEndDt", GetType(Date))
            Columns.Add("ExpectedEndDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("RefFSDt", GetType(Date))
            Columns.Add("SASanctionsIn", GetType(Boolean))
            Columns.Add("StartDt", GetType(Date))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("VIAct_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvestActionRow(ByVal row As VendorInvestActionRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvestActionRow
            Return CType(Rows.Find(ID), VendorInvestActionRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvestActionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvestActionRow)
        End Function
    End Class

    Public Class VendorInvestActivityDataTable
        Inherits TypedTableBase(Of VendorInvestActivityRow)

        Public Sub New()
            TableName = "VendorInvestActivity"
            Columns.Add("ActivityTypeCd", GetType(String))
            Columns.Add("AuditEndDt", GetType(Date))
            Columns.Add("AuditStartDt", GetType(Date))
            Columns.Add("BuyDt", GetType(Date))
            Columns.Add("Comments", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OutcomeCd", GetType(String))
            Columns.Add("VInv_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvestActivityRow(ByVal row As VendorInvestActivityRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvestActivityRow
            Return CType(Rows.Find(ID), VendorInvestActivityRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvestActivityRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvestActivityRow)
        End Function
    End Class

    Public Class VendorInvestAppealDataTable
        Inherits TypedTableBase(Of VendorInvestAppealRow)

        Public Sub New()
            TableName = "VendorInvestAppeal"
            Columns.Add("AppealDt", GetType(Date))
            Columns.Add("Comment", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OutcomeCd", GetType(String))
            Columns.Add("TypeCd", GetType(String))
            Columns.Add("VInv_ID", GetType(Guid))
            Columns.Add("VStat_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvestAppealRow(ByVal row As VendorInvestAppealRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvestAppealRow
            Return CType(Rows.Find(ID), VendorInvestAppealRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvestAppealRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvestAppealRow)
        End Function
    End Class

    Public Class VendorInvestFIDataTable
        Inherits TypedTableBase(Of VendorInvestFIRow)

        Public Sub New()
            TableName = "VendorInvestFI"
            Columns.Add("ARFD4_ID", GetType(Guid))
            Columns.Add("Comments", GetType(String))
            Columns.Add("ExpectedRedemptionAmt", GetType(Decimal))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("OutcomeCd", GetType(String))
            Columns.Add("TransactionNr", GetType(String))
            Columns.Add("VIAct_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvestFIRow(ByVal row As VendorInvestFIRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvestFIRow
            Return CType(Rows.Find(ID), VendorInvestFIRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvestFIRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvestFIRow)
        End Function
    End Class

    Public Class VendorInvestFoodDataTable
        Inherits TypedTableBase(Of VendorInvestFoodRow)

        Public Sub New()
            TableName = "VendorInvestFood"
            Columns.Add("BeginQty", GetType(Short))
            Columns.Add("DP_ID", GetType(Guid))
            Columns.Add("EndQty", GetType(Short))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("InvoiceQty", GetType(Short))
            Columns.Add("ShelfPriceAmt", GetType(Decimal))
            Columns.Add("SoldQty", GetType(Short))
            Columns.Add("VIAct_ID", GetType(Guid))
            Columns.Add("WICSoldQty", GetType(Short))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvestFoodRow(ByVal row As VendorInvestFoodRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvestFoodRow
            Return CType(Rows.Find(ID), VendorInvestFoodRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvestFoodRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvestFoodRow)
        End Function
    End Class

    Public Class VendorInvestigationDataTable
        Inherits TypedTableBase(Of VendorInvestigationRow)

        Public Sub New()
            TableName = "VendorInvestigation"
            Columns.Add("AppealedIn", GetType(Boolean))
            Columns.Add("ClosedDt", GetType(Date))
            Columns.Add("CMP798LineCd", GetType(String))
            Columns.Add("CMPAssessmentAmt", GetType(Decimal))
            Columns.Add("CMPAssessmentDt", GetType(Date))
            Columns.Add("CMPDescription", GetType(String))
            Columns.Add("CMPDisqMonthNr", GetType(Byte))
            Columns.Add("CMPReasonCd", GetType(String))
            Columns.Add("CMPWaiverIn", GetType(Boolean))
            Columns.Add("Comments", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("InvestigativeStatusCd", GetType(String))
            Columns.Add("ModifyDt", GetType(Date))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OutsideOrgCd", GetType(String))
            Columns.Add("ReasonCd", GetType(String))
            Columns.Add("RecordedDt", GetType(Date))
            Columns.Add("ReferredToSNAPDt", GetType(DateTimeOffset))
            Columns.Add("ReferredToWICDt", GetType(DateTimeOffset))
            Columns.Add("ResultingSanctionCd", GetType(String))
            Columns.Add("SNAPSanctionCd", GetType(String))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("WICSanctionCd", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorInvestigationRow(ByVal row As VendorInvestigationRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorInvestigationRow
            Return CType(Rows.Find(ID), VendorInvestigationRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorInvestigationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorInvestigationRow)
        End Function
    End Class

    Public Class VendorMonthlySalesDataTable
        Inherits TypedTableBase(Of VendorMonthlySalesRow)

        Public Sub New()
            TableName = "VendorMonthlySales"
            Columns.Add("CountMonth", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(Date))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("RedemptionAmt", GetType(Decimal))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorMonthlySalesRow(ByVal row As VendorMonthlySalesRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorMonthlySalesRow
            Return CType(Rows.Find(ID), VendorMonthlySalesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorMonthlySalesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorMonthlySalesRow)
        End Function
    End Class

    Public Class VendorOperationsDataTable
        Inherits TypedTableBase(Of VendorOperationsRow)

        Public Sub New()
            TableName = "VendorOperations"
            Columns.Add("ACHAccountNumber", GetType(String))
            Columns.Add("ACHAcctTypeCd", GetType(String))
            Columns.Add("ACHBankName", GetType(String))
            Columns.Add("ACHDataCd", GetType(String))
            Columns.Add("ACHIn", GetType(Boolean))
            Columns.Add("ACHRoutingNumber", GetType(String))
            Columns.Add("AcquiringInstitutionID", GetType(Guid))
            Columns.Add("AllDayIn", GetType(Boolean))
            Columns.Add("APLTypeCd", GetType(String))
            Columns.Add("BusinessYearEndDt", GetType(DateTime))
            Columns.Add("BusinessYearStartDt", GetType(DateTime))
            Columns.Add("ContractorNm", GetType(String))
            Columns.Add("EBTLanesNr", GetType(Byte))
            Columns.Add("ECRSystemCd", GetType(String))
            Columns.Add("FoodDeliveryMethodCd", GetType(String))
            Columns.Add("FoodStampID", GetType(String))
            Columns.Add("ForwardInstitutionID", GetType(Guid))
            Columns.Add("FridayBeginTime", GetType(DateTime))
            Columns.Add("FridayEndTime", GetType(DateTime))
            Columns.Add("FridayIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("LicenseNr", GetType(String))
            Columns.Add("MobileVendorIn", GetType(Boolean))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("MondayBeginTime", GetType(DateTime))
            Columns.Add("MondayEndTime", GetType(DateTime))
            Columns.Add("MondayIn", GetType(Boolean))
            Columns.Add("OnlineVendorIn", GetType(Boolean))
            Columns.Add("OOOCashierIn", GetType(Boolean))
            Columns.Add("OOODeliveryIn", GetType(Boolean))
            Columns.Add("OOOInStoreIn", GetType(Boolean))
            Columns.Add("OOOInternetIn", GetType(Boolean))
            Columns.Add("PriceSurveyPrintIn", GetType(Boolean))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("RetailCategoryCd", GetType(String))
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
            Columns.Add("TimeZone", GetType(String))
            Columns.Add("TipStoreTypeCd", GetType(String))
            Columns.Add("TuesdayBeginTime", GetType(DateTime))
            Columns.Add("TuesdayEndTime", GetType(DateTime))
            Columns.Add("TuesdayIn", GetType(Boolean))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("Version4In", GetType(Boolean))
            Columns.Add("WednesdayBeginTime", GetType(DateTime))
            Columns.Add("WednesdayEndTime", GetType(DateTime))
            Columns.Add("WednesdayIn", GetType(Boolean))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorOperationsRow(ByVal row As VendorOperationsRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorOperationsRow
            Return CType(Rows.Find(ID), VendorOperationsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorOperationsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorOperationsRow)
        End Function
    End Class

    Public Class VendorPGFactorsDataTable
        Inherits TypedTableBase(Of VendorPGFactorsRow)

        Public Sub New()
            TableName = "VendorPGFactors"
            Columns.Add("GeographicCd", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("NumOfRegisters", GetType(Byte))
            Columns.Add("PG_ID", GetType(Guid))
            Columns.Add("PGStoreTypeCd", GetType(String))
            Columns.Add("PharmacyIn", GetType(Boolean))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("SqFootage", GetType(Integer))
            Columns.Add("StructureCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("WIC50Percent", GetType(Boolean))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorPGFactorsRow(ByVal row As VendorPGFactorsRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorPGFactorsRow
            Return CType(Rows.Find(ID), VendorPGFactorsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorPGFactorsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorPGFactorsRow)
        End Function
    End Class

    Public Class VendorRiskDataTable
        Inherits TypedTableBase(Of VendorRiskRow)

        Public Sub New()
            TableName = "VendorRisk"
            Columns.Add("EffectiveDt", GetType(DateTime))
            Columns.Add("EndDt", GetType(DateTime))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VInv_ID", GetType(Guid))
            Columns.Add("VRT_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorRiskRow(ByVal row As VendorRiskRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorRiskRow
            Return CType(Rows.Find(ID), VendorRiskRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorRiskRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorRiskRow)
        End Function
    End Class

    Public Class VendorRoutineMonitoringDataTable
        Inherits TypedTableBase(Of VendorRoutineMonitoringRow)

        Public Sub New()
            TableName = "VendorRoutineMonitoring"
            Columns.Add("Comments", GetType(String))
            Columns.Add("ComplianceIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorRoutineMonitoringRow(ByVal row As VendorRoutineMonitoringRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorRoutineMonitoringRow
            Return CType(Rows.Find(ID), VendorRoutineMonitoringRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorRoutineMonitoringRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorRoutineMonitoringRow)
        End Function
    End Class

    Public Class VendorSalesDataTable
        Inherits TypedTableBase(Of VendorSalesRow)

        Public Sub New()
            TableName = "VendorSales"
            Columns.Add("EligibleFoodSales", GetType(Decimal))
            Columns.Add("FoodStampSales", GetType(Decimal))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("ProofFSSalesCd", GetType(String))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("SalesBeginDt", GetType(Date))
            Columns.Add("SalesEndDt", GetType(Date))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorSalesRow(ByVal row As VendorSalesRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorSalesRow
            Return CType(Rows.Find(ID), VendorSalesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorSalesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorSalesRow)
        End Function
    End Class

    Public Class VendorStatusDataTable
        Inherits TypedTableBase(Of VendorStatusRow)

        Public Sub New()
            TableName = "VendorStatus"
            Columns.Add("AppealedIneligIn", GetType(Boolean))
            Columns.Add("AssessedForPartAccessIn", GetType(Boolean))
            Columns.Add("Comments", GetType(String))
            Columns.Add("DisqualificationEndDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OtherTerminationReason", GetType(String))
            Columns.Add("ParticipantAccessReasonCd", GetType(String))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("StatusChgReasonCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("VendorStatusCd", GetType(String))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorStatusRow(ByVal row As VendorStatusRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorStatusRow
            Return CType(Rows.Find(ID), VendorStatusRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorStatusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorStatusRow)
        End Function
    End Class

    Public Class VendorStatusAppealDataTable
        Inherits TypedTableBase(Of VendorStatusAppealRow)

        Public Sub New()
            TableName = "VendorStatusAppeal"
            Columns.Add("AppealDt", GetType(DateTime))
            Columns.Add("Comment", GetType(String))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OutcomeCd", GetType(String))
            Columns.Add("TypeCd", GetType(String))
            Columns.Add("VInv_ID", GetType(Guid))
            Columns.Add("VStat_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorStatusAppealRow(ByVal row As VendorStatusAppealRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorStatusAppealRow
            Return CType(Rows.Find(ID), VendorStatusAppealRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorStatusAppealRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorStatusAppealRow)
        End Function
    End Class

    Public Class VendorTerminationDataTable
        Inherits TypedTableBase(Of VendorTerminationRow)

        Public Sub New()
            TableName = "VendorTermination"
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("TermReasonCd", GetType(String))
            Columns.Add("VStat_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorTerminationRow(ByVal row As VendorTerminationRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorTerminationRow
            Return CType(Rows.Find(ID), VendorTerminationRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorTerminationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorTerminationRow)
        End Function
    End Class

    Public Class VendorTrainingDataTable
        Inherits TypedTableBase(Of VendorTrainingRow)

        Public Sub New()
            TableName = "VendorTraining"
            Columns.Add("AnnualIn", GetType(Boolean))
            Columns.Add("AttendNr", GetType(Short))
            Columns.Add("CompletedDt", GetType(Date))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("InteractiveIn", GetType(Boolean))
            Columns.Add("ModifyDt", GetType(DateTime))
            Columns.Add("ModifyStfpID", GetType(Guid))
            Columns.Add("OtherReason", GetType(String))
            Columns.Add("PlannedDt", GetType(Date))
            Columns.Add("RecordedDt", GetType(DateTime))
            Columns.Add("TicklerIn", GetType(Boolean))
            Columns.Add("TrainComment", GetType(String))
            Columns.Add("TrainReasonCd", GetType(String))
            Columns.Add("Vend_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorTrainingRow(ByVal row As VendorTrainingRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorTrainingRow
            Return CType(Rows.Find(ID), VendorTrainingRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorTrainingRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorTrainingRow)
        End Function
    End Class

    Public Class VendorViolationSummaryDataTable
        Inherits TypedTableBase(Of VendorViolationSummaryRow)

        Public Sub New()
            TableName = "VendorViolationSummary"
            Columns.Add("Origin", GetType(String))
            Columns.Add("VendID", GetType(Guid))
            Columns.Add("ViolationDate", GetType(Date))
            Columns.Add("ViolationPoint", GetType(Short))
            Columns.Add("ViolationType", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorViolationSummaryRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorViolationSummaryRow)
        End Function
    End Class

    Public Class VendorWholesalerDataTable
        Inherits TypedTableBase(Of VendorWholesalerRow)

        Public Sub New()
            TableName = "VendorWholesaler"
            Columns.Add("FormulaIn", GetType(Boolean))
            Columns.Add("ID", GetType(Guid))
            Columns.Add("InsertDt", GetType(DateTime))
            Columns.Add("InsertStfpID", GetType(Guid))
            Columns.Add("Vend_ID", GetType(Guid))
            Columns.Add("Wholesaler_ID", GetType(Guid))
            PrimaryKey = New DataColumn() {Columns("ID")}
        End Sub

        Public Sub AddVendorWholesalerRow(ByVal row As VendorWholesalerRow)
            Rows.Add(row)
        End Sub

        Public Function FindByID(ByVal ID As Guid) As VendorWholesalerRow
            Return CType(Rows.Find(ID), VendorWholesalerRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VendorWholesalerRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(VendorWholesalerRow)
        End Function
    End Class

    Public Class ARFRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ACHOR_ID As Guid
            Get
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

        Public Function GetARFD4Rows() As ARFD4Row()
            Return CType(GetChildRows("ARF_ARFD4"), ARFD4Row())
        End Function

        Public Function GetARFD5Rows() As ARFD5Row()
            Return CType(GetChildRows("ARF_ARFD5"), ARFD5Row())
        End Function
    End Class

    Public Class ARFD4Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARF_ID As Guid
            Get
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

        Public Function GetARFE2Rows() As ARFE2Row()
            Return CType(GetChildRows("ARFD4_ARFE2"), ARFE2Row())
        End Function
    End Class

    Public Class ARFD5Row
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

    Public Class ARFE2Row
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARFD4_ID As Guid
            Get
                Return CType(Me("ARFD4_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARFD4_ID") = value
            End Set
        End Property

        Public Property CategoryNr As Byte
            Get
                Return CType(Me("CategoryNr"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("CategoryNr") = value
            End Set
        End Property

        Public Property ClaimedAmt As Decimal
            Get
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

        Public Property DisplayFoodSubCategoryDescription As String
            Get
                Return CType(Me("DisplayFoodSubCategoryDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("DisplayFoodSubCategoryDescription") = value
            End Set
        End Property

        Public Function IsDisplayFoodSubCategoryDescriptionNull() As Boolean
            Return IsNull("DisplayFoodSubCategoryDescription")
        End Function

        Public Property DP_ID As Guid
            Get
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

    Public Class ApplicationMilestoneRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ActualDt As Date
            Get
                Return CType(Me("ActualDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ActualDt") = value
            End Set
        End Property

        Public Function IsActualDtNull() As Boolean
            Return IsNull("ActualDt")
        End Function

        Public Sub SetActualDtNull()
            Me("ActualDt") = Convert.DBNull
        End Sub

        Public Property DueDt As Date
            Get
                Return CType(Me("DueDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DueDt") = value
            End Set
        End Property

        Public Function IsDueDtNull() As Boolean
            Return IsNull("DueDt")
        End Function

        Public Sub SetDueDtNull()
            Me("DueDt") = Convert.DBNull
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

        Public Property MilestoneCd As String
            Get
                Return CType(Me("MilestoneCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MilestoneCd") = value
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

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Function IsTicklerInNull() As Boolean
            Return IsNull("TicklerIn")
        End Function

        Public Sub SetTicklerInNull()
            Me("TicklerIn") = Convert.DBNull
        End Sub

        Public Property VApp_ID As Guid
            Get
                Return CType(Me("VApp_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VApp_ID") = value
            End Set
        End Property
    End Class

    Public Class CivilMoneyPenaltyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property DueAmt As Decimal
            Get
                Return CType(Me("DueAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("DueAmt") = value
            End Set
        End Property

        Public Function IsDueAmtNull() As Boolean
            Return IsNull("DueAmt")
        End Function

        Public Sub SetDueAmtNull()
            Me("DueAmt") = Convert.DBNull
        End Sub

        Public Property DueDt As DateTime
            Get
                Return CType(Me("DueDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("DueDt") = value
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

        Public Property PaidAmt As Decimal
            Get
                Return CType(Me("PaidAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PaidAmt") = value
            End Set
        End Property

        Public Function IsPaidAmtNull() As Boolean
            Return IsNull("PaidAmt")
        End Function

        Public Sub SetPaidAmtNull()
            Me("PaidAmt") = Convert.DBNull
        End Sub

        Public Property PaidDt As DateTime
            Get
                Return CType(Me("PaidDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("PaidDt") = value
            End Set
        End Property

        Public Function IsPaidDtNull() As Boolean
            Return IsNull("PaidDt")
        End Function

        Public Sub SetPaidDtNull()
            Me("PaidDt") = Convert.DBNull
        End Sub

        Public Property VInv_ID As Guid
            Get
                Return CType(Me("VInv_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VInv_ID") = value
            End Set
        End Property
    End Class

    Public Class ComplianceBuyChecklistRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChecklistCd As String
            Get
                Return CType(Me("ChecklistCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ChecklistCd") = value
            End Set
        End Property

        Public Property ChecklistIn As Boolean
            Get
                Return CType(Me("ChecklistIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChecklistIn") = value
            End Set
        End Property

        Public Function IsChecklistInNull() As Boolean
            Return IsNull("ChecklistIn")
        End Function

        Public Sub SetChecklistInNull()
            Me("ChecklistIn") = Convert.DBNull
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

        Public Property VIAct_ID As Guid
            Get
                Return CType(Me("VIAct_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VIAct_ID") = value
            End Set
        End Property
    End Class

    Public Class EducationalBuyChecklistRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChecklistCd As String
            Get
                Return CType(Me("ChecklistCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ChecklistCd") = value
            End Set
        End Property

        Public Property ChecklistIn As Boolean
            Get
                Return CType(Me("ChecklistIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChecklistIn") = value
            End Set
        End Property

        Public Function IsChecklistInNull() As Boolean
            Return IsNull("ChecklistIn")
        End Function

        Public Sub SetChecklistInNull()
            Me("ChecklistIn") = Convert.DBNull
        End Sub

        Public Property EdBuy_ID As Guid
            Get
                Return CType(Me("EdBuy_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("EdBuy_ID") = value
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
    End Class

    Public Class EducationalBuyTransactionRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARFD4_ID As Guid
            Get
                Return CType(Me("ARFD4_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARFD4_ID") = value
            End Set
        End Property

        Public Function IsARFD4_IDNull() As Boolean
            Return IsNull("ARFD4_ID")
        End Function

        Public Sub SetARFD4_IDNull()
            Me("ARFD4_ID") = Convert.DBNull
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

        Public Property ClaimAmt As Decimal
            Get
                Return CType(Me("ClaimAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ClaimAmt") = value
            End Set
        End Property

        Public Function IsClaimAmtNull() As Boolean
            Return IsNull("ClaimAmt")
        End Function

        Public Sub SetClaimAmtNull()
            Me("ClaimAmt") = Convert.DBNull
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

        Public Property EdBuy_ID As Guid
            Get
                Return CType(Me("EdBuy_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("EdBuy_ID") = value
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

        Public Property ManualIn As Boolean
            Get
                Return CType(Me("ManualIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ManualIn") = value
            End Set
        End Property

        Public Function IsManualInNull() As Boolean
            Return IsNull("ManualIn")
        End Function

        Public Sub SetManualInNull()
            Me("ManualIn") = Convert.DBNull
        End Sub

        Public Property PaidAmt As Decimal
            Get
                Return CType(Me("PaidAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PaidAmt") = value
            End Set
        End Property

        Public Function IsPaidAmtNull() As Boolean
            Return IsNull("PaidAmt")
        End Function

        Public Sub SetPaidAmtNull()
            Me("PaidAmt") = Convert.DBNull
        End Sub

        Public Property TransactionAmt As Decimal
            Get
                Return CType(Me("TransactionAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TransactionAmt") = value
            End Set
        End Property

        Public Function IsTransactionAmtNull() As Boolean
            Return IsNull("TransactionAmt")
        End Function

        Public Sub SetTransactionAmtNull()
            Me("TransactionAmt") = Convert.DBNull
        End Sub

        Public Property TransactionNr As String
            Get
                Return CType(Me("TransactionNr"), String)
            End Get
            Set(ByVal value As String)
                Me("TransactionNr") = value
            End Set
        End Property
    End Class

    Public Class EventLogsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property EventDate As DateTime
            Get
                Return CType(Me("EventDate"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EventDate") = value
            End Set
        End Property

        Public Function IsEventDateNull() As Boolean
            Return IsNull("EventDate")
        End Function

        Public Property EventDescription As String
            Get
                Return CType(Me("EventDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("EventDescription") = value
            End Set
        End Property

        Public Function IsEventDescriptionNull() As Boolean
            Return IsNull("EventDescription")
        End Function

        Public Property EventType As String
            Get
                Return CType(Me("EventType"), String)
            End Get
            Set(ByVal value As String)
                Me("EventType") = value
            End Set
        End Property

        Public Function IsEventTypeNull() As Boolean
            Return IsNull("EventType")
        End Function

        Public Property Modifier As String
            Get
                Return CType(Me("Modifier"), String)
            End Get
            Set(ByVal value As String)
                Me("Modifier") = value
            End Set
        End Property

        Public Function IsModifierNull() As Boolean
            Return IsNull("Modifier")
        End Function

        Public Property VendId As Guid
            Get
                Return CType(Me("VendId"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VendId") = value
            End Set
        End Property

        Public Function IsVendIdNull() As Boolean
            Return IsNull("VendId")
        End Function
    End Class

    Public Class FoodWaiverRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property BeginDt As DateTime
            Get
                Return CType(Me("BeginDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("BeginDt") = value
            End Set
        End Property

        Public Property Comment As String
            Get
                Return CType(Me("Comment"), String)
            End Get
            Set(ByVal value As String)
                Me("Comment") = value
            End Set
        End Property

        Public Property EndDt As DateTime
            Get
                Return CType(Me("EndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EndDt") = value
            End Set
        End Property

        Public Function IsEndDtNull() As Boolean
            Return IsNull("EndDt")
        End Function

        Public Sub SetEndDtNull()
            Me("EndDt") = Convert.DBNull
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
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property WaiverType As String
            Get
                Return CType(Me("WaiverType"), String)
            End Get
            Set(ByVal value As String)
                Me("WaiverType") = value
            End Set
        End Property
    End Class

    Public Class LimitingCriteriaChecklistRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChecklistCd As String
            Get
                Return CType(Me("ChecklistCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ChecklistCd") = value
            End Set
        End Property

        Public Property ChecklistIn As Boolean
            Get
                Return CType(Me("ChecklistIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChecklistIn") = value
            End Set
        End Property

        Public Function IsChecklistInNull() As Boolean
            Return IsNull("ChecklistIn")
        End Function

        Public Sub SetChecklistInNull()
            Me("ChecklistIn") = Convert.DBNull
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

        Public Property VApp_ID As Guid
            Get
                Return CType(Me("VApp_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VApp_ID") = value
            End Set
        End Property
    End Class

    Public Class RoutineMonitoringActionRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ActionCd As String
            Get
                Return CType(Me("ActionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ActionCd") = value
            End Set
        End Property

        Public Property ActualEndDt As DateTime
            Get
                Return CType(Me("ActualEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ActualEndDt") = value
            End Set
        End Property

        Public Function IsActualEndDtNull() As Boolean
            Return IsNull("ActualEndDt")
        End Function

        Public Sub SetActualEndDtNull()
            Me("ActualEndDt") = Convert.DBNull
        End Sub

        Public Property ExpectedEndDt As DateTime
            Get
                Return CType(Me("ExpectedEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ExpectedEndDt") = value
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

        Public Property RefFSDt As DateTime
            Get
                Return CType(Me("RefFSDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RefFSDt") = value
            End Set
        End Property

        Public Function IsRefFSDtNull() As Boolean
            Return IsNull("RefFSDt")
        End Function

        Public Sub SetRefFSDtNull()
            Me("RefFSDt") = Convert.DBNull
        End Sub

        Public Property SASanctionsIn As Boolean
            Get
                Return CType(Me("SASanctionsIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SASanctionsIn") = value
            End Set
        End Property

        Public Function IsSASanctionsInNull() As Boolean
            Return IsNull("SASanctionsIn")
        End Function

        Public Sub SetSASanctionsInNull()
            Me("SASanctionsIn") = Convert.DBNull
        End Sub

        Public Property StartDt As DateTime
            Get
                Return CType(Me("StartDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("StartDt") = value
            End Set
        End Property

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Function IsTicklerInNull() As Boolean
            Return IsNull("TicklerIn")
        End Function

        Public Sub SetTicklerInNull()
            Me("TicklerIn") = Convert.DBNull
        End Sub

        Public Property VRM_ID As Guid
            Get
                Return CType(Me("VRM_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VRM_ID") = value
            End Set
        End Property
    End Class

    Public Class RoutineMonitoringBuyTransactionRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARFD4_ID As Guid
            Get
                Return CType(Me("ARFD4_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARFD4_ID") = value
            End Set
        End Property

        Public Function IsARFD4_IDNull() As Boolean
            Return IsNull("ARFD4_ID")
        End Function

        Public Sub SetARFD4_IDNull()
            Me("ARFD4_ID") = Convert.DBNull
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

        Public Property ClaimAmt As Decimal
            Get
                Return CType(Me("ClaimAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ClaimAmt") = value
            End Set
        End Property

        Public Function IsClaimAmtNull() As Boolean
            Return IsNull("ClaimAmt")
        End Function

        Public Sub SetClaimAmtNull()
            Me("ClaimAmt") = Convert.DBNull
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

        Public Property ManualIn As Boolean
            Get
                Return CType(Me("ManualIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ManualIn") = value
            End Set
        End Property

        Public Function IsManualInNull() As Boolean
            Return IsNull("ManualIn")
        End Function

        Public Sub SetManualInNull()
            Me("ManualIn") = Convert.DBNull
        End Sub

        Public Property PaidAmt As Decimal
            Get
                Return CType(Me("PaidAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("PaidAmt") = value
            End Set
        End Property

        Public Function IsPaidAmtNull() As Boolean
            Return IsNull("PaidAmt")
        End Function

        Public Sub SetPaidAmtNull()
            Me("PaidAmt") = Convert.DBNull
        End Sub

        Public Property TransactionAmt As Decimal
            Get
                Return CType(Me("TransactionAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("TransactionAmt") = value
            End Set
        End Property

        Public Function IsTransactionAmtNull() As Boolean
            Return IsNull("TransactionAmt")
        End Function

        Public Sub SetTransactionAmtNull()
            Me("TransactionAmt") = Convert.DBNull
        End Sub

        Public Property TransactionNr As String
            Get
                Return CType(Me("TransactionNr"), String)
            End Get
            Set(ByVal value As String)
                Me("TransactionNr") = value
            End Set
        End Property

        Public Function IsTransactionNrNull() As Boolean
            Return IsNull("TransactionNr")
        End Function

        Public Sub SetTransactionNrNull()
            Me("TransactionNr") = Convert.DBNull
        End Sub

        Public Property VRM_ID As Guid
            Get
                Return CType(Me("VRM_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VRM_ID") = value
            End Set
        End Property
    End Class

    Public Class RoutineMonitoringChecklistRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChecklistCd As String
            Get
                Return CType(Me("ChecklistCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ChecklistCd") = value
            End Set
        End Property

        Public Property ChecklistIn As Boolean
            Get
                Return CType(Me("ChecklistIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChecklistIn") = value
            End Set
        End Property

        Public Function IsChecklistInNull() As Boolean
            Return IsNull("ChecklistIn")
        End Function

        Public Sub SetChecklistInNull()
            Me("ChecklistIn") = Convert.DBNull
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

        Public Property VRM_ID As Guid
            Get
                Return CType(Me("VRM_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VRM_ID") = value
            End Set
        End Property
    End Class

    Public Class RoutineMonitoringViolationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Details As String
            Get
                Return CType(Me("Details"), String)
            End Get
            Set(ByVal value As String)
                Me("Details") = value
            End Set
        End Property

        Public Function IsDetailsNull() As Boolean
            Return IsNull("Details")
        End Function

        Public Sub SetDetailsNull()
            Me("Details") = Convert.DBNull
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

        Public Property PtsEndDt As Date
            Get
                Return CType(Me("PtsEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("PtsEndDt") = value
            End Set
        End Property

        Public Function IsPtsEndDtNull() As Boolean
            Return IsNull("PtsEndDt")
        End Function

        Public Sub SetPtsEndDtNull()
            Me("PtsEndDt") = Convert.DBNull
        End Sub

        Public Property SanctionPts As Short
            Get
                Return CType(Me("SanctionPts"), Short)
            End Get
            Set(ByVal value As Short)
                Me("SanctionPts") = value
            End Set
        End Property

        Public Property ViolationDt As Date
            Get
                Return CType(Me("ViolationDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ViolationDt") = value
            End Set
        End Property

        Public Property VRM_ID As Guid
            Get
                Return CType(Me("VRM_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VRM_ID") = value
            End Set
        End Property

        Public Property VVio_ID As Guid
            Get
                Return CType(Me("VVio_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VVio_ID") = value
            End Set
        End Property
    End Class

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
                Return CType(Me("ScannedDtTm"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("ScannedDtTm") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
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

    Public Class SelectionCriteriaChecklistRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChecklistCd As String
            Get
                Return CType(Me("ChecklistCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ChecklistCd") = value
            End Set
        End Property

        Public Property ChecklistIn As Boolean
            Get
                Return CType(Me("ChecklistIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChecklistIn") = value
            End Set
        End Property

        Public Function IsChecklistInNull() As Boolean
            Return IsNull("ChecklistIn")
        End Function

        Public Sub SetChecklistInNull()
            Me("ChecklistIn") = Convert.DBNull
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

        Public Property VApp_ID As Guid
            Get
                Return CType(Me("VApp_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VApp_ID") = value
            End Set
        End Property
    End Class

    Public Class VTrainingContentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ContentCd As String
            Get
                Return CType(Me("ContentCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ContentCd") = value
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

        Public Property VT_ID As Guid
            Get
                Return CType(Me("VT_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VT_ID") = value
            End Set
        End Property
    End Class

    Public Class VTrainingMethodRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property DeliveryMethodCd As String
            Get
                Return CType(Me("DeliveryMethodCd"), String)
            End Get
            Set(ByVal value As String)
                Me("DeliveryMethodCd") = value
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

        Public Property VT_ID As Guid
            Get
                Return CType(Me("VT_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VT_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorRow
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

        Public Property FNSWICID As String
            Get
                Return CType(Me("FNSWICID"), String)
            End Get
            Set(ByVal value As String)
                Me("FNSWICID") = value
            End Set
        End Property

        Public Function IsFNSWICIDNull() As Boolean
            Return IsNull("FNSWICID")
        End Function

        Public Sub SetFNSWICIDNull()
            Me("FNSWICID") = Convert.DBNull
        End Sub

        Public Property GeneralStoreAreaCd As String
            Get
                Return CType(Me("GeneralStoreAreaCd"), String)
            End Get
            Set(ByVal value As String)
                Me("GeneralStoreAreaCd") = value
            End Set
        End Property

        Public Function IsGeneralStoreAreaCdNull() As Boolean
            Return IsNull("GeneralStoreAreaCd")
        End Function

        Public Sub SetGeneralStoreAreaCdNull()
            Me("GeneralStoreAreaCd") = Convert.DBNull
        End Sub

        Public Property GeneralStorePhoneNr As String
            Get
                Return CType(Me("GeneralStorePhoneNr"), String)
            End Get
            Set(ByVal value As String)
                Me("GeneralStorePhoneNr") = value
            End Set
        End Property

        Public Function IsGeneralStorePhoneNrNull() As Boolean
            Return IsNull("GeneralStorePhoneNr")
        End Function

        Public Sub SetGeneralStorePhoneNrNull()
            Me("GeneralStorePhoneNr") = Convert.DBNull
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

        Public Property LA_ID As Guid
            Get
                Return CType(Me("LA_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("LA_ID") = value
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

        Public Property RemoteIssuerIn As Boolean
            Get
                Return CType(Me("RemoteIssuerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RemoteIssuerIn") = value
            End Set
        End Property

        Public Function IsRemoteIssuerInNull() As Boolean
            Return IsNull("RemoteIssuerIn")
        End Function

        Public Sub SetRemoteIssuerInNull()
            Me("RemoteIssuerIn") = Convert.DBNull
        End Sub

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

        Public Property StoreName As String
            Get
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

        Public Function GetARFRows() As ARFRow()
            Return CType(GetChildRows("Vendor_ARF"), ARFRow())
        End Function

        Public Function GetEventLogsRows() As EventLogsRow()
            Return CType(GetChildRows("Vendor_EventLogs"), EventLogsRow())
        End Function

        Public Function GetFoodWaiverRows() As FoodWaiverRow()
            Return CType(GetChildRows("Vendor_FoodWaiver"), FoodWaiverRow())
        End Function

        Public Function GetScannedDocumentRows() As ScannedDocumentRow()
            Return CType(GetChildRows("Vendor_ScannedDocument"), ScannedDocumentRow())
        End Function

        Public Function GetVendor798IncomeTrackingRows() As Vendor798IncomeTrackingRow()
            Return CType(GetChildRows("Vendor_Vendor798IncomeTracking"), Vendor798IncomeTrackingRow())
        End Function

        Public Function GetVendorAddressRows() As VendorAddressRow()
            Return CType(GetChildRows("Vendor_VendorAddress"), VendorAddressRow())
        End Function

        Public Function GetVendorApplicationRows() As VendorApplicationRow()
            Return CType(GetChildRows("Vendor_VendorApplication"), VendorApplicationRow())
        End Function

        Public Function GetVendorContactRows() As VendorContactRow()
            Return CType(GetChildRows("Vendor_VendorContact"), VendorContactRow())
        End Function

        Public Function GetVendorEducationalBuyRows() As VendorEducationalBuyRow()
            Return CType(GetChildRows("Vendor_VendorEducationalBuy"), VendorEducationalBuyRow())
        End Function

        Public Function GetVendorEventLogRows() As VendorEventLogRow()
            Return CType(GetChildRows("Vendor_VendorEventLog"), VendorEventLogRow())
        End Function

        Public Function GetVendorFeedbackRows() As VendorFeedbackRow()
            Return CType(GetChildRows("Vendor_VendorFeedback"), VendorFeedbackRow())
        End Function

        Public Function GetVendorInvestigationRows() As VendorInvestigationRow()
            Return CType(GetChildRows("Vendor_VendorInvestigation"), VendorInvestigationRow())
        End Function

        Public Function GetVendorMonthlySalesRows() As VendorMonthlySalesRow()
            Return CType(GetChildRows("Vendor_VendorMonthlySales"), VendorMonthlySalesRow())
        End Function

        Public Function GetVendorOperationsRows() As VendorOperationsRow()
            Return CType(GetChildRows("Vendor_VendorOperations"), VendorOperationsRow())
        End Function

        Public Function GetVendorPGFactorsRows() As VendorPGFactorsRow()
            Return CType(GetChildRows("Vendor_VendorPGFactors"), VendorPGFactorsRow())
        End Function

        Public Function GetVendorRiskRows() As VendorRiskRow()
            Return CType(GetChildRows("Vendor_VendorRisk"), VendorRiskRow())
        End Function

        Public Function GetVendorRoutineMonitoringRows() As VendorRoutineMonitoringRow()
            Return CType(GetChildRows("Vendor_VendorRoutineMonitoring"), VendorRoutineMonitoringRow())
        End Function

        Public Function GetVendorSalesRows() As VendorSalesRow()
            Return CType(GetChildRows("Vendor_VendorSales"), VendorSalesRow())
        End Function

        Public Function GetVendorStatusRows() As VendorStatusRow()
            Return CType(GetChildRows("Vendor_VendorStatus"), VendorStatusRow())
        End Function

        Public Function GetVendorTrainingRows() As VendorTrainingRow()
            Return CType(GetChildRows("Vendor_VendorTraining"), VendorTrainingRow())
        End Function

        Public Function GetVendorViolationSummaryRows() As VendorViolationSummaryRow()
            Return CType(GetChildRows("Vendor_VendorViolationSummary"), VendorViolationSummaryRow())
        End Function

        Public Function GetVendorWholesalerRows() As VendorWholesalerRow()
            Return CType(GetChildRows("Vendor_VendorWholesaler"), VendorWholesalerRow())
        End Function
    End Class

    Public Class Vendor798IncomeTrackingRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Amount As Decimal
            Get
                Return CType(Me("Amount"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Amount") = value
            End Set
        End Property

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

        Public Property LineCd As String
            Get
                Return CType(Me("LineCd"), String)
            End Get
            Set(ByVal value As String)
                Me("LineCd") = value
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

        Public Property ReceivedAmt As Decimal
            Get
                Return CType(Me("ReceivedAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ReceivedAmt") = value
            End Set
        End Property

        Public Function IsReceivedAmtNull() As Boolean
            Return IsNull("ReceivedAmt")
        End Function

        Public Sub SetReceivedAmtNull()
            Me("ReceivedAmt") = Convert.DBNull
        End Sub

        Public Property ReceivedDt As Date
            Get
                Return CType(Me("ReceivedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ReceivedDt") = value
            End Set
        End Property

        Public Function IsReceivedDtNull() As Boolean
            Return IsNull("ReceivedDt")
        End Function

        Public Sub SetReceivedDtNull()
            Me("ReceivedDt") = Convert.DBNull
        End Sub

        Public Property TransactionDt As Date
            Get
                Return CType(Me("TransactionDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("TransactionDt") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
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

    Public Class VendorAddressRow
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

    Public Class VendorApplicationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AuthorizationDt As Date
            Get
                Return CType(Me("AuthorizationDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("AuthorizationDt") = value
            End Set
        End Property

        Public Function IsAuthorizationDtNull() As Boolean
            Return IsNull("AuthorizationDt")
        End Function

        Public Sub SetAuthorizationDtNull()
            Me("AuthorizationDt") = Convert.DBNull
        End Sub

        Public Property ContractEndDt As Date
            Get
                Return CType(Me("ContractEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ContractEndDt") = value
            End Set
        End Property

        Public Function IsContractEndDtNull() As Boolean
            Return IsNull("ContractEndDt")
        End Function

        Public Sub SetContractEndDtNull()
            Me("ContractEndDt") = Convert.DBNull
        End Sub

        Public Property ContractStartDt As Date
            Get
                Return CType(Me("ContractStartDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ContractStartDt") = value
            End Set
        End Property

        Public Function IsContractStartDtNull() As Boolean
            Return IsNull("ContractStartDt")
        End Function

        Public Sub SetContractStartDtNull()
            Me("ContractStartDt") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property IneligibleDt As Date
            Get
                Return CType(Me("IneligibleDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("IneligibleDt") = value
            End Set
        End Property

        Public Function IsIneligibleDtNull() As Boolean
            Return IsNull("IneligibleDt")
        End Function

        Public Sub SetIneligibleDtNull()
            Me("IneligibleDt") = Convert.DBNull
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

        Public Property LimitingComment As String
            Get
                Return CType(Me("LimitingComment"), String)
            End Get
            Set(ByVal value As String)
                Me("LimitingComment") = value
            End Set
        End Property

        Public Function IsLimitingCommentNull() As Boolean
            Return IsNull("LimitingComment")
        End Function

        Public Sub SetLimitingCommentNull()
            Me("LimitingComment") = Convert.DBNull
        End Sub

        Public Property LimitingExceptionCd As String
            Get
                Return CType(Me("LimitingExceptionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("LimitingExceptionCd") = value
            End Set
        End Property

        Public Function IsLimitingExceptionCdNull() As Boolean
            Return IsNull("LimitingExceptionCd")
        End Function

        Public Sub SetLimitingExceptionCdNull()
            Me("LimitingExceptionCd") = Convert.DBNull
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

        Public Property PriceSurveyDt As Date
            Get
                Return CType(Me("PriceSurveyDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("PriceSurveyDt") = value
            End Set
        End Property

        Public Function IsPriceSurveyDtNull() As Boolean
            Return IsNull("PriceSurveyDt")
        End Function

        Public Sub SetPriceSurveyDtNull()
            Me("PriceSurveyDt") = Convert.DBNull
        End Sub

        Public Property RecordedDt As Date
            Get
                Return CType(Me("RecordedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property SelectionComment As String
            Get
                Return CType(Me("SelectionComment"), String)
            End Get
            Set(ByVal value As String)
                Me("SelectionComment") = value
            End Set
        End Property

        Public Function IsSelectionCommentNull() As Boolean
            Return IsNull("SelectionComment")
        End Function

        Public Sub SetSelectionCommentNull()
            Me("SelectionComment") = Convert.DBNull
        End Sub

        Public Property SelectionExceptionCd As String
            Get
                Return CType(Me("SelectionExceptionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("SelectionExceptionCd") = value
            End Set
        End Property

        Public Function IsSelectionExceptionCdNull() As Boolean
            Return IsNull("SelectionExceptionCd")
        End Function

        Public Sub SetSelectionExceptionCdNull()
            Me("SelectionExceptionCd") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function GetApplicationMilestoneRows() As ApplicationMilestoneRow()
            Return CType(GetChildRows("VendorApplication_ApplicationMilestone"), ApplicationMilestoneRow())
        End Function

        Public Function GetLimitingCriteriaChecklistRows() As LimitingCriteriaChecklistRow()
            Return CType(GetChildRows("VendorApplication_LimitingCriteriaChecklist"), LimitingCriteriaChecklistRow())
        End Function

        Public Function GetSelectionCriteriaChecklistRows() As SelectionCriteriaChecklistRow()
            Return CType(GetChildRows("VendorApplication_SelectionCriteriaChecklist"), SelectionCriteriaChecklistRow())
        End Function

        Public Function GetVendorIneligibleReasonRows() As VendorIneligibleReasonRow()
            Return CType(GetChildRows("VendorApplication_VendorIneligibleReason"), VendorIneligibleReasonRow())
        End Function
    End Class

    Public Class VendorContactRow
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
                Return CType(Me("FirstName"), String)
            End Get
            Set(ByVal value As String)
                Me("FirstName") = value
            End Set
        End Property

        Public Function IsFirstNameNull() As Boolean
            Return IsNull("FirstName")
        End Function

        Public Sub SetFirstNameNull()
            Me("FirstName") = Convert.DBNull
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

        Public Property LastName As String
            Get
                Return CType(Me("LastName"), String)
            End Get
            Set(ByVal value As String)
                Me("LastName") = value
            End Set
        End Property

        Public Function IsLastNameNull() As Boolean
            Return IsNull("LastName")
        End Function

        Public Sub SetLastNameNull()
            Me("LastName") = Convert.DBNull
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

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorEducationalBuyRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Comments As String
            Get
                Return CType(Me("Comments"), String)
            End Get
            Set(ByVal value As String)
                Me("Comments") = value
            End Set
        End Property

        Public Function IsCommentsNull() As Boolean
            Return IsNull("Comments")
        End Function

        Public Sub SetCommentsNull()
            Me("Comments") = Convert.DBNull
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
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function GetEducationalBuyChecklistRows() As EducationalBuyChecklistRow()
            Return CType(GetChildRows("VendorEducationalBuy_EducationalBuyChecklist"), EducationalBuyChecklistRow())
        End Function

        Public Function GetEducationalBuyTransactionRows() As EducationalBuyTransactionRow()
            Return CType(GetChildRows("VendorEducationalBuy_EducationalBuyTransaction"), EducationalBuyTransactionRow())
        End Function
    End Class

    Public Class VendorEventLogRow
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

        Public Property EffectiveDt As DateTime
            Get
                Return CType(Me("EffectiveDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EffectiveDt") = value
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

        Public Property MethodOfContactCd As String
            Get
                Return CType(Me("MethodOfContactCd"), String)
            End Get
            Set(ByVal value As String)
                Me("MethodOfContactCd") = value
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

        Public Property SubjectCd As String
            Get
                Return CType(Me("SubjectCd"), String)
            End Get
            Set(ByVal value As String)
                Me("SubjectCd") = value
            End Set
        End Property

        Public Function IsSubjectCdNull() As Boolean
            Return IsNull("SubjectCd")
        End Function

        Public Sub SetSubjectCdNull()
            Me("SubjectCd") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorFeedbackRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ClosedDt As DateTime
            Get
                Return CType(Me("ClosedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ClosedDt") = value
            End Set
        End Property

        Public Function IsClosedDtNull() As Boolean
            Return IsNull("ClosedDt")
        End Function

        Public Sub SetClosedDtNull()
            Me("ClosedDt") = Convert.DBNull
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

        Public Property ComplaintSourceCd As String
            Get
                Return CType(Me("ComplaintSourceCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ComplaintSourceCd") = value
            End Set
        End Property

        Public Function IsComplaintSourceCdNull() As Boolean
            Return IsNull("ComplaintSourceCd")
        End Function

        Public Sub SetComplaintSourceCdNull()
            Me("ComplaintSourceCd") = Convert.DBNull
        End Sub

        Public Property ComplaintTypeCd As String
            Get
                Return CType(Me("ComplaintTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ComplaintTypeCd") = value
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

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function GetVendorFeedbackActionRows() As VendorFeedbackActionRow()
            Return CType(GetChildRows("VendorFeedback_VendorFeedbackAction"), VendorFeedbackActionRow())
        End Function

        Public Function GetVendorFeedbackViolationRows() As VendorFeedbackViolationRow()
            Return CType(GetChildRows("VendorFeedback_VendorFeedbackViolation"), VendorFeedbackViolationRow())
        End Function
    End Class

    Public Class VendorFeedbackActionRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ActionCd As String
            Get
                Return CType(Me("ActionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ActionCd") = value
            End Set
        End Property

        Public Property ActualEndDt As DateTime
            Get
                Return CType(Me("ActualEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ActualEndDt") = value
            End Set
        End Property

        Public Function IsActualEndDtNull() As Boolean
            Return IsNull("ActualEndDt")
        End Function

        Public Sub SetActualEndDtNull()
            Me("ActualEndDt") = Convert.DBNull
        End Sub

        Public Property ExpectedEndDt As DateTime
            Get
                Return CType(Me("ExpectedEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ExpectedEndDt") = value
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

        Public Property RefFSDt As DateTime
            Get
                Return CType(Me("RefFSDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RefFSDt") = value
            End Set
        End Property

        Public Function IsRefFSDtNull() As Boolean
            Return IsNull("RefFSDt")
        End Function

        Public Sub SetRefFSDtNull()
            Me("RefFSDt") = Convert.DBNull
        End Sub

        Public Property SASanctionsIn As Boolean
            Get
                Return CType(Me("SASanctionsIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SASanctionsIn") = value
            End Set
        End Property

        Public Function IsSASanctionsInNull() As Boolean
            Return IsNull("SASanctionsIn")
        End Function

        Public Sub SetSASanctionsInNull()
            Me("SASanctionsIn") = Convert.DBNull
        End Sub

        Public Property StartDt As DateTime
            Get
                Return CType(Me("StartDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("StartDt") = value
            End Set
        End Property

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Property VFeed_ID As Guid
            Get
                Return CType(Me("VFeed_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VFeed_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorFeedbackViolationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Details As String
            Get
                Return CType(Me("Details"), String)
            End Get
            Set(ByVal value As String)
                Me("Details") = value
            End Set
        End Property

        Public Function IsDetailsNull() As Boolean
            Return IsNull("Details")
        End Function

        Public Sub SetDetailsNull()
            Me("Details") = Convert.DBNull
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

        Public Property PtsEndDt As DateTime
            Get
                Return CType(Me("PtsEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("PtsEndDt") = value
            End Set
        End Property

        Public Function IsPtsEndDtNull() As Boolean
            Return IsNull("PtsEndDt")
        End Function

        Public Sub SetPtsEndDtNull()
            Me("PtsEndDt") = Convert.DBNull
        End Sub

        Public Property SanctionPts As Short
            Get
                Return CType(Me("SanctionPts"), Short)
            End Get
            Set(ByVal value As Short)
                Me("SanctionPts") = value
            End Set
        End Property

        Public Property VFeed_ID As Guid
            Get
                Return CType(Me("VFeed_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VFeed_ID") = value
            End Set
        End Property

        Public Property ViolationDt As DateTime
            Get
                Return CType(Me("ViolationDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ViolationDt") = value
            End Set
        End Property

        Public Property VVio_ID As Guid
            Get
                Return CType(Me("VVio_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VVio_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorIneligibleReasonRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ChecklistIn As Boolean
            Get
                Return CType(Me("ChecklistIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ChecklistIn") = value
            End Set
        End Property

        Public Function IsChecklistInNull() As Boolean
            Return IsNull("ChecklistIn")
        End Function

        Public Sub SetChecklistInNull()
            Me("ChecklistIn") = Convert.DBNull
        End Sub

        Public Property ID As Guid
            Get
                Return CType(Me("ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ID") = value
            End Set
        End Property

        Public Property IneligibleReasonCd As String
            Get
                Return CType(Me("IneligibleReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("IneligibleReasonCd") = value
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

        Public Property VApp_ID As Guid
            Get
                Return CType(Me("VApp_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VApp_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorInvActViolationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Details As String
            Get
                Return CType(Me("Details"), String)
            End Get
            Set(ByVal value As String)
                Me("Details") = value
            End Set
        End Property

        Public Function IsDetailsNull() As Boolean
            Return IsNull("Details")
        End Function

        Public Sub SetDetailsNull()
            Me("Details") = Convert.DBNull
        End Sub

        Public Property DocumentedNonNotificationIn As Boolean
            Get
                Return CType(Me("DocumentedNonNotificationIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DocumentedNonNotificationIn") = value
            End Set
        End Property

        Public Function IsDocumentedNonNotificationInNull() As Boolean
            Return IsNull("DocumentedNonNotificationIn")
        End Function

        Public Sub SetDocumentedNonNotificationInNull()
            Me("DocumentedNonNotificationIn") = Convert.DBNull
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

        Public Property NotificationSentIn As Boolean
            Get
                Return CType(Me("NotificationSentIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("NotificationSentIn") = value
            End Set
        End Property

        Public Function IsNotificationSentInNull() As Boolean
            Return IsNull("NotificationSentIn")
        End Function

        Public Sub SetNotificationSentInNull()
            Me("NotificationSentIn") = Convert.DBNull
        End Sub

        Public Property PatternEstablishedIn As Boolean
            Get
                Return CType(Me("PatternEstablishedIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PatternEstablishedIn") = value
            End Set
        End Property

        Public Function IsPatternEstablishedInNull() As Boolean
            Return IsNull("PatternEstablishedIn")
        End Function

        Public Sub SetPatternEstablishedInNull()
            Me("PatternEstablishedIn") = Convert.DBNull
        End Sub

        Public Property PtsEndDt As DateTime
            Get
                Return CType(Me("PtsEndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("PtsEndDt") = value
            End Set
        End Property

        Public Function IsPtsEndDtNull() As Boolean
            Return IsNull("PtsEndDt")
        End Function

        Public Sub SetPtsEndDtNull()
            Me("PtsEndDt") = Convert.DBNull
        End Sub

        Public Property SanctionPts As Short
            Get
                Return CType(Me("SanctionPts"), Short)
            End Get
            Set(ByVal value As Short)
                Me("SanctionPts") = value
            End Set
        End Property

        Public Property VIAct_ID As Guid
            Get
                Return CType(Me("VIAct_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VIAct_ID") = value
            End Set
        End Property

        Public Property ViolationDt As DateTime
            Get
                Return CType(Me("ViolationDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("ViolationDt") = value
            End Set
        End Property

        Public Property VVio_ID As Guid
            Get
                Return CType(Me("VVio_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VVio_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorInvestActionRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ActionCd As String
            Get
                Return CType(Me("ActionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ActionCd") = value
            End Set
        End Property

        Public Property ActualEndDt As Date
            Get
                Return CType(Me("ActualEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ActualEndDt") = value
            End Set
        End Property

        Public Function IsActualEndDtNull() As Boolean
            Return IsNull("ActualEndDt")
        End Function

        Public Sub SetActualEndDtNull()
            Me("ActualEndDt") = Convert.DBNull
        End Sub

        Public Property ExpectedEndDt As Date
            Get
                Return CType(Me("ExpectedEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ExpectedEndDt") = value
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

        Public Property RefFSDt As Date
            Get
                Return CType(Me("RefFSDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RefFSDt") = value
            End Set
        End Property

        Public Function IsRefFSDtNull() As Boolean
            Return IsNull("RefFSDt")
        End Function

        Public Sub SetRefFSDtNull()
            Me("RefFSDt") = Convert.DBNull
        End Sub

        Public Property SASanctionsIn As Boolean
            Get
                Return CType(Me("SASanctionsIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SASanctionsIn") = value
            End Set
        End Property

        Public Function IsSASanctionsInNull() As Boolean
            Return IsNull("SASanctionsIn")
        End Function

        Public Sub SetSASanctionsInNull()
            Me("SASanctionsIn") = Convert.DBNull
        End Sub

        Public Property StartDt As Date
            Get
                Return CType(Me("StartDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("StartDt") = value
            End Set
        End Property

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Property VIAct_ID As Guid
            Get
                Return CType(Me("VIAct_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VIAct_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorInvestActivityRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ActivityTypeCd As String
            Get
                Return CType(Me("ActivityTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ActivityTypeCd") = value
            End Set
        End Property

        Public Function IsActivityTypeCdNull() As Boolean
            Return IsNull("ActivityTypeCd")
        End Function

        Public Sub SetActivityTypeCdNull()
            Me("ActivityTypeCd") = Convert.DBNull
        End Sub

        Public Property AuditEndDt As Date
            Get
                Return CType(Me("AuditEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("AuditEndDt") = value
            End Set
        End Property

        Public Function IsAuditEndDtNull() As Boolean
            Return IsNull("AuditEndDt")
        End Function

        Public Sub SetAuditEndDtNull()
            Me("AuditEndDt") = Convert.DBNull
        End Sub

        Public Property AuditStartDt As Date
            Get
                Return CType(Me("AuditStartDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("AuditStartDt") = value
            End Set
        End Property

        Public Function IsAuditStartDtNull() As Boolean
            Return IsNull("AuditStartDt")
        End Function

        Public Sub SetAuditStartDtNull()
            Me("AuditStartDt") = Convert.DBNull
        End Sub

        Public Property BuyDt As Date
            Get
                Return CType(Me("BuyDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("BuyDt") = value
            End Set
        End Property

        Public Function IsBuyDtNull() As Boolean
            Return IsNull("BuyDt")
        End Function

        Public Sub SetBuyDtNull()
            Me("BuyDt") = Convert.DBNull
        End Sub

        Public Property Comments As String
            Get
                Return CType(Me("Comments"), String)
            End Get
            Set(ByVal value As String)
                Me("Comments") = value
            End Set
        End Property

        Public Function IsCommentsNull() As Boolean
            Return IsNull("Comments")
        End Function

        Public Sub SetCommentsNull()
            Me("Comments") = Convert.DBNull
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

        Public Property OutcomeCd As String
            Get
                Return CType(Me("OutcomeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OutcomeCd") = value
            End Set
        End Property

        Public Function IsOutcomeCdNull() As Boolean
            Return IsNull("OutcomeCd")
        End Function

        Public Sub SetOutcomeCdNull()
            Me("OutcomeCd") = Convert.DBNull
        End Sub

        Public Property VInv_ID As Guid
            Get
                Return CType(Me("VInv_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VInv_ID") = value
            End Set
        End Property

        Public Function GetComplianceBuyChecklistRows() As ComplianceBuyChecklistRow()
            Return CType(GetChildRows("VendorInvestActivity_ComplianceBuyChecklist"), ComplianceBuyChecklistRow())
        End Function

        Public Function GetVendorInvActViolationRows() As VendorInvActViolationRow()
            Return CType(GetChildRows("VendorInvestActivity_VendorInvActViolation"), VendorInvActViolationRow())
        End Function

        Public Function GetVendorInvestActionRows() As VendorInvestActionRow()
            Return CType(GetChildRows("VendorInvestActivity_VendorInvestAction"), VendorInvestActionRow())
        End Function

        Public Function GetVendorInvestFIRows() As VendorInvestFIRow()
            Return CType(GetChildRows("VendorInvestActivity_VendorInvestFI"), VendorInvestFIRow())
        End Function

        Public Function GetVendorInvestFoodRows() As VendorInvestFoodRow()
            Return CType(GetChildRows("VendorInvestActivity_VendorInvestFood"), VendorInvestFoodRow())
        End Function
    End Class

    Public Class VendorInvestAppealRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AppealDt As Date
            Get
                Return CType(Me("AppealDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("AppealDt") = value
            End Set
        End Property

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

        Public Property OutcomeCd As String
            Get
                Return CType(Me("OutcomeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OutcomeCd") = value
            End Set
        End Property

        Public Function IsOutcomeCdNull() As Boolean
            Return IsNull("OutcomeCd")
        End Function

        Public Sub SetOutcomeCdNull()
            Me("OutcomeCd") = Convert.DBNull
        End Sub

        Public Property TypeCd As String
            Get
                Return CType(Me("TypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TypeCd") = value
            End Set
        End Property

        Public Property VInv_ID As Guid
            Get
                Return CType(Me("VInv_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VInv_ID") = value
            End Set
        End Property

        Public Function IsVInv_IDNull() As Boolean
            Return IsNull("VInv_ID")
        End Function

        Public Sub SetVInv_IDNull()
            Me("VInv_ID") = Convert.DBNull
        End Sub

        Public Property VStat_ID As Guid
            Get
                Return CType(Me("VStat_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VStat_ID") = value
            End Set
        End Property

        Public Function IsVStat_IDNull() As Boolean
            Return IsNull("VStat_ID")
        End Function

        Public Sub SetVStat_IDNull()
            Me("VStat_ID") = Convert.DBNull
        End Sub
    End Class

    Public Class VendorInvestFIRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ARFD4_ID As Guid
            Get
                Return CType(Me("ARFD4_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("ARFD4_ID") = value
            End Set
        End Property

        Public Function IsARFD4_IDNull() As Boolean
            Return IsNull("ARFD4_ID")
        End Function

        Public Sub SetARFD4_IDNull()
            Me("ARFD4_ID") = Convert.DBNull
        End Sub

        Public Property Comments As String
            Get
                Return CType(Me("Comments"), String)
            End Get
            Set(ByVal value As String)
                Me("Comments") = value
            End Set
        End Property

        Public Function IsCommentsNull() As Boolean
            Return IsNull("Comments")
        End Function

        Public Sub SetCommentsNull()
            Me("Comments") = Convert.DBNull
        End Sub

        Public Property ExpectedRedemptionAmt As Decimal
            Get
                Return CType(Me("ExpectedRedemptionAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ExpectedRedemptionAmt") = value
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

        Public Property OutcomeCd As String
            Get
                Return CType(Me("OutcomeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OutcomeCd") = value
            End Set
        End Property

        Public Function IsOutcomeCdNull() As Boolean
            Return IsNull("OutcomeCd")
        End Function

        Public Sub SetOutcomeCdNull()
            Me("OutcomeCd") = Convert.DBNull
        End Sub

        Public Property TransactionNr As String
            Get
                Return CType(Me("TransactionNr"), String)
            End Get
            Set(ByVal value As String)
                Me("TransactionNr") = value
            End Set
        End Property

        Public Property VIAct_ID As Guid
            Get
                Return CType(Me("VIAct_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VIAct_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorInvestFoodRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property BeginQty As Short
            Get
                Return CType(Me("BeginQty"), Short)
            End Get
            Set(ByVal value As Short)
                Me("BeginQty") = value
            End Set
        End Property

        Public Function IsBeginQtyNull() As Boolean
            Return IsNull("BeginQty")
        End Function

        Public Sub SetBeginQtyNull()
            Me("BeginQty") = Convert.DBNull
        End Sub

        Public Property DP_ID As Guid
            Get
                Return CType(Me("DP_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("DP_ID") = value
            End Set
        End Property

        Public Property EndQty As Short
            Get
                Return CType(Me("EndQty"), Short)
            End Get
            Set(ByVal value As Short)
                Me("EndQty") = value
            End Set
        End Property

        Public Function IsEndQtyNull() As Boolean
            Return IsNull("EndQty")
        End Function

        Public Sub SetEndQtyNull()
            Me("EndQty") = Convert.DBNull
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

        Public Property InvoiceQty As Short
            Get
                Return CType(Me("InvoiceQty"), Short)
            End Get
            Set(ByVal value As Short)
                Me("InvoiceQty") = value
            End Set
        End Property

        Public Function IsInvoiceQtyNull() As Boolean
            Return IsNull("InvoiceQty")
        End Function

        Public Sub SetInvoiceQtyNull()
            Me("InvoiceQty") = Convert.DBNull
        End Sub

        Public Property ShelfPriceAmt As Decimal
            Get
                Return CType(Me("ShelfPriceAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ShelfPriceAmt") = value
            End Set
        End Property

        Public Function IsShelfPriceAmtNull() As Boolean
            Return IsNull("ShelfPriceAmt")
        End Function

        Public Sub SetShelfPriceAmtNull()
            Me("ShelfPriceAmt") = Convert.DBNull
        End Sub

        Public Property SoldQty As Short
            Get
                Return CType(Me("SoldQty"), Short)
            End Get
            Set(ByVal value As Short)
                Me("SoldQty") = value
            End Set
        End Property

        Public Function IsSoldQtyNull() As Boolean
            Return IsNull("SoldQty")
        End Function

        Public Sub SetSoldQtyNull()
            Me("SoldQty") = Convert.DBNull
        End Sub

        Public Property VIAct_ID As Guid
            Get
                Return CType(Me("VIAct_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VIAct_ID") = value
            End Set
        End Property

        Public Property WICSoldQty As Short
            Get
                Return CType(Me("WICSoldQty"), Short)
            End Get
            Set(ByVal value As Short)
                Me("WICSoldQty") = value
            End Set
        End Property

        Public Function IsWICSoldQtyNull() As Boolean
            Return IsNull("WICSoldQty")
        End Function

        Public Sub SetWICSoldQtyNull()
            Me("WICSoldQty") = Convert.DBNull
        End Sub
    End Class

    Public Class VendorInvestigationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AppealedIn As Boolean
            Get
                Return CType(Me("AppealedIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AppealedIn") = value
            End Set
        End Property

        Public Property ClosedDt As Date
            Get
                Return CType(Me("ClosedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ClosedDt") = value
            End Set
        End Property

        Public Function IsClosedDtNull() As Boolean
            Return IsNull("ClosedDt")
        End Function

        Public Sub SetClosedDtNull()
            Me("ClosedDt") = Convert.DBNull
        End Sub

        Public Property CMP798LineCd As String
            Get
                Return CType(Me("CMP798LineCd"), String)
            End Get
            Set(ByVal value As String)
                Me("CMP798LineCd") = value
            End Set
        End Property

        Public Function IsCMP798LineCdNull() As Boolean
            Return IsNull("CMP798LineCd")
        End Function

        Public Sub SetCMP798LineCdNull()
            Me("CMP798LineCd") = Convert.DBNull
        End Sub

        Public Property CMPAssessmentAmt As Decimal
            Get
                Return CType(Me("CMPAssessmentAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("CMPAssessmentAmt") = value
            End Set
        End Property

        Public Function IsCMPAssessmentAmtNull() As Boolean
            Return IsNull("CMPAssessmentAmt")
        End Function

        Public Sub SetCMPAssessmentAmtNull()
            Me("CMPAssessmentAmt") = Convert.DBNull
        End Sub

        Public Property CMPAssessmentDt As Date
            Get
                Return CType(Me("CMPAssessmentDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CMPAssessmentDt") = value
            End Set
        End Property

        Public Function IsCMPAssessmentDtNull() As Boolean
            Return IsNull("CMPAssessmentDt")
        End Function

        Public Sub SetCMPAssessmentDtNull()
            Me("CMPAssessmentDt") = Convert.DBNull
        End Sub

        Public Property CMPDescription As String
            Get
                Return CType(Me("CMPDescription"), String)
            End Get
            Set(ByVal value As String)
                Me("CMPDescription") = value
            End Set
        End Property

        Public Function IsCMPDescriptionNull() As Boolean
            Return IsNull("CMPDescription")
        End Function

        Public Sub SetCMPDescriptionNull()
            Me("CMPDescription") = Convert.DBNull
        End Sub

        Public Property CMPDisqMonthNr As Byte
            Get
                Return CType(Me("CMPDisqMonthNr"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("CMPDisqMonthNr") = value
            End Set
        End Property

        Public Function IsCMPDisqMonthNrNull() As Boolean
            Return IsNull("CMPDisqMonthNr")
        End Function

        Public Sub SetCMPDisqMonthNrNull()
            Me("CMPDisqMonthNr") = Convert.DBNull
        End Sub

        Public Property CMPReasonCd As String
            Get
                Return CType(Me("CMPReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("CMPReasonCd") = value
            End Set
        End Property

        Public Function IsCMPReasonCdNull() As Boolean
            Return IsNull("CMPReasonCd")
        End Function

        Public Sub SetCMPReasonCdNull()
            Me("CMPReasonCd") = Convert.DBNull
        End Sub

        Public Property CMPWaiverIn As Boolean
            Get
                Return CType(Me("CMPWaiverIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CMPWaiverIn") = value
            End Set
        End Property

        Public Property Comments As String
            Get
                Return CType(Me("Comments"), String)
            End Get
            Set(ByVal value As String)
                Me("Comments") = value
            End Set
        End Property

        Public Function IsCommentsNull() As Boolean
            Return IsNull("Comments")
        End Function

        Public Sub SetCommentsNull()
            Me("Comments") = Convert.DBNull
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

        Public Property InvestigativeStatusCd As String
            Get
                Return CType(Me("InvestigativeStatusCd"), String)
            End Get
            Set(ByVal value As String)
                Me("InvestigativeStatusCd") = value
            End Set
        End Property

        Public Function IsInvestigativeStatusCdNull() As Boolean
            Return IsNull("InvestigativeStatusCd")
        End Function

        Public Sub SetInvestigativeStatusCdNull()
            Me("InvestigativeStatusCd") = Convert.DBNull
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

        Public Property OutsideOrgCd As String
            Get
                Return CType(Me("OutsideOrgCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OutsideOrgCd") = value
            End Set
        End Property

        Public Function IsOutsideOrgCdNull() As Boolean
            Return IsNull("OutsideOrgCd")
        End Function

        Public Sub SetOutsideOrgCdNull()
            Me("OutsideOrgCd") = Convert.DBNull
        End Sub

        Public Property ReasonCd As String
            Get
                Return CType(Me("ReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ReasonCd") = value
            End Set
        End Property

        Public Property RecordedDt As Date
            Get
                Return CType(Me("RecordedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property ReferredToSNAPDt As DateTimeOffset
            Get
                Return CType(Me("ReferredToSNAPDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("ReferredToSNAPDt") = value
            End Set
        End Property

        Public Function IsReferredToSNAPDtNull() As Boolean
            Return IsNull("ReferredToSNAPDt")
        End Function

        Public Sub SetReferredToSNAPDtNull()
            Me("ReferredToSNAPDt") = Convert.DBNull
        End Sub

        Public Property ReferredToWICDt As DateTimeOffset
            Get
                Return CType(Me("ReferredToWICDt"), DateTimeOffset)
            End Get
            Set(ByVal value As DateTimeOffset)
                Me("ReferredToWICDt") = value
            End Set
        End Property

        Public Function IsReferredToWICDtNull() As Boolean
            Return IsNull("ReferredToWICDt")
        End Function

        Public Sub SetReferredToWICDtNull()
            Me("ReferredToWICDt") = Convert.DBNull
        End Sub

        Public Property ResultingSanctionCd As String
            Get
                Return CType(Me("ResultingSanctionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ResultingSanctionCd") = value
            End Set
        End Property

        Public Function IsResultingSanctionCdNull() As Boolean
            Return IsNull("ResultingSanctionCd")
        End Function

        Public Sub SetResultingSanctionCdNull()
            Me("ResultingSanctionCd") = Convert.DBNull
        End Sub

        Public Property SNAPSanctionCd As String
            Get
                Return CType(Me("SNAPSanctionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("SNAPSanctionCd") = value
            End Set
        End Property

        Public Function IsSNAPSanctionCdNull() As Boolean
            Return IsNull("SNAPSanctionCd")
        End Function

        Public Sub SetSNAPSanctionCdNull()
            Me("SNAPSanctionCd") = Convert.DBNull
        End Sub

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property WICSanctionCd As String
            Get
                Return CType(Me("WICSanctionCd"), String)
            End Get
            Set(ByVal value As String)
                Me("WICSanctionCd") = value
            End Set
        End Property

        Public Function IsWICSanctionCdNull() As Boolean
            Return IsNull("WICSanctionCd")
        End Function

        Public Sub SetWICSanctionCdNull()
            Me("WICSanctionCd") = Convert.DBNull
        End Sub

        Public Function GetCivilMoneyPenaltyRows() As CivilMoneyPenaltyRow()
            Return CType(GetChildRows("VendorInvestigation_CivilMoneyPenalty"), CivilMoneyPenaltyRow())
        End Function

        Public Function GetVendorInvestActivityRows() As VendorInvestActivityRow()
            Return CType(GetChildRows("VendorInvestigation_VendorInvestActivity"), VendorInvestActivityRow())
        End Function

        Public Function GetVendorInvestAppealRows() As VendorInvestAppealRow()
            Return CType(GetChildRows("VendorInvestigation_VendorInvestAppeal"), VendorInvestAppealRow())
        End Function
    End Class

    Public Class VendorMonthlySalesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CountMonth As Date
            Get
                Return CType(Me("CountMonth"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CountMonth") = value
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

        Public Property RedemptionAmt As Decimal
            Get
                Return CType(Me("RedemptionAmt"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("RedemptionAmt") = value
            End Set
        End Property

        Public Function IsRedemptionAmtNull() As Boolean
            Return IsNull("RedemptionAmt")
        End Function

        Public Sub SetRedemptionAmtNull()
            Me("RedemptionAmt") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorOperationsRow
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

        Public Sub SetACHDataCdNull()
            Me("ACHDataCd") = Convert.DBNull
        End Sub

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

        Public Sub SetACHRoutingNumberNull()
            Me("ACHRoutingNumber") = Convert.DBNull
        End Sub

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

        Public Sub SetAcquiringInstitutionIDNull()
            Me("AcquiringInstitutionID") = Convert.DBNull
        End Sub

        Public Property AllDayIn As Boolean
            Get
                Return CType(Me("AllDayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AllDayIn") = value
            End Set
        End Property

        Public Property APLTypeCd As String
            Get
                Return CType(Me("APLTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("APLTypeCd") = value
            End Set
        End Property

        Public Function IsAPLTypeCdNull() As Boolean
            Return IsNull("APLTypeCd")
        End Function

        Public Sub SetAPLTypeCdNull()
            Me("APLTypeCd") = Convert.DBNull
        End Sub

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

        Public Sub SetBusinessYearEndDtNull()
            Me("BusinessYearEndDt") = Convert.DBNull
        End Sub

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

        Public Sub SetBusinessYearStartDtNull()
            Me("BusinessYearStartDt") = Convert.DBNull
        End Sub

        Public Property ContractorNm As String
            Get
                Return CType(Me("ContractorNm"), String)
            End Get
            Set(ByVal value As String)
                Me("ContractorNm") = value
            End Set
        End Property

        Public Function IsContractorNmNull() As Boolean
            Return IsNull("ContractorNm")
        End Function

        Public Sub SetContractorNmNull()
            Me("ContractorNm") = Convert.DBNull
        End Sub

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

        Public Sub SetEBTLanesNrNull()
            Me("EBTLanesNr") = Convert.DBNull
        End Sub

        Public Property ECRSystemCd As String
            Get
                Return CType(Me("ECRSystemCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ECRSystemCd") = value
            End Set
        End Property

        Public Function IsECRSystemCdNull() As Boolean
            Return IsNull("ECRSystemCd")
        End Function

        Public Sub SetECRSystemCdNull()
            Me("ECRSystemCd") = Convert.DBNull
        End Sub

        Public Property FoodDeliveryMethodCd As String
            Get
                Return CType(Me("FoodDeliveryMethodCd"), String)
            End Get
            Set(ByVal value As String)
                Me("FoodDeliveryMethodCd") = value
            End Set
        End Property

        Public Function IsFoodDeliveryMethodCdNull() As Boolean
            Return IsNull("FoodDeliveryMethodCd")
        End Function

        Public Sub SetFoodDeliveryMethodCdNull()
            Me("FoodDeliveryMethodCd") = Convert.DBNull
        End Sub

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

        Public Sub SetFoodStampIDNull()
            Me("FoodStampID") = Convert.DBNull
        End Sub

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

        Public Sub SetForwardInstitutionIDNull()
            Me("ForwardInstitutionID") = Convert.DBNull
        End Sub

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

        Public Sub SetFridayBeginTimeNull()
            Me("FridayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetFridayEndTimeNull()
            Me("FridayEndTime") = Convert.DBNull
        End Sub

        Public Property FridayIn As Boolean
            Get
                Return CType(Me("FridayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FridayIn") = value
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

        Public Sub SetLicenseNrNull()
            Me("LicenseNr") = Convert.DBNull
        End Sub

        Public Property MobileVendorIn As Boolean
            Get
                Return CType(Me("MobileVendorIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MobileVendorIn") = value
            End Set
        End Property

        Public Function IsMobileVendorInNull() As Boolean
            Return IsNull("MobileVendorIn")
        End Function

        Public Sub SetMobileVendorInNull()
            Me("MobileVendorIn") = Convert.DBNull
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

        Public Sub SetMondayBeginTimeNull()
            Me("MondayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetMondayEndTimeNull()
            Me("MondayEndTime") = Convert.DBNull
        End Sub

        Public Property MondayIn As Boolean
            Get
                Return CType(Me("MondayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MondayIn") = value
            End Set
        End Property

        Public Property OnlineVendorIn As Boolean
            Get
                Return CType(Me("OnlineVendorIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OnlineVendorIn") = value
            End Set
        End Property

        Public Function IsOnlineVendorInNull() As Boolean
            Return IsNull("OnlineVendorIn")
        End Function

        Public Sub SetOnlineVendorInNull()
            Me("OnlineVendorIn") = Convert.DBNull
        End Sub

        Public Property OOOCashierIn As Boolean
            Get
                Return CType(Me("OOOCashierIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OOOCashierIn") = value
            End Set
        End Property

        Public Function IsOOOCashierInNull() As Boolean
            Return IsNull("OOOCashierIn")
        End Function

        Public Sub SetOOOCashierInNull()
            Me("OOOCashierIn") = Convert.DBNull
        End Sub

        Public Property OOODeliveryIn As Boolean
            Get
                Return CType(Me("OOODeliveryIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OOODeliveryIn") = value
            End Set
        End Property

        Public Function IsOOODeliveryInNull() As Boolean
            Return IsNull("OOODeliveryIn")
        End Function

        Public Sub SetOOODeliveryInNull()
            Me("OOODeliveryIn") = Convert.DBNull
        End Sub

        Public Property OOOInStoreIn As Boolean
            Get
                Return CType(Me("OOOInStoreIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OOOInStoreIn") = value
            End Set
        End Property

        Public Function IsOOOInStoreInNull() As Boolean
            Return IsNull("OOOInStoreIn")
        End Function

        Public Sub SetOOOInStoreInNull()
            Me("OOOInStoreIn") = Convert.DBNull
        End Sub

        Public Property OOOInternetIn As Boolean
            Get
                Return CType(Me("OOOInternetIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("OOOInternetIn") = value
            End Set
        End Property

        Public Function IsOOOInternetInNull() As Boolean
            Return IsNull("OOOInternetIn")
        End Function

        Public Sub SetOOOInternetInNull()
            Me("OOOInternetIn") = Convert.DBNull
        End Sub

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

        Public Sub SetPriceSurveyPrintInNull()
            Me("PriceSurveyPrintIn") = Convert.DBNull
        End Sub

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property RetailCategoryCd As String
            Get
                Return CType(Me("RetailCategoryCd"), String)
            End Get
            Set(ByVal value As String)
                Me("RetailCategoryCd") = value
            End Set
        End Property

        Public Function IsRetailCategoryCdNull() As Boolean
            Return IsNull("RetailCategoryCd")
        End Function

        Public Sub SetRetailCategoryCdNull()
            Me("RetailCategoryCd") = Convert.DBNull
        End Sub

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

        Public Sub SetSaturdayBeginTimeNull()
            Me("SaturdayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetSaturdayEndTimeNull()
            Me("SaturdayEndTime") = Convert.DBNull
        End Sub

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

        Public Sub SetScannersCdNull()
            Me("ScannersCd") = Convert.DBNull
        End Sub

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

        Public Sub SetScansWICFoodsCdNull()
            Me("ScansWICFoodsCd") = Convert.DBNull
        End Sub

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

        Public Sub SetStateAbbreviationNull()
            Me("StateAbbreviation") = Convert.DBNull
        End Sub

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

        Public Sub SetSundayBeginTimeNull()
            Me("SundayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetSundayEndTimeNull()
            Me("SundayEndTime") = Convert.DBNull
        End Sub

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

        Public Sub SetThursdayBeginTimeNull()
            Me("ThursdayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetThursdayEndTimeNull()
            Me("ThursdayEndTime") = Convert.DBNull
        End Sub

        Public Property ThursdayIn As Boolean
            Get
                Return CType(Me("ThursdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ThursdayIn") = value
            End Set
        End Property

        Public Property TimeZone As String
            Get
                Return CType(Me("TimeZone"), String)
            End Get
            Set(ByVal value As String)
                Me("TimeZone") = value
            End Set
        End Property

        Public Function IsTimeZoneNull() As Boolean
            Return IsNull("TimeZone")
        End Function

        Public Sub SetTimeZoneNull()
            Me("TimeZone") = Convert.DBNull
        End Sub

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

        Public Sub SetTipStoreTypeCdNull()
            Me("TipStoreTypeCd") = Convert.DBNull
        End Sub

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

        Public Sub SetTuesdayBeginTimeNull()
            Me("TuesdayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetTuesdayEndTimeNull()
            Me("TuesdayEndTime") = Convert.DBNull
        End Sub

        Public Property TuesdayIn As Boolean
            Get
                Return CType(Me("TuesdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TuesdayIn") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property Version4In As Boolean
            Get
                Return CType(Me("Version4In"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Version4In") = value
            End Set
        End Property

        Public Function IsVersion4InNull() As Boolean
            Return IsNull("Version4In")
        End Function

        Public Sub SetVersion4InNull()
            Me("Version4In") = Convert.DBNull
        End Sub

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

        Public Sub SetWednesdayBeginTimeNull()
            Me("WednesdayBeginTime") = Convert.DBNull
        End Sub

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

        Public Sub SetWednesdayEndTimeNull()
            Me("WednesdayEndTime") = Convert.DBNull
        End Sub

        Public Property WednesdayIn As Boolean
            Get
                Return CType(Me("WednesdayIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WednesdayIn") = value
            End Set
        End Property
    End Class

    Public Class VendorPGFactorsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property GeographicCd As String
            Get
                Return CType(Me("GeographicCd"), String)
            End Get
            Set(ByVal value As String)
                Me("GeographicCd") = value
            End Set
        End Property

        Public Function IsGeographicCdNull() As Boolean
            Return IsNull("GeographicCd")
        End Function

        Public Sub SetGeographicCdNull()
            Me("GeographicCd") = Convert.DBNull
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

        Public Property NumOfRegisters As Byte
            Get
                Return CType(Me("NumOfRegisters"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("NumOfRegisters") = value
            End Set
        End Property

        Public Function IsNumOfRegistersNull() As Boolean
            Return IsNull("NumOfRegisters")
        End Function

        Public Sub SetNumOfRegistersNull()
            Me("NumOfRegisters") = Convert.DBNull
        End Sub

        Public Property PG_ID As Guid
            Get
                Return CType(Me("PG_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("PG_ID") = value
            End Set
        End Property

        Public Function IsPG_IDNull() As Boolean
            Return IsNull("PG_ID")
        End Function

        Public Sub SetPG_IDNull()
            Me("PG_ID") = Convert.DBNull
        End Sub

        Public Property PGStoreTypeCd As String
            Get
                Return CType(Me("PGStoreTypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("PGStoreTypeCd") = value
            End Set
        End Property

        Public Function IsPGStoreTypeCdNull() As Boolean
            Return IsNull("PGStoreTypeCd")
        End Function

        Public Sub SetPGStoreTypeCdNull()
            Me("PGStoreTypeCd") = Convert.DBNull
        End Sub

        Public Property PharmacyIn As Boolean
            Get
                Return CType(Me("PharmacyIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PharmacyIn") = value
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

        Public Property SqFootage As Integer
            Get
                Return CType(Me("SqFootage"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SqFootage") = value
            End Set
        End Property

        Public Function IsSqFootageNull() As Boolean
            Return IsNull("SqFootage")
        End Function

        Public Sub SetSqFootageNull()
            Me("SqFootage") = Convert.DBNull
        End Sub

        Public Property StructureCd As String
            Get
                Return CType(Me("StructureCd"), String)
            End Get
            Set(ByVal value As String)
                Me("StructureCd") = value
            End Set
        End Property

        Public Function IsStructureCdNull() As Boolean
            Return IsNull("StructureCd")
        End Function

        Public Sub SetStructureCdNull()
            Me("StructureCd") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property WIC50Percent As Boolean
            Get
                Return CType(Me("WIC50Percent"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WIC50Percent") = value
            End Set
        End Property
    End Class

    Public Class VendorRiskRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property EffectiveDt As DateTime
            Get
                Return CType(Me("EffectiveDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EffectiveDt") = value
            End Set
        End Property

        Public Property EndDt As DateTime
            Get
                Return CType(Me("EndDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("EndDt") = value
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

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property VInv_ID As Guid
            Get
                Return CType(Me("VInv_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VInv_ID") = value
            End Set
        End Property

        Public Function IsVInv_IDNull() As Boolean
            Return IsNull("VInv_ID")
        End Function

        Public Sub SetVInv_IDNull()
            Me("VInv_ID") = Convert.DBNull
        End Sub

        Public Property VRT_ID As Guid
            Get
                Return CType(Me("VRT_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VRT_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorRoutineMonitoringRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Comments As String
            Get
                Return CType(Me("Comments"), String)
            End Get
            Set(ByVal value As String)
                Me("Comments") = value
            End Set
        End Property

        Public Function IsCommentsNull() As Boolean
            Return IsNull("Comments")
        End Function

        Public Sub SetCommentsNull()
            Me("Comments") = Convert.DBNull
        End Sub

        Public Property ComplianceIn As Boolean
            Get
                Return CType(Me("ComplianceIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ComplianceIn") = value
            End Set
        End Property

        Public Function IsComplianceInNull() As Boolean
            Return IsNull("ComplianceIn")
        End Function

        Public Sub SetComplianceInNull()
            Me("ComplianceIn") = Convert.DBNull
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
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function GetRoutineMonitoringActionRows() As RoutineMonitoringActionRow()
            Return CType(GetChildRows("VendorRoutineMonitoring_RoutineMonitoringAction"), RoutineMonitoringActionRow())
        End Function

        Public Function GetRoutineMonitoringBuyTransactionRows() As RoutineMonitoringBuyTransactionRow()
            Return CType(GetChildRows("VendorRoutineMonitoring_RoutineMonitoringBuyTransaction"), RoutineMonitoringBuyTransactionRow())
        End Function

        Public Function GetRoutineMonitoringChecklistRows() As RoutineMonitoringChecklistRow()
            Return CType(GetChildRows("VendorRoutineMonitoring_RoutineMonitoringChecklist"), RoutineMonitoringChecklistRow())
        End Function

        Public Function GetRoutineMonitoringViolationRows() As RoutineMonitoringViolationRow()
            Return CType(GetChildRows("VendorRoutineMonitoring_RoutineMonitoringViolation"), RoutineMonitoringViolationRow())
        End Function
    End Class

    Public Class VendorSalesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property EligibleFoodSales As Decimal
            Get
                Return CType(Me("EligibleFoodSales"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("EligibleFoodSales") = value
            End Set
        End Property

        Public Function IsEligibleFoodSalesNull() As Boolean
            Return IsNull("EligibleFoodSales")
        End Function

        Public Sub SetEligibleFoodSalesNull()
            Me("EligibleFoodSales") = Convert.DBNull
        End Sub

        Public Property FoodStampSales As Decimal
            Get
                Return CType(Me("FoodStampSales"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("FoodStampSales") = value
            End Set
        End Property

        Public Function IsFoodStampSalesNull() As Boolean
            Return IsNull("FoodStampSales")
        End Function

        Public Sub SetFoodStampSalesNull()
            Me("FoodStampSales") = Convert.DBNull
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

        Public Property ProofFSSalesCd As String
            Get
                Return CType(Me("ProofFSSalesCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ProofFSSalesCd") = value
            End Set
        End Property

        Public Function IsProofFSSalesCdNull() As Boolean
            Return IsNull("ProofFSSalesCd")
        End Function

        Public Sub SetProofFSSalesCdNull()
            Me("ProofFSSalesCd") = Convert.DBNull
        End Sub

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property SalesBeginDt As Date
            Get
                Return CType(Me("SalesBeginDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("SalesBeginDt") = value
            End Set
        End Property

        Public Function IsSalesBeginDtNull() As Boolean
            Return IsNull("SalesBeginDt")
        End Function

        Public Sub SetSalesBeginDtNull()
            Me("SalesBeginDt") = Convert.DBNull
        End Sub

        Public Property SalesEndDt As Date
            Get
                Return CType(Me("SalesEndDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("SalesEndDt") = value
            End Set
        End Property

        Public Function IsSalesEndDtNull() As Boolean
            Return IsNull("SalesEndDt")
        End Function

        Public Sub SetSalesEndDtNull()
            Me("SalesEndDt") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorStatusRow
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

        Public Property AssessedForPartAccessIn As Boolean
            Get
                Return CType(Me("AssessedForPartAccessIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AssessedForPartAccessIn") = value
            End Set
        End Property

        Public Function IsAssessedForPartAccessInNull() As Boolean
            Return IsNull("AssessedForPartAccessIn")
        End Function

        Public Sub SetAssessedForPartAccessInNull()
            Me("AssessedForPartAccessIn") = Convert.DBNull
        End Sub

        Public Property Comments As String
            Get
                Return CType(Me("Comments"), String)
            End Get
            Set(ByVal value As String)
                Me("Comments") = value
            End Set
        End Property

        Public Function IsCommentsNull() As Boolean
            Return IsNull("Comments")
        End Function

        Public Sub SetCommentsNull()
            Me("Comments") = Convert.DBNull
        End Sub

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

        Public Sub SetDisqualificationEndDtNull()
            Me("DisqualificationEndDt") = Convert.DBNull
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

        Public Property OtherTerminationReason As String
            Get
                Return CType(Me("OtherTerminationReason"), String)
            End Get
            Set(ByVal value As String)
                Me("OtherTerminationReason") = value
            End Set
        End Property

        Public Function IsOtherTerminationReasonNull() As Boolean
            Return IsNull("OtherTerminationReason")
        End Function

        Public Sub SetOtherTerminationReasonNull()
            Me("OtherTerminationReason") = Convert.DBNull
        End Sub

        Public Property ParticipantAccessReasonCd As String
            Get
                Return CType(Me("ParticipantAccessReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("ParticipantAccessReasonCd") = value
            End Set
        End Property

        Public Function IsParticipantAccessReasonCdNull() As Boolean
            Return IsNull("ParticipantAccessReasonCd")
        End Function

        Public Sub SetParticipantAccessReasonCdNull()
            Me("ParticipantAccessReasonCd") = Convert.DBNull
        End Sub

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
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

        Public Sub SetStatusChgReasonCdNull()
            Me("StatusChgReasonCd") = Convert.DBNull
        End Sub

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property VendorStatusCd As String
            Get
                Return CType(Me("VendorStatusCd"), String)
            End Get
            Set(ByVal value As String)
                Me("VendorStatusCd") = value
            End Set
        End Property

        Public Function GetVendorStatusAppealRows() As VendorStatusAppealRow()
            Return CType(GetChildRows("VendorStatus_VendorStatusAppeal"), VendorStatusAppealRow())
        End Function

        Public Function GetVendorTerminationRows() As VendorTerminationRow()
            Return CType(GetChildRows("VendorStatus_VendorTermination"), VendorTerminationRow())
        End Function
    End Class

    Public Class VendorStatusAppealRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AppealDt As DateTime
            Get
                Return CType(Me("AppealDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("AppealDt") = value
            End Set
        End Property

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

        Public Property OutcomeCd As String
            Get
                Return CType(Me("OutcomeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("OutcomeCd") = value
            End Set
        End Property

        Public Function IsOutcomeCdNull() As Boolean
            Return IsNull("OutcomeCd")
        End Function

        Public Sub SetOutcomeCdNull()
            Me("OutcomeCd") = Convert.DBNull
        End Sub

        Public Property TypeCd As String
            Get
                Return CType(Me("TypeCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TypeCd") = value
            End Set
        End Property

        Public Property VInv_ID As Guid
            Get
                Return CType(Me("VInv_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VInv_ID") = value
            End Set
        End Property

        Public Function IsVInv_IDNull() As Boolean
            Return IsNull("VInv_ID")
        End Function

        Public Sub SetVInv_IDNull()
            Me("VInv_ID") = Convert.DBNull
        End Sub

        Public Property VStat_ID As Guid
            Get
                Return CType(Me("VStat_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VStat_ID") = value
            End Set
        End Property

        Public Function IsVStat_IDNull() As Boolean
            Return IsNull("VStat_ID")
        End Function

        Public Sub SetVStat_IDNull()
            Me("VStat_ID") = Convert.DBNull
        End Sub
    End Class

    Public Class VendorTerminationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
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

        Public Property TermReasonCd As String
            Get
                Return CType(Me("TermReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TermReasonCd") = value
            End Set
        End Property

        Public Property VStat_ID As Guid
            Get
                Return CType(Me("VStat_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VStat_ID") = value
            End Set
        End Property
    End Class

    Public Class VendorTrainingRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property AnnualIn As Boolean
            Get
                Return CType(Me("AnnualIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnnualIn") = value
            End Set
        End Property

        Public Property AttendNr As Short
            Get
                Return CType(Me("AttendNr"), Short)
            End Get
            Set(ByVal value As Short)
                Me("AttendNr") = value
            End Set
        End Property

        Public Function IsAttendNrNull() As Boolean
            Return IsNull("AttendNr")
        End Function

        Public Sub SetAttendNrNull()
            Me("AttendNr") = Convert.DBNull
        End Sub

        Public Property CompletedDt As Date
            Get
                Return CType(Me("CompletedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("CompletedDt") = value
            End Set
        End Property

        Public Function IsCompletedDtNull() As Boolean
            Return IsNull("CompletedDt")
        End Function

        Public Sub SetCompletedDtNull()
            Me("CompletedDt") = Convert.DBNull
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

        Public Property InteractiveIn As Boolean
            Get
                Return CType(Me("InteractiveIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("InteractiveIn") = value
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

        Public Property OtherReason As String
            Get
                Return CType(Me("OtherReason"), String)
            End Get
            Set(ByVal value As String)
                Me("OtherReason") = value
            End Set
        End Property

        Public Function IsOtherReasonNull() As Boolean
            Return IsNull("OtherReason")
        End Function

        Public Sub SetOtherReasonNull()
            Me("OtherReason") = Convert.DBNull
        End Sub

        Public Property PlannedDt As Date
            Get
                Return CType(Me("PlannedDt"), Date)
            End Get
            Set(ByVal value As Date)
                Me("PlannedDt") = value
            End Set
        End Property

        Public Function IsPlannedDtNull() As Boolean
            Return IsNull("PlannedDt")
        End Function

        Public Sub SetPlannedDtNull()
            Me("PlannedDt") = Convert.DBNull
        End Sub

        Public Property RecordedDt As DateTime
            Get
                Return CType(Me("RecordedDt"), DateTime)
            End Get
            Set(ByVal value As DateTime)
                Me("RecordedDt") = value
            End Set
        End Property

        Public Property TicklerIn As Boolean
            Get
                Return CType(Me("TicklerIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TicklerIn") = value
            End Set
        End Property

        Public Property TrainComment As String
            Get
                Return CType(Me("TrainComment"), String)
            End Get
            Set(ByVal value As String)
                Me("TrainComment") = value
            End Set
        End Property

        Public Function IsTrainCommentNull() As Boolean
            Return IsNull("TrainComment")
        End Function

        Public Sub SetTrainCommentNull()
            Me("TrainComment") = Convert.DBNull
        End Sub

        Public Property TrainReasonCd As String
            Get
                Return CType(Me("TrainReasonCd"), String)
            End Get
            Set(ByVal value As String)
                Me("TrainReasonCd") = value
            End Set
        End Property

        Public Property Vend_ID As Guid
            Get
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Function GetVTrainingContentRows() As VTrainingContentRow()
            Return CType(GetChildRows("VendorTraining_VTrainingContent"), VTrainingContentRow())
        End Function

        Public Function GetVTrainingMethodRows() As VTrainingMethodRow()
            Return CType(GetChildRows("VendorTraining_VTrainingMethod"), VTrainingMethodRow())
        End Function
    End Class

    Public Class VendorViolationSummaryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Origin As String
            Get
                Return CType(Me("Origin"), String)
            End Get
            Set(ByVal value As String)
                Me("Origin") = value
            End Set
        End Property

        Public Function IsOriginNull() As Boolean
            Return IsNull("Origin")
        End Function

        Public Property VendID As Guid
            Get
                Return CType(Me("VendID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("VendID") = value
            End Set
        End Property

        Public Function IsVendIDNull() As Boolean
            Return IsNull("VendID")
        End Function

        Public Property ViolationDate As Date
            Get
                Return CType(Me("ViolationDate"), Date)
            End Get
            Set(ByVal value As Date)
                Me("ViolationDate") = value
            End Set
        End Property

        Public Function IsViolationDateNull() As Boolean
            Return IsNull("ViolationDate")
        End Function

        Public Property ViolationPoint As Short
            Get
                Return CType(Me("ViolationPoint"), Short)
            End Get
            Set(ByVal value As Short)
                Me("ViolationPoint") = value
            End Set
        End Property

        Public Function IsViolationPointNull() As Boolean
            Return IsNull("ViolationPoint")
        End Function

        Public Property ViolationType As String
            Get
                Return CType(Me("ViolationType"), String)
            End Get
            Set(ByVal value As String)
                Me("ViolationType") = value
            End Set
        End Property

        Public Function IsViolationTypeNull() As Boolean
            Return IsNull("ViolationType")
        End Function
    End Class

    Public Class VendorWholesalerRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property FormulaIn As Boolean
            Get
                Return CType(Me("FormulaIn"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FormulaIn") = value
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
                Return CType(Me("Vend_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Vend_ID") = value
            End Set
        End Property

        Public Property Wholesaler_ID As Guid
            Get
                Return CType(Me("Wholesaler_ID"), Guid)
            End Get
            Set(ByVal value As Guid)
                Me("Wholesaler_ID") = value
            End Set
        End Property

        Public Function IsWholesaler_IDNull() As Boolean
            Return IsNull("Wholesaler_ID")
        End Function

        Public Sub SetWholesaler_IDNull()
            Me("Wholesaler_ID") = Convert.DBNull
        End Sub
    End Class

End Class
