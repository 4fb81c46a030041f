' Converts vendor data both ways between a typed VendorDataset and a VendorDatasetEntity object
' graph. LoadDatasetIntoCollection walks the Vendor table, copies each live row into a new Vendor
' and fills every child list from the row's related child rows. LoadCollectionIntoDataset goes the
' other way: it inserts or updates Vendor rows according to each object's isNew and isChanged
' flags, pushes each vendor's child lists into their tables, and then deletes rows for the vendors
' in the entity's deleted list. Both directions keep the entity in the shared _entity field, which
' the private loaders read and fill. On load, database nulls become Guid.Empty, Nothing or
' String.Empty, and on save they map back to null.
Option Strict On
Imports TALMEBEX.Services.VendorManagement.DatasetTableAdapters
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.Base.Utility
Imports TALMEBEX.Services.Base.Enumerations
Imports TALMEBEX.Services.Base.BusinessObjects

Partial Public Class VendorConvertor

#Region " Variables "

    ''' <summary>
    ''' Holds the entity that is being built or written. Each public conversion method replaces it
    ''' before the private loaders run, because those loaders read and add to it instead of taking
    ''' it as a parameter.
    ''' </summary>
    Private _entity As VendorDatasetEntity

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Exposes whatever entity the last conversion stored. After LoadCollectionIntoDataset it
    ''' returns the caller's own entity. After LoadDatasetIntoCollection it returns the newly built
    ''' one.
    ''' </summary>
    Public Overridable Property Entity() As VendorDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal Value As VendorDatasetEntity)
            _entity = Value
        End Set
    End Property


#End Region

#Region "Methods generated from Table VENDOR"

    ''' <summary>
    ''' Builds a fresh entity from the dataset's Vendor table, together with all child tables
    ''' reachable from each vendor row, and returns it. The same instance also stays available
    ''' through Entity.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As VendorDataset) As VendorDatasetEntity
        ' Starts from a new entity so that vendors from an earlier call are not mixed into this
        ' result.
        _entity = New VendorDatasetEntity

        Dim tableVendor As VendorDataset.VendorDataTable = thisDataset.Vendor
        LoadVendor(tableVendor)
        Return _entity
    End Function

    ''' <summary>
    ''' Writes the given entity back into the dataset's tables. It changes rows in place and does
    ''' not accept the changes, so the DataRow states it leaves behind determine what a later
    ''' table-adapter update would send.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As VendorDataset, ByVal entity As VendorDatasetEntity)

        ' Must be set before LoadVendorList runs, because that method iterates _entity.VendorList
        ' and _entity.VendorDeletedList.
        _entity = entity

        Dim tableVendor As VendorDataset.VendorDataTable = thisDataset.Vendor
        LoadVendorList(tableVendor)
    End Sub

    ''' <summary>
    ''' Converts each Vendor row into a Vendor object, fills the object's child lists from the
    ''' related rows, then appends it to _entity.VendorList.
    ''' </summary>
    Private Sub LoadVendor(ByVal tableVendor As VendorDataset.VendorDataTable)
        Dim curVendorRow As VendorDataset.VendorRow
        For Each curVendorRow In tableVendor.Rows
            ' Rows marked Deleted are skipped, because ADO.NET throws when current values of a
            ' deleted row are read. Such vendors therefore never appear in the loaded entity.
            If curVendorRow.RowState = DataRowState.Deleted Then Continue For
            Dim obj As New Vendor

            obj.ID = curVendorRow.ID
            obj.LA_ID = curVendorRow.LA_ID
            ' A null owner key is stored as Guid.Empty. UpdatetableVendorRow treats Guid.Empty the
            ' same as a missing value, so a null VOwn_ID loads as Guid.Empty and saves back as
            ' null.
            If curVendorRow.IsVOwn_IDNull Then
                obj.VOwn_ID = System.Guid.Empty
            Else
                obj.VOwn_ID = curVendorRow.VOwn_ID
            End If
            If curVendorRow.IsChain_IDNull Then
                obj.Chain_ID = System.Guid.Empty
            Else
                obj.Chain_ID = curVendorRow.Chain_ID
            End If
            obj.FFVendorID = curVendorRow.FFVendorID
            obj.StoreName = curVendorRow.StoreName
            ' Optional text columns load as Nothing here. A few, such as the area codes, load as
            ' String.Empty instead. On save, VB string comparison treats Nothing as equal to
            ' String.Empty, so either form is written back as null.
            If curVendorRow.IsAliasNameNull Then
                obj.AliasName = Nothing
            Else
                obj.AliasName = curVendorRow.AliasName
            End If
            obj.InsertStfpID = curVendorRow.InsertStfpID
            obj.InsertDt = curVendorRow.InsertDt
            obj.ModifyStfpID = curVendorRow.ModifyStfpID
            obj.ModifyDt = curVendorRow.ModifyDt
            If curVendorRow.IsRetailCoordinatorNull Then
                obj.RetailCoordinator = Nothing
            Else
                obj.RetailCoordinator = curVendorRow.RetailCoordinator
            End If
            If curVendorRow.IsRCPhoneAreaCdNull Then
                obj.RCPhoneAreaCd = String.Empty
            Else
                obj.RCPhoneAreaCd = curVendorRow.RCPhoneAreaCd
            End If
            If curVendorRow.IsRCPhoneNrNull Then
                obj.RCPhoneNr = Nothing
            Else
                obj.RCPhoneNr = curVendorRow.RCPhoneNr
            End If
            ' FarmerIn is assigned Nothing, which leaves the nullable with no value.
            ' UpdatetableVendorRow checks HasValue to restore the null.
            If curVendorRow.IsFarmerInNull Then
                obj.FarmerIn = Nothing
            Else
                obj.FarmerIn = curVendorRow.FarmerIn
            End If
            ' FMNPIn and FFVendorID are copied without a null check, so reading them from a row
            ' where they are null would throw.
            obj.FMNPIn = curVendorRow.FMNPIn
            If curVendorRow.IsGeneralStorePhoneNrNull Then
                obj.GeneralStorePhoneNr = Nothing
            Else
                obj.GeneralStorePhoneNr = curVendorRow.GeneralStorePhoneNr
            End If
            If curVendorRow.IsGeneralStoreAreaCdNull Then
                obj.GeneralStoreAreaCd = String.Empty
            Else
                obj.GeneralStoreAreaCd = curVendorRow.GeneralStoreAreaCd
            End If
            If curVendorRow.IsRemoteIssuerInNull Then
                obj.RemoteIssuerIn = Nothing
            Else
                obj.RemoteIssuerIn = curVendorRow.RemoteIssuerIn
            End If
            If curVendorRow.IsFNSWICIDNull Then
                obj.FNSWICID = Nothing
            Else
                obj.FNSWICID = curVendorRow.FNSWICID
            End If

            ' Each child loader receives only the rows linked to this vendor through the dataset
            ' relations and appends objects to the matching list on obj. That list is therefore
            ' complete before obj joins the entity.
            LoadVendorInvestigation(curVendorRow.GetVendorInvestigationRows, obj.VendorInvestigationList)
            LoadVendorContact(curVendorRow.GetVendorContactRows, obj.VendorContactList)
            LoadVendorPGFactors(curVendorRow.GetVendorPGFactorsRows, obj.VendorPGFactorsList)
            LoadVendorEventLog(curVendorRow.GetVendorEventLogRows, obj.VendorEventLogList)
            LoadVendorTraining(curVendorRow.GetVendorTrainingRows, obj.VendorTrainingList)
            LoadVendorEducationalBuy(curVendorRow.GetVendorEducationalBuyRows, obj.VendorEducationalBuyList)
            LoadVendorRoutineMonitoring(curVendorRow.GetVendorRoutineMonitoringRows, obj.VendorRoutineMonitoringList)
            LoadVendorWholesaler(curVendorRow.GetVendorWholesalerRows, obj.VendorWholesalerList)
            LoadVendorViolationSummary(curVendorRow.GetVendorViolationSummaryRows, obj.VendorViolationSummaryList)
            LoadVendorFeedback(curVendorRow.GetVendorFeedbackRows, obj.VendorFeedbackList)
            LoadVendorRisk(curVendorRow.GetVendorRiskRows, obj.VendorRiskList)
            LoadVendorApplication(curVendorRow.GetVendorApplicationRows, obj.VendorApplicationList)
            LoadEventLogs(curVendorRow.GetEventLogsRows, obj.EventLogsList)
            LoadVendorMonthlySales(curVendorRow.GetVendorMonthlySalesRows, obj.VendorMonthlySalesList)
            LoadVendorSales(curVendorRow.GetVendorSalesRows, obj.VendorSalesList)
            LoadVendorAddress(curVendorRow.GetVendorAddressRows, obj.VendorAddressList)
            LoadFoodWaiver(curVendorRow.GetFoodWaiverRows, obj.FoodWaiverList)
            LoadVendor798IncomeTracking(curVendorRow.GetVendor798IncomeTrackingRows, obj.Vendor798IncomeTrackingList)
            LoadVendorStatus(curVendorRow.GetVendorStatusRows, obj.VendorStatusList)
            LoadARF(curVendorRow.GetARFRows, obj.ARFList)
            LoadVendorOperations(curVendorRow.GetVendorOperationsRows, obj.VendorOperationsList)
            LoadScannedDocument(curVendorRow.GetScannedDocumentRows, obj.ScannedDocumentList)

            ' The vendor is added only after all its child lists are filled. If any child loader
            ' throws, the half-built vendor is not added.
            _entity.VendorList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Copies every Vendor field onto a row and turns empty values into DB nulls. It also stamps
    ''' the audit dates from the object's isNew and isChanged flags, so the caller must set those
    ''' flags correctly before calling.
    ''' </summary>
    Private Sub UpdatetableVendorRow(ByVal row As VendorDataset.VendorRow, ByVal obj As Vendor)
        row.ID = obj.ID
        row.LA_ID = obj.LA_ID
        ' VOwn_ID is written only when it has a value and that value is not Guid.Empty. Example:
        ' Nothing, or Guid.Empty from a null on load, both end in SetVOwn_IDNull. Any other GUID
        ' is stored as it is.
        If obj.VOwn_ID.HasValue Then
            If obj.VOwn_ID.Equals(System.Guid.Empty) = False Then
                row.VOwn_ID = obj.VOwn_ID.Value
            Else
                row.SetVOwn_IDNull()
            End If
        Else
            row.SetVOwn_IDNull()
        End If
        If obj.Chain_ID.HasValue Then
            If obj.Chain_ID.Equals(System.Guid.Empty) = False Then
                row.Chain_ID = obj.Chain_ID.Value
            Else
                row.SetChain_IDNull()
            End If
        Else
            row.SetChain_IDNull()
        End If
        row.FFVendorID = obj.FFVendorID
        row.StoreName = obj.StoreName
        ' In VB, <> String.Empty is also false when AliasName is Nothing. For example, Nothing and
        ' "" both call SetAliasNameNull, while " " is stored as a single space.
        If obj.AliasName <> String.Empty Then
            row.AliasName = obj.AliasName
        Else
            row.SetAliasNameNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New objects get the current UTC time as their insert date, and whatever InsertDt they
        ' carried is ignored. Existing objects keep their original insert date.
        If obj.isNew = True Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is restamped for both new and changed objects. Or evaluates both flags, and
        ' either one being True is enough. Unchanged objects keep their loaded ModifyDt.
        If obj.isChanged = True Or obj.isNew = True Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        If obj.RetailCoordinator <> String.Empty Then
            row.RetailCoordinator = obj.RetailCoordinator
        Else
            row.SetRetailCoordinatorNull()
        End If
        If obj.RCPhoneAreaCd <> String.Empty Then
            row.RCPhoneAreaCd = obj.RCPhoneAreaCd
        Else
            row.SetRCPhoneAreaCdNull()
        End If
        If obj.RCPhoneNr <> String.Empty Then
            row.RCPhoneNr = obj.RCPhoneNr
        Else
            row.SetRCPhoneNrNull()
        End If
        ' Nullable flags use HasValue rather than a string test. False is still a value, so False
        ' is written as False and only a missing value becomes null.
        If obj.FarmerIn.HasValue Then
            row.FarmerIn = obj.FarmerIn.Value
        Else
            row.SetFarmerInNull()
        End If
        row.FMNPIn = obj.FMNPIn
        If obj.GeneralStorePhoneNr <> String.Empty Then
            row.GeneralStorePhoneNr = obj.GeneralStorePhoneNr
        Else
            row.SetGeneralStorePhoneNrNull()
        End If
        If obj.GeneralStoreAreaCd <> String.Empty Then
            row.GeneralStoreAreaCd = obj.GeneralStoreAreaCd
        Else
            row.SetGeneralStoreAreaCdNull()
        End If
        If obj.RemoteIssuerIn.HasValue Then
            row.RemoteIssuerIn = obj.RemoteIssuerIn.Value
        Else
            row.SetRemoteIssuerInNull()
        End If
        If obj.FNSWICID <> String.Empty Then
            row.FNSWICID = obj.FNSWICID
        Else
            row.SetFNSWICIDNull()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the rows of vendors in the given list, together with their child rows. Objects are
    ''' matched to rows by primary key, and the list itself is left unchanged.
    ''' </summary>
    Private Sub DeletetableVendorRow(ByVal VendorList As ServiceList(Of Vendor), ByVal tableVendor As VendorDataset.VendorDataTable)
        Dim obj As Vendor
        Dim row As VendorDataset.VendorRow
        For Each obj In VendorList
            ' FindByID looks the row up by primary key. A vendor whose ID has no row, such as one
            ' created and removed before it was ever saved, is skipped without error.
            row = tableVendor.FindByID(obj.ID)
            If row Is Nothing Then
                Continue For
            End If
            ' Every child collection is handed to its delete helper before the parent row is
            ' deleted. The child rows are fetched through the relations while the vendor row is
            ' still live.
            DeletetableScannedDocumentRow(row.GetScannedDocumentRows)
            DeletetableVendorOperationsRow(row.GetVendorOperationsRows)
            DeletetableARFRow(row.GetARFRows)
            DeletetableVendorStatusRow(row.GetVendorStatusRows)
            DeletetableVendor798IncomeTrackingRow(row.GetVendor798IncomeTrackingRows)
            DeletetableFoodWaiverRow(row.GetFoodWaiverRows)
            DeletetableVendorAddressRow(row.GetVendorAddressRows)
            DeletetableVendorSalesRow(row.GetVendorSalesRows)
            DeletetableVendorMonthlySalesRow(row.GetVendorMonthlySalesRows)
            DeletetableVendorApplicationRow(row.GetVendorApplicationRows)
            DeletetableVendorRiskRow(row.GetVendorRiskRows)
            DeletetableVendorFeedbackRow(row.GetVendorFeedbackRows)
            DeletetableVendorWholesalerRow(row.GetVendorWholesalerRows)
            DeletetableVendorRoutineMonitoringRow(row.GetVendorRoutineMonitoringRows)
            DeletetableVendorEducationalBuyRow(row.GetVendorEducationalBuyRows)
            DeletetableVendorTrainingRow(row.GetVendorTrainingRows)
            DeletetableVendorEventLogRow(row.GetVendorEventLogRows)
            DeletetableVendorPGFactorsRow(row.GetVendorPGFactorsRows)
            DeletetableVendorContactRow(row.GetVendorContactRows)
            DeletetableVendorInvestigationRow(row.GetVendorInvestigationRows)
            ' For a row added since the last AcceptChanges, Delete removes it from the table
            ' outright. Any other row is only marked Deleted, so an update can later remove it
            ' from the database.
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Runs the same cascade as the list-based overload but takes vendor rows directly, so it does
    ''' no key lookup and no skip. Each row passed must still be present in its table.
    ''' </summary>
    Private Sub DeletetableVendorRow(ByVal rows() As VendorDataset.VendorRow)
        Dim row As VendorDataset.VendorRow
        For Each row In rows
            DeletetableScannedDocumentRow(row.GetScannedDocumentRows)
            DeletetableVendorOperationsRow(row.GetVendorOperationsRows)
            DeletetableARFRow(row.GetARFRows)
            DeletetableVendorStatusRow(row.GetVendorStatusRows)
            DeletetableVendor798IncomeTrackingRow(row.GetVendor798IncomeTrackingRows)
            DeletetableFoodWaiverRow(row.GetFoodWaiverRows)
            DeletetableVendorAddressRow(row.GetVendorAddressRows)
            DeletetableVendorSalesRow(row.GetVendorSalesRows)
            DeletetableVendorMonthlySalesRow(row.GetVendorMonthlySalesRows)
            DeletetableVendorApplicationRow(row.GetVendorApplicationRows)
            DeletetableVendorRiskRow(row.GetVendorRiskRows)
            DeletetableVendorFeedbackRow(row.GetVendorFeedbackRows)
            DeletetableVendorWholesalerRow(row.GetVendorWholesalerRows)
            DeletetableVendorRoutineMonitoringRow(row.GetVendorRoutineMonitoringRows)
            DeletetableVendorEducationalBuyRow(row.GetVendorEducationalBuyRows)
            DeletetableVendorTrainingRow(row.GetVendorTrainingRows)
            DeletetableVendorEventLogRow(row.GetVendorEventLogRows)
            DeletetableVendorPGFactorsRow(row.GetVendorPGFactorsRows)
            DeletetableVendorContactRow(row.GetVendorContactRows)
            DeletetableVendorInvestigationRow(row.GetVendorInvestigationRows)
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Pushes each vendor in _entity.VendorList into the table, then processes the vendor's child
    ''' lists, and finally applies the vendor deletions. Every insert and update is therefore done
    ''' before any vendor row is removed.
    ''' </summary>
    Private Sub LoadVendorList(ByVal tableVendor As VendorDataset.VendorDataTable)
        Dim obj As Vendor
        For Each obj In _entity.VendorList
            Dim row As VendorDataset.VendorRow
            ' Select Case True runs only the first case whose flag is True, so isNew takes
            ' precedence. An object flagged both new and changed follows the insert path.
            Select Case True
                Case obj.isNew
                    ' A new object whose ID already has a row updates that row. Adding a second
                    ' row with the same primary key would throw a ConstraintException.
                    row = tableVendor.FindByID(obj.ID)
                    If row Is Nothing Then
                        ' The row is filled before AddVendorRow so that its key and required
                        ' columns already hold values when it joins the table.
                        row = DirectCast(tableVendor.NewRow, VendorDataset.VendorRow)
                        UpdatetableVendorRow(row, obj)
                        tableVendor.AddVendorRow(row)
                    Else
                        UpdatetableVendorRow(row, obj)
                    End If
                ' A changed object with no matching row is ignored. No row is created for it, and
                ' because of the check below its children are skipped too.
                Case obj.isChanged
                    row = tableVendor.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorRow(row, obj)
                    End If
            End Select
            ' Child lists are processed for every vendor that has a row, including unchanged
            ' vendors, so child edits are saved even when the vendor's own fields did not change.
            If Not tableVendor.FindByID(obj.ID) Is Nothing Then
                ' The cast assumes tableVendor belongs to a VendorDataset. Each child table is
                ' taken from that same dataset, so parent and child rows stay in one set of
                ' relations.
                Dim tableVendorInvestigation As VendorDataset.VendorInvestigationDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorInvestigation
                ' Each child loader receives the vendor's current list, its deleted list and the
                ' target table, so inserts, updates and deletes for that child type are all
                ' handled in one call.
                LoadVendorInvestigationList(obj.VendorInvestigationList, obj.VendorInvestigationDeletedList, tableVendorInvestigation)
                Dim tableVendorContact As VendorDataset.VendorContactDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorContact
                LoadVendorContactList(obj.VendorContactList, obj.VendorContactDeletedList, tableVendorContact)
                Dim tableVendorPGFactors As VendorDataset.VendorPGFactorsDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorPGFactors
                LoadVendorPGFactorsList(obj.VendorPGFactorsList, obj.VendorPGFactorsDeletedList, tableVendorPGFactors)
                Dim tableVendorEventLog As VendorDataset.VendorEventLogDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorEventLog
                LoadVendorEventLogList(obj.VendorEventLogList, obj.VendorEventLogDeletedList, tableVendorEventLog)
                Dim tableVendorTraining As VendorDataset.VendorTrainingDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorTraining
                LoadVendorTrainingList(obj.VendorTrainingList, obj.VendorTrainingDeletedList, tableVendorTraining)
                Dim tableVendorEducationalBuy As VendorDataset.VendorEducationalBuyDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorEducationalBuy
                LoadVendorEducationalBuyList(obj.VendorEducationalBuyList, obj.VendorEducationalBuyDeletedList, tableVendorEducationalBuy)
                Dim tableVendorRoutineMonitoring As VendorDataset.VendorRoutineMonitoringDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorRoutineMonitoring
                LoadVendorRoutineMonitoringList(obj.VendorRoutineMonitoringList, obj.VendorRoutineMonitoringDeletedList, tableVendorRoutineMonitoring)
                Dim tableVendorWholesaler As VendorDataset.VendorWholesalerDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorWholesaler
                LoadVendorWholesalerList(obj.VendorWholesalerList, obj.VendorWholesalerDeletedList, tableVendorWholesaler)
                Dim tableVendorFeedback As VendorDataset.VendorFeedbackDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorFeedback
                LoadVendorFeedbackList(obj.VendorFeedbackList, obj.VendorFeedbackDeletedList, tableVendorFeedback)
                Dim tableVendorRisk As VendorDataset.VendorRiskDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorRisk
                LoadVendorRiskList(obj.VendorRiskList, obj.VendorRiskDeletedList, tableVendorRisk)
                Dim tableVendorApplication As VendorDataset.VendorApplicationDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorApplication
                LoadVendorApplicationList(obj.VendorApplicationList, obj.VendorApplicationDeletedList, tableVendorApplication)
                Dim tableVendorMonthlySales As VendorDataset.VendorMonthlySalesDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorMonthlySales
                LoadVendorMonthlySalesList(obj.VendorMonthlySalesList, obj.VendorMonthlySalesDeletedList, tableVendorMonthlySales)
                Dim tableVendorSales As VendorDataset.VendorSalesDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorSales
                LoadVendorSalesList(obj.VendorSalesList, obj.VendorSalesDeletedList, tableVendorSales)
                Dim tableVendorAddress As VendorDataset.VendorAddressDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorAddress
                LoadVendorAddressList(obj.VendorAddressList, obj.VendorAddressDeletedList, tableVendorAddress)
                Dim tableFoodWaiver As VendorDataset.FoodWaiverDataTable = DirectCast(tableVendor.DataSet, VendorDataset).FoodWaiver
                LoadFoodWaiverList(obj.FoodWaiverList, obj.FoodWaiverDeletedList, tableFoodWaiver)
                Dim tableVendor798IncomeTracking As VendorDataset.Vendor798IncomeTrackingDataTable = DirectCast(tableVendor.DataSet, VendorDataset).Vendor798IncomeTracking
                LoadVendor798IncomeTrackingList(obj.Vendor798IncomeTrackingList, obj.Vendor798IncomeTrackingDeletedList, tableVendor798IncomeTracking)
                Dim tableVendorStatus As VendorDataset.VendorStatusDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorStatus
                LoadVendorStatusList(obj.VendorStatusList, obj.VendorStatusDeletedList, tableVendorStatus)
                Dim tableARF As VendorDataset.ARFDataTable = DirectCast(tableVendor.DataSet, VendorDataset).ARF
                LoadARFList(obj.ARFList, obj.ARFDeletedList, tableARF)
                Dim tableVendorOperations As VendorDataset.VendorOperationsDataTable = DirectCast(tableVendor.DataSet, VendorDataset).VendorOperations
                LoadVendorOperationsList(obj.VendorOperationsList, obj.VendorOperationsDeletedList, tableVendorOperations)
                Dim tableScannedDocument As VendorDataset.ScannedDocumentDataTable = DirectCast(tableVendor.DataSet, VendorDataset).ScannedDocument
                LoadScannedDocumentList(obj.ScannedDocumentList, obj.ScannedDocumentDeletedList, tableScannedDocument)
            End If
        Next
        ' Vendor deletions run last. A vendor that appears in both VendorList and
        ' VendorDeletedList is therefore written first and then deleted.
        DeletetableVendorRow(_entity.VendorDeletedList, tableVendor)
    End Sub

#End Region

#Region "Methods generated from Table VENDORINVESTIGATION"

    ''' <summary>
    ''' Converts the investigation rows given for one vendor into VendorInvestigation objects,
    ''' including their nested penalty, activity and appeal lists, and appends them to the supplied
    ''' list. Existing items in that list are kept.
    ''' </summary>
    Private Sub LoadVendorInvestigation(ByVal rows() As VendorDataset.VendorInvestigationRow, ByVal VendorInvestigationList As ServiceList(Of VendorInvestigation))
        Dim curVendorInvestigationRow As VendorDataset.VendorInvestigationRow
        For Each curVendorInvestigationRow In rows
            Dim obj As New VendorInvestigation

            obj.ID = curVendorInvestigationRow.ID
            obj.Vend_ID = curVendorInvestigationRow.Vend_ID
            obj.RecordedDt = curVendorInvestigationRow.RecordedDt
            obj.ReasonCd = curVendorInvestigationRow.ReasonCd
            ' Optional dates and numbers load as Nothing, which leaves the nullable empty. The
            ' matching writer checks HasValue to store null again.
            If curVendorInvestigationRow.IsClosedDtNull Then
                obj.ClosedDt = Nothing
            Else
                obj.ClosedDt = curVendorInvestigationRow.ClosedDt
            End If
            ' Status and sanction codes load as String.Empty when null. Comments and descriptions
            ' load as Nothing. The writer treats both forms as null.
            If curVendorInvestigationRow.IsInvestigativeStatusCdNull Then
                obj.InvestigativeStatusCd = String.Empty
            Else
                obj.InvestigativeStatusCd = curVendorInvestigationRow.InvestigativeStatusCd
            End If
            If curVendorInvestigationRow.IsResultingSanctionCdNull Then
                obj.ResultingSanctionCd = String.Empty
            Else
                obj.ResultingSanctionCd = curVendorInvestigationRow.ResultingSanctionCd
            End If
            ' TicklerIn, AppealedIn and CMPWaiverIn are read without null checks, so these columns
            ' must not be null in the rows passed in.
            obj.TicklerIn = curVendorInvestigationRow.TicklerIn
            obj.AppealedIn = curVendorInvestigationRow.AppealedIn
            obj.CMPWaiverIn = curVendorInvestigationRow.CMPWaiverIn
            If curVendorInvestigationRow.IsCMPReasonCdNull Then
                obj.CMPReasonCd = String.Empty
            Else
                obj.CMPReasonCd = curVendorInvestigationRow.CMPReasonCd
            End If
            If curVendorInvestigationRow.IsCMPAssessmentDtNull Then
                obj.CMPAssessmentDt = Nothing
            Else
                obj.CMPAssessmentDt = curVendorInvestigationRow.CMPAssessmentDt
            End If
            If curVendorInvestigationRow.IsCMP798LineCdNull Then
                obj.CMP798LineCd = String.Empty
            Else
                obj.CMP798LineCd = curVendorInvestigationRow.CMP798LineCd
            End If
            If curVendorInvestigationRow.IsCMPDescriptionNull Then
                obj.CMPDescription = Nothing
            Else
                obj.CMPDescription = curVendorInvestigationRow.CMPDescription
            End If
            If curVendorInvestigationRow.IsCommentsNull Then
                obj.Comments = Nothing
            Else
                obj.Comments = curVendorInvestigationRow.Comments
            End If
            obj.InsertStfpID = curVendorInvestigationRow.InsertStfpID
            obj.InsertDt = curVendorInvestigationRow.InsertDt
            obj.ModifyStfpID = curVendorInvestigationRow.ModifyStfpID
            obj.ModifyDt = curVendorInvestigationRow.ModifyDt
            If curVendorInvestigationRow.IsCMPAssessmentAmtNull Then
                obj.CMPAssessmentAmt = Nothing
            Else
                obj.CMPAssessmentAmt = curVendorInvestigationRow.CMPAssessmentAmt
            End If
            If curVendorInvestigationRow.IsCMPDisqMonthNrNull Then
                obj.CMPDisqMonthNr = Nothing
            Else
                obj.CMPDisqMonthNr = curVendorInvestigationRow.CMPDisqMonthNr
            End If
            If curVendorInvestigationRow.IsOutsideOrgCdNull Then
                obj.OutsideOrgCd = String.Empty
            Else
                obj.OutsideOrgCd = curVendorInvestigationRow.OutsideOrgCd
            End If
            If curVendorInvestigationRow.IsSNAPSanctionCdNull Then
                obj.SNAPSanctionCd = String.Empty
            Else
                obj.SNAPSanctionCd = curVendorInvestigationRow.SNAPSanctionCd
            End If
            If curVendorInvestigationRow.IsWICSanctionCdNull Then
                obj.WICSanctionCd = String.Empty
            Else
                obj.WICSanctionCd = curVendorInvestigationRow.WICSanctionCd
            End If
            If curVendorInvestigationRow.IsReferredToSNAPDtNull Then
                obj.ReferredToSNAPDt = Nothing
            Else
                obj.ReferredToSNAPDt = curVendorInvestigationRow.ReferredToSNAPDt
            End If
            If curVendorInvestigationRow.IsReferredToWICDtNull Then
                obj.ReferredToWICDt = Nothing
            Else
                obj.ReferredToWICDt = curVendorInvestigationRow.ReferredToWICDt
            End If

            ' The grandchild loaders receive rows related to this investigation and append to the
            ' lists on obj. This is the same recursive pattern LoadVendor uses for its children.
            LoadCivilMoneyPenalty(curVendorInvestigationRow.GetCivilMoneyPenaltyRows, obj.CivilMoneyPenaltyList)
            LoadVendorInvestActivity(curVendorInvestigationRow.GetVendorInvestActivityRows, obj.VendorInvestActivityList)
            LoadVendorInvestAppeal(curVendorInvestigationRow.GetVendorInvestAppealRows, obj.VendorInvestAppealList)

            ' The investigation is added only after its nested lists are filled.
            VendorInvestigationList.Add(obj)
        Next
    End Sub


    ''' <summary>
    ''' Copies a VendorInvestigation onto its row using the same rules as UpdatetableVendorRow.
    ''' Empty or Nothing strings and empty nullables become DB null, and audit dates are restamped
    ''' from isNew and isChanged.
    ''' </summary>
    Private Sub UpdatetableVendorInvestigationRow(ByVal row As VendorDataset.VendorInvestigationRow, ByVal obj As VendorInvestigation)
        row.ID = obj.ID
        ' Vend_ID is copied as it is. The row is linked to its vendor only through this value, so
        ' it must match the ID of an existing Vendor row.
        row.Vend_ID = obj.Vend_ID
        row.RecordedDt = obj.RecordedDt
        row.ReasonCd = obj.ReasonCd
        If obj.ClosedDt.HasValue Then
            row.ClosedDt = obj.ClosedDt.Value
        Else
            row.SetClosedDtNull()
        End If
        If obj.InvestigativeStatusCd <> String.Empty Then
            row.InvestigativeStatusCd = obj.InvestigativeStatusCd
        Else
            row.SetInvestigativeStatusCdNull()
        End If
        If obj.ResultingSanctionCd <> String.Empty Then
            row.ResultingSanctionCd = obj.ResultingSanctionCd
        Else
            row.SetResultingSanctionCdNull()
        End If
        row.TicklerIn = obj.TicklerIn
        row.AppealedIn = obj.AppealedIn
        row.CMPWaiverIn = obj.CMPWaiverIn
        If obj.CMPReasonCd <> String.Empty Then
            row.CMPReasonCd = obj.CMPReasonCd
        Else
            row.SetCMPReasonCdNull()
        End If
        If obj.CMPAssessmentDt.HasValue Then
            row.CMPAssessmentDt = obj.CMPAssessmentDt.Value
        Else
            row.SetCMPAssessmentDtNull()
        End If
        If obj.CMP798LineCd <> String.Empty Then
            row.CMP798LineCd = obj.CMP798LineCd
        Else
            row.SetCMP798LineCdNull()
        End If
        If obj.CMPDescription <> String.Empty Then
            row.CMPDescription = obj.CMPDescription
        Else
            row.SetCMPDescriptionNull()
        End If
        If obj.Comments <> String.Empty Then
            row.Comments = obj.Comments
        Else
            row.SetCommentsNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' As with vendors, a new investigation gets the current UTC time as its insert date. An
        ' existing one keeps its loaded InsertDt.
        If obj.isNew = True Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged = True Or obj.isNew = True Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        ' CMPAssessmentAmt and CMPDisqMonthNr are written only when they hold a value. A value of
        ' zero is still written as zero, and only an empty nullable becomes null.
        If obj.CMPAssessmentAmt.HasValue Then
            row.CMPAssessmentAmt = obj.CMPAssessmentAmt.Value
        Else
            row.SetCMPAssessmentAmtNull()
        End If
        If obj.CMPDisqMonthNr.HasValue Then
            row.CMPDisqMonthNr = obj.CMPDisqMonthNr.Value
        Else
            row.SetCMPDisqMonthNrNull()
        End If
        If obj.OutsideOrgCd <> String.Empty Then
            row.OutsideOrgCd = obj.OutsideOrgCd
        Else
            row.SetOutsideOrgCdNull()
        End If
        If obj.SNAPSanctionCd <> String.Empty Then
            row.SNAPSanctionCd = obj.SNAPSanctionCd
        Else
            row.SetSNAPSanctionCdNull()
        End If
        If obj.WICSanctionCd <> String.Empty Then
            row.WICSanctionCd = obj.WICSanctionCd
        Else
            row.SetWICSanctionCdNull()
        End If
        ' The referral dates follow the same HasValue rule, so clearing the nullable on the object
        ' is what sets the column back to null.
        If obj.ReferredToSNAPDt.HasValue Then
            row.ReferredToSNAPDt = obj.ReferredToSNAPDt.Value
        Else
            row.SetReferredToSNAPDtNull()
        End If
        If obj.ReferredToWICDt.HasValue Then
            row.ReferredToWICDt = obj.ReferredToWICDt.Value
        Else
            row.SetReferredToWICDtNull()
        End If
    End Sub

#End Region

End Class
