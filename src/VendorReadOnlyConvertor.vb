' Turns a typed VendorReadOnlyDataset into a VendorReadOnlyDatasetEntity object graph.
' LoadDatasetIntoCollection creates a fresh entity in _entity, walks the VendorReadOnly table and,
' for each live vendor row, builds a VendorReadOnly whose status and operations lists are filled
' from the row's child relations. The private loaders append to the shared _entity field, so they
' must run only after LoadDatasetIntoCollection has reset it. Null columns are mapped by kind:
' Guid ids become a Nullable holding Guid.Empty, checked code strings become String.Empty, and
' other values become Nothing. LoadCollectionIntoDataset only stores the entity it is given.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.BusinessObjects.VendorReadOnlyDatasetEntity

Public Class VendorReadOnlyConvertor

#Region "Member Variables"

    ''' <summary>
    ''' Holds the entity being built, or the one last passed in. Both public methods replace it, so
    ''' concurrent calls on one instance would overwrite each other's entity.
    ''' </summary>
    Private _entity As VendorReadOnlyDatasetEntity

#End Region

#Region "Properties"

    Public Overridable Property Entity() As VendorReadOnlyDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As VendorReadOnlyDatasetEntity)
            _entity = value
        End Set
    End Property

#End Region

#Region "Load"

    ''' <summary>
    ''' Returns a new entity on every call and leaves earlier results untouched. For example, a
    ''' table with three rows, one of them marked Deleted, gives a VendorReadOnlyList of two items.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Datasets.VendorReadOnlyDataset) As VendorReadOnlyDatasetEntity

        _entity = New VendorReadOnlyDatasetEntity

        Dim tableVendorReadOnly As Datasets.VendorReadOnlyDataset.VendorReadOnlyDataTable = thisDataset.VendorReadOnly

        'load the vendor object list
        LoadVendorReadOnly(tableVendorReadOnly)
        Return _entity

    End Function

    ''' <summary>
    ''' Only records the given entity as current. No rows are read from or written to thisDataset.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Datasets.VendorReadOnlyDataset, ByVal entity As VendorReadOnlyDatasetEntity)

        _entity = entity

    End Sub

    Private Sub LoadVendorReadOnly(ByVal tableVendorReadOnly As Datasets.VendorReadOnlyDataset.VendorReadOnlyDataTable)

        ' Rows marked Deleted stay in Rows until AcceptChanges, and reading their columns throws,
        ' so they are skipped before any field is read.
        For Each row As Datasets.VendorReadOnlyDataset.VendorReadOnlyRow In tableVendorReadOnly.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim VendorReadOnly As New VendorReadOnly
            VendorReadOnly.ID = row.ID
            VendorReadOnly.LA_ID = row.LA_ID
            ' A null Guid column becomes a Nullable that holds Guid.Empty, so HasValue is True.
            ' Callers must compare with Guid.Empty to detect "no value".
            If row.IsVOwn_IDNull Then
                VendorReadOnly.VOwn_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                VendorReadOnly.VOwn_ID = New Nullable(Of Guid)(row.VOwn_ID)
            End If
            If row.IsChain_IDNull Then
                VendorReadOnly.Chain_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                VendorReadOnly.Chain_ID = New Nullable(Of Guid)(row.Chain_ID)
            End If
            ' Columns read without an Is…Null check must be non-null, because the typed row
            ' accessor throws on DBNull.
            VendorReadOnly.FFVendorID = row.FFVendorID
            VendorReadOnly.StoreName = row.StoreName
            If row.IsAliasNameNull Then
                VendorReadOnly.AliasName = Nothing
            Else
                VendorReadOnly.AliasName = row.AliasName
            End If
            If row.IsRetailCoordinatorNull Then
                VendorReadOnly.RetailCoordinator = Nothing
            Else
                VendorReadOnly.RetailCoordinator = row.RetailCoordinator
            End If
            ' A null area code becomes String.Empty, while a null phone number just below becomes
            ' Nothing. Callers must test the two differently.
            If row.IsRCPhoneAreaCdNull Then
                VendorReadOnly.RCPhoneAreaCd = String.Empty
            Else
                VendorReadOnly.RCPhoneAreaCd = row.RCPhoneAreaCd
            End If
            If row.IsRCPhoneNrNull Then
                VendorReadOnly.RCPhoneNr = Nothing
            Else
                VendorReadOnly.RCPhoneNr = row.RCPhoneNr
            End If
            VendorReadOnly.InsertStfpID = row.InsertStfpID
            VendorReadOnly.InsertDt = row.InsertDt
            VendorReadOnly.ModifyStfpID = row.ModifyStfpID
            VendorReadOnly.ModifyDt = row.ModifyDt

            '''''''''''''''''''''''''''''''''''''''''''''''
            ' get the child rows
            '''''''''''''''''''''''''''''''''''''''''''''''
            LoadVendorStatusReadOnly(row.GetVendorStatusReadOnlyRows(), VendorReadOnly.VendorStatusReadOnlyList)
            LoadVendorOperationsReadOnly(row.GetVendorOperationsReadOnlyRows(), VendorReadOnly.VendorOperationsReadOnlyList)

            ' The vendor is appended only after its child lists are filled, so every entry in the
            ' list is complete.
            _entity.VendorReadOnlyList.Add(VendorReadOnly)

        Next

    End Sub

    ''' <summary>
    ''' Copies each status child row into the given list in the order the relation returns it.
    ''' RowState is not checked here.
    ''' </summary>
    Private Sub LoadVendorStatusReadOnly(ByVal rows() As Datasets.VendorReadOnlyDataset.VendorStatusReadOnlyRow, ByVal VendorStatusReadOnlyList As ServiceList(Of VendorStatusReadOnly))
        For Each row As Datasets.VendorReadOnlyDataset.VendorStatusReadOnlyRow In rows
            Dim obj As New VendorStatusReadOnly
            obj.ID = row.ID
            obj.Vend_ID = row.Vend_ID
            obj.VendorStatusCd = row.VendorStatusCd
            ' A null reason code becomes String.Empty rather than Nothing, which matches the other
            ' code columns.
            If row.IsStatusChgReasonCdNull Then
                obj.StatusChgReasonCd = String.Empty
            Else
                obj.StatusChgReasonCd = row.StatusChgReasonCd
            End If
            obj.RecordedDt = row.RecordedDt
            obj.AppealedIneligIn = row.AppealedIneligIn
            ' Assigning Nothing to the Nullable(Of Date) property leaves it without a value when
            ' the column is null.
            If row.IsDisqualificationEndDtNull Then
                obj.DisqualificationEndDt = Nothing
            Else
                obj.DisqualificationEndDt = row.DisqualificationEndDt
            End If

            VendorStatusReadOnlyList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Maps each operations child row field by field into the given list. Strings, dates and times
    ''' that are null become Nothing, and on a value-typed property that gives its default.
    ''' </summary>
    Private Sub LoadVendorOperationsReadOnly(ByVal rows() As Datasets.VendorReadOnlyDataset.VendorOperationsReadOnlyRow, ByVal VendorOperationsReadOnlyList As ServiceList(Of VendorOperationsReadOnly))
        For Each row As Datasets.VendorReadOnlyDataset.VendorOperationsReadOnlyRow In rows
            Dim obj As New VendorOperationsReadOnly
            obj.RecordedDt = row.RecordedDt
            obj.Vend_ID = row.Vend_ID
            If row.IsBusinessYearStartDtNull Then
                obj.BusinessYearStartDt = Nothing
            Else
                obj.BusinessYearStartDt = row.BusinessYearStartDt
            End If
            If row.IsBusinessYearEndDtNull Then
                obj.BusinessYearEndDt = Nothing
            Else
                obj.BusinessYearEndDt = row.BusinessYearEndDt
            End If
            If row.IsLicenseNrNull Then
                obj.LicenseNr = Nothing
            Else
                obj.LicenseNr = row.LicenseNr
            End If
            If row.IsStateAbbreviationNull Then
                obj.StateAbbreviation = Nothing
            Else
                obj.StateAbbreviation = row.StateAbbreviation
            End If
            If row.IsTipStoreTypeCdNull Then
                obj.TipStoreTypeCd = String.Empty
            Else
                obj.TipStoreTypeCd = row.TipStoreTypeCd
            End If
            If row.IsFoodStampIDNull Then
                obj.FoodStampID = Nothing
            Else
                obj.FoodStampID = row.FoodStampID
            End If
            If row.IsPriceSurveyPrintInNull Then
                obj.PriceSurveyPrintIn = Nothing
            Else
                obj.PriceSurveyPrintIn = row.PriceSurveyPrintIn
            End If
            If row.IsScannersCdNull Then
                obj.ScannersCd = String.Empty
            Else
                obj.ScannersCd = row.ScannersCd
            End If
            If row.IsScansWICFoodsCdNull Then
                obj.ScansWICFoodsCd = String.Empty
            Else
                obj.ScansWICFoodsCd = row.ScansWICFoodsCd
            End If
            If row.IsEBTLanesNrNull Then
                obj.EBTLanesNr = Nothing
            Else
                obj.EBTLanesNr = row.EBTLanesNr
            End If
            ' The day flags and AllDayIn are read unchecked, so those columns must be non-null.
            obj.SundayIn = row.SundayIn
            obj.MondayIn = row.MondayIn
            obj.TuesdayIn = row.TuesdayIn
            obj.WednesdayIn = row.WednesdayIn
            obj.ThursdayIn = row.ThursdayIn
            obj.FridayIn = row.FridayIn
            obj.SaturdayIn = row.SaturdayIn
            obj.AllDayIn = row.AllDayIn
            ' Each begin and end time is null-checked on its own, apart from the day flags. A day
            ' flagged True can therefore still carry no times.
            If row.IsSundayBeginTimeNull Then
                obj.SundayBeginTime = Nothing
            Else
                obj.SundayBeginTime = row.SundayBeginTime
            End If
            If row.IsSundayEndTimeNull Then
                obj.SundayEndTime = Nothing
            Else
                obj.SundayEndTime = row.SundayEndTime
            End If
            If row.IsMondayBeginTimeNull Then
                obj.MondayBeginTime = Nothing
            Else
                obj.MondayBeginTime = row.MondayBeginTime
            End If
            If row.IsMondayEndTimeNull Then
                obj.MondayEndTime = Nothing
            Else
                obj.MondayEndTime = row.MondayEndTime
            End If
            If row.IsTuesdayBeginTimeNull Then
                obj.TuesdayBeginTime = Nothing
            Else
                obj.TuesdayBeginTime = row.TuesdayBeginTime
            End If
            If row.IsTuesdayEndTimeNull Then
                obj.TuesdayEndTime = Nothing
            Else
                obj.TuesdayEndTime = row.TuesdayEndTime
            End If
            If row.IsWednesdayBeginTimeNull Then
                obj.WednesdayBeginTime = Nothing
            Else
                obj.WednesdayBeginTime = row.WednesdayBeginTime
            End If
            If row.IsWednesdayEndTimeNull Then
                obj.WednesdayEndTime = Nothing
            Else
                obj.WednesdayEndTime = row.WednesdayEndTime
            End If
            If row.IsThursdayBeginTimeNull Then
                obj.ThursdayBeginTime = Nothing
            Else
                obj.ThursdayBeginTime = row.ThursdayBeginTime
            End If
            If row.IsThursdayEndTimeNull Then
                obj.ThursdayEndTime = Nothing
            Else
                obj.ThursdayEndTime = row.ThursdayEndTime
            End If
            If row.IsFridayBeginTimeNull Then
                obj.FridayBeginTime = Nothing
            Else
                obj.FridayBeginTime = row.FridayBeginTime
            End If
            If row.IsFridayEndTimeNull Then
                obj.FridayEndTime = Nothing
            Else
                obj.FridayEndTime = row.FridayEndTime
            End If
            If row.IsSaturdayBeginTimeNull Then
                obj.SaturdayBeginTime = Nothing
            Else
                obj.SaturdayBeginTime = row.SaturdayBeginTime
            End If
            If row.IsSaturdayEndTimeNull Then
                obj.SaturdayEndTime = Nothing
            Else
                obj.SaturdayEndTime = row.SaturdayEndTime
            End If
            obj.ACHIn = row.ACHIn
            If row.IsACHDataCdNull Then
                obj.ACHDataCd = String.Empty
            Else
                obj.ACHDataCd = row.ACHDataCd
            End If
            ' The ACH bank name and numbers become Nothing when null, while ACHDataCd above
            ' becomes String.Empty.
            If row.IsACHBankNameNull Then
                obj.ACHBankName = Nothing
            Else
                obj.ACHBankName = row.ACHBankName
            End If
            If row.IsACHRoutingNumberNull Then
                obj.ACHRoutingNumber = Nothing
            Else
                obj.ACHRoutingNumber = row.ACHRoutingNumber
            End If
            If row.IsACHAccountNumberNull Then
                obj.ACHAccountNumber = Nothing
            Else
                obj.ACHAccountNumber = row.ACHAccountNumber
            End If
            ' The institution ids follow the Guid rule: null becomes Guid.Empty wrapped in a
            ' Nullable.
            If row.IsForwardInstitutionIDNull Then
                obj.ForwardInstitutionID = New Nullable(Of Guid)(Guid.Empty)
            Else
                obj.ForwardInstitutionID = New Nullable(Of Guid)(row.ForwardInstitutionID)
            End If
            If row.IsAcquiringInstitutionIDNull Then
                obj.AcquiringInstitutionID = New Nullable(Of Guid)(Guid.Empty)
            Else
                obj.AcquiringInstitutionID = New Nullable(Of Guid)(row.AcquiringInstitutionID)
            End If

            ' The audit fields and ID are copied unchanged, and the ID is assigned last.
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            obj.ModifyStfpID = row.ModifyStfpID
            obj.ModifyDt = row.ModifyDt
            obj.ID = row.ID


            VendorOperationsReadOnlyList.Add(obj)
        Next
    End Sub


#End Region

End Class
