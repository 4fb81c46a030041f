' Converts between service-layer business objects and rows of the typed vendor dataset for ARFD5,
' vendor-operations and scanned-document records. For ARFD5 and vendor operations, the
' Update...Row methods copy one object into one row and turn absent values into database nulls.
' The Load...List methods walk an object list, adding rows for new objects and refreshing rows for
' changed ones, then delete the rows named in a separate deleted list. In the other direction,
' LoadVendorOperations and LoadScannedDocument build fresh objects from rows and append them to a
' caller's list, turning nulls into Nothing, String.Empty or Guid.Empty. For vendor operations,
' the save-side checks turn those placeholders back into nulls, so a null read by the load method
' is written back as null.
Imports TALMEBEX.Services.Base.BusinessObjects

Partial Public Class VendorConvertor

    ''' <summary>
    ''' Copies every ARFD5 field into the given row, which may be freshly created or already in the
    ''' table. Optional values become database nulls through the generated Set...Null methods
    ''' instead of being stored as empty values. That covers a VendorAdj_ID that is missing or
    ''' Guid.Empty, a missing card number, trace number or date, and any string that is null or "".
    ''' AdjustCd, AdjustAmt, AdjustMemo and InsertStfpID are written without a check.
    ''' </summary>
    Private Sub UpdatetableARFD5Row(ByVal row As Datasets.VendorDataset.ARFD5Row, ByVal obj As ARFD5)

        ' The ID is always assigned; for a row the callers found by ID, this rewrites the same key
        ' value.
        row.ID = obj.ID
        row.ARF_ID = obj.ARF_ID

        ' Both a missing value and Guid.Empty mean no adjustment link, so Guid.Empty is never
        ' stored in this column; AndAlso skips the Guid.Empty comparison when no value is present.
        If Not obj.VendorAdj_ID Is Nothing AndAlso Not obj.VendorAdj_ID.Equals(Guid.Empty) Then
            row.VendorAdj_ID = obj.VendorAdj_ID
        Else
            row.SetVendorAdj_IDNull()
        End If
        row.AdjustCd = obj.AdjustCd
        row.AdjustAmt = obj.AdjustAmt

        If Not obj.CardNr Is Nothing Then
            row.CardNr = obj.CardNr
        Else
            row.SetCardNrNull()
        End If

        ' String columns test IsNullOrEmpty rather than Is Nothing, so "" and Nothing both store a
        ' null, and an empty string cannot survive a round trip through this method.
        If Not String.IsNullOrEmpty(obj.OrigMessageTypeCd) Then
            row.OrigMessageTypeCd = obj.OrigMessageTypeCd
        Else
            row.SetOrigMessageTypeCdNull()
        End If

        If Not obj.OrigSysTraceAuditNr Is Nothing Then
            row.OrigSysTraceAuditNr = obj.OrigSysTraceAuditNr
        Else
            row.SetOrigSysTraceAuditNrNull()
        End If

        If Not String.IsNullOrEmpty(obj.OrigAcqInstID) Then
            row.OrigAcqInstID = obj.OrigAcqInstID
        Else
            row.SetOrigAcqInstIDNull()
        End If

        row.AdjustMemo = obj.AdjustMemo
        row.InsertStfpID = obj.InsertStfpID

        ' The insert stamp is read from the UTC clock only for an object flagged isNew; an
        ' existing object carries its stored InsertDt over, so saving it again does not move the
        ' insert time.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If

        If Not obj.OrigDtTime Is Nothing Then
            row.OrigDtTime = obj.OrigDtTime
        Else
            row.SetOrigDtTimeNull()
        End If

        If Not String.IsNullOrEmpty(obj.MessageTypeCd) Then
            row.MessageTypeCd = obj.MessageTypeCd
        Else
            row.SetMessageTypeCdNull()
        End If

        If Not String.IsNullOrEmpty(obj.MRCCd) Then
            row.MRCCd = obj.MRCCd
        Else
            row.SetMRCCdNull()
        End If

        If Not obj.TransmissionDtTime Is Nothing Then
            row.TransmissionDtTime = obj.TransmissionDtTime
        Else
            row.SetTransmissionDtTimeNull()
        End If

        If Not obj.LocalTxnDtTime Is Nothing Then
            row.LocalTxnDtTime = obj.LocalTxnDtTime
        Else
            row.SetLocalTxnDtTimeNull()
        End If

        If Not String.IsNullOrEmpty(obj.InitiatingUserID) Then
            row.InitiatingUserID = obj.InitiatingUserID
        Else
            row.SetInitiatingUserIDNull()
        End If
        If Not String.IsNullOrEmpty(obj.WorkstationID) Then
            row.WorkstationID = obj.WorkstationID
        Else
            row.SetWorkstationIDNull()
        End If
        If Not String.IsNullOrEmpty(obj.ARFName) Then
            row.ARFName = obj.ARFName
        Else
            row.SetARFNameNull()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the table row whose ID matches each object in the list. An object with no matching
    ''' row is skipped without error, so IDs that were never loaded or are already gone do not
    ''' throw. Under ADO.NET rules, a row still in the Added state is removed from the table at
    ''' once. Other rows stay in the Deleted state until changes are accepted, so a later update can
    ''' still issue the delete.
    ''' </summary>
    Private Sub DeletetableARFD5Row(ByVal ARFD5List As ServiceList(Of ARFD5), ByVal tableARFD5 As Datasets.VendorDataset.ARFD5DataTable)

        For Each _ARFD5 As ARFD5 In ARFD5List
            Dim _ARFD5Row As Datasets.VendorDataset.ARFD5Row = tableARFD5.FindByID(_ARFD5.ID)
            If Not _ARFD5Row Is Nothing Then
                _ARFD5Row.Delete()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Deletes each row in the array. The array is a separate collection from the table's Rows, so
    ''' deleting while iterating does not disturb the loop, even when an Added row is removed
    ''' outright. An empty array does nothing.
    ''' </summary>
    Private Sub DeletetableARFD5Row(ByVal rows() As Datasets.VendorDataset.ARFD5Row)

        For Each row As Datasets.VendorDataset.ARFD5Row In rows
            row.Delete()
        Next

    End Sub

    ''' <summary>
    ''' Despite the Load name, data flows from the objects into the table. Each object in ARFD5List
    ''' is matched to its row by ID and written through UpdatetableARFD5Row. Then every object in
    ''' ARFD5DeletedList has its row deleted. Objects flagged neither new nor changed leave the
    ''' table untouched.
    ''' </summary>
    Private Sub LoadARFD5List(ByVal ARFD5List As ServiceList(Of ARFD5), ByVal ARFD5DeletedList As ServiceList(Of ARFD5), ByVal tableARFD5 As Datasets.VendorDataset.ARFD5DataTable)

        ' Deletions run after this loop, so an ID that appears in both lists ends up deleted. For
        ' example, a new object X that is also in the deleted list is added here, and then its
        ' Added row is removed entirely.
        For Each _ARFD5 As ARFD5 In ARFD5List
            ' Select Case True runs the first case whose flag is True, so an object that is both
            ' isNew and isChanged takes only the new-object branch.
            Select Case True
                Case _ARFD5.isNew
                    ' A new object may already have a row, for example when this method runs twice
                    ' over the same list. Updating that row instead of adding another avoids a
                    ' second row with the same key, which the keyed table behind FindByID would
                    ' reject with a constraint error.
                    Dim row As Datasets.VendorDataset.ARFD5Row = tableARFD5.FindByID(_ARFD5.ID)
                    If row Is Nothing Then
                        ' The row is filled before AddARFD5Row attaches it, so its key and
                        ' required columns are set when the table checks constraints on insert.
                        row = tableARFD5.NewRow
                        UpdatetableARFD5Row(row, _ARFD5)
                        tableARFD5.AddARFD5Row(row)
                    Else
                        UpdatetableARFD5Row(row, _ARFD5)
                    End If
                Case _ARFD5.isChanged
                    ' A changed object with no row in the table is skipped, not inserted; only
                    ' isNew objects create rows.
                    Dim row As Datasets.VendorDataset.ARFD5Row = tableARFD5.FindByID(_ARFD5.ID)
                    If Not row Is Nothing Then
                        UpdatetableARFD5Row(row, _ARFD5)
                    End If
            End Select

            tableARFD5.FindByID(_ARFD5.ID)

        Next

        'Delete:
        DeletetableARFD5Row(ARFD5DeletedList, tableARFD5)

    End Sub

    ''' <summary>
    ''' Builds one VendorOperations object per row, in array order, and appends each to the caller's
    ''' list without clearing it first. Nullable columns are mapped one by one: most become Nothing,
    ''' several code strings become String.Empty, and the two institution IDs become Guid.Empty.
    ''' Columns read without a null test (ID, RecordedDt, Vend_ID, the day flags, ACHIn and the
    ''' insert/modify fields) are expected to hold values, since a generated typed-row property
    ''' throws when its column is null.
    ''' </summary>
    Private Sub LoadVendorOperations(ByVal rows() As Datasets.VendorDataset.VendorOperationsRow, ByVal VendorOperationsList As ServiceList(Of VendorOperations))

        For Each row As Datasets.VendorDataset.VendorOperationsRow In rows
            Dim _vndrOp As New VendorOperations

            _vndrOp.ID = row.ID
            _vndrOp.RecordedDt = row.RecordedDt
            _vndrOp.Vend_ID = row.Vend_ID
            If row.IsBusinessYearStartDtNull = True Then
                _vndrOp.BusinessYearStartDt = Nothing
            Else
                _vndrOp.BusinessYearStartDt = row.BusinessYearStartDt
            End If
            If row.IsBusinessYearEndDtNull = True Then
                _vndrOp.BusinessYearEndDt = Nothing
            Else
                _vndrOp.BusinessYearEndDt = row.BusinessYearEndDt
            End If
            If row.IsLicenseNrNull = True Then
                _vndrOp.LicenseNr = Nothing
            Else
                _vndrOp.LicenseNr = row.LicenseNr
            End If
            If row.IsStateAbbreviationNull = True Then
                _vndrOp.StateAbbreviation = Nothing
            Else
                _vndrOp.StateAbbreviation = row.StateAbbreviation
            End If
            ' Code columns like this one load as String.Empty rather than Nothing.
            ' UpdatetableVendorOperationsRow treats both alike through IsNullOrEmpty, so a null
            ' column read here is written back as null.
            If row.IsTipStoreTypeCdNull = True Then
                _vndrOp.TipStoreTypeCd = String.Empty
            Else
                _vndrOp.TipStoreTypeCd = row.TipStoreTypeCd
            End If
            If row.IsFoodStampIDNull = True Then
                _vndrOp.FoodStampID = Nothing
            Else
                _vndrOp.FoodStampID = row.FoodStampID
            End If
            If row.IsPriceSurveyPrintInNull = True Then
                _vndrOp.PriceSurveyPrintIn = Nothing
            Else
                _vndrOp.PriceSurveyPrintIn = row.PriceSurveyPrintIn
            End If
            If row.IsScannersCdNull = True Then
                _vndrOp.ScannersCd = String.Empty
            Else
                _vndrOp.ScannersCd = row.ScannersCd
            End If
            If row.IsScansWICFoodsCdNull = True Then
                _vndrOp.ScansWICFoodsCd = String.Empty
            Else
                _vndrOp.ScansWICFoodsCd = row.ScansWICFoodsCd
            End If
            If row.IsEBTLanesNrNull = True Then
                _vndrOp.EBTLanesNr = Nothing
            Else
                _vndrOp.EBTLanesNr = row.EBTLanesNr
            End If

            ' The day flags and AllDayIn are copied straight across. The begin and end times below
            ' are nullable independently of these flags, so a day can be flagged with no hours
            ' recorded, or have hours with the flag off.
            _vndrOp.SundayIn = row.SundayIn
            _vndrOp.MondayIn = row.MondayIn
            _vndrOp.TuesdayIn = row.TuesdayIn
            _vndrOp.WednesdayIn = row.WednesdayIn
            _vndrOp.ThursdayIn = row.ThursdayIn
            _vndrOp.FridayIn = row.FridayIn
            _vndrOp.SaturdayIn = row.SaturdayIn
            _vndrOp.AllDayIn = row.AllDayIn

            If row.IsSundayBeginTimeNull = True Then
                _vndrOp.SundayBeginTime = Nothing
            Else
                _vndrOp.SundayBeginTime = row.SundayBeginTime
            End If
            If row.IsSundayEndTimeNull = True Then
                _vndrOp.SundayEndTime = Nothing
            Else
                _vndrOp.SundayEndTime = row.SundayEndTime
            End If
            If row.IsMondayBeginTimeNull = True Then
                _vndrOp.MondayBeginTime = Nothing
            Else
                _vndrOp.MondayBeginTime = row.MondayBeginTime
            End If
            If row.IsMondayEndTimeNull = True Then
                _vndrOp.MondayEndTime = Nothing
            Else
                _vndrOp.MondayEndTime = row.MondayEndTime
            End If
            If row.IsTuesdayBeginTimeNull = True Then
                _vndrOp.TuesdayBeginTime = Nothing
            Else
                _vndrOp.TuesdayBeginTime = row.TuesdayBeginTime
            End If
            If row.IsTuesdayEndTimeNull = True Then
                _vndrOp.TuesdayEndTime = Nothing
            Else
                _vndrOp.TuesdayEndTime = row.TuesdayEndTime
            End If
            If row.IsWednesdayBeginTimeNull = True Then
                _vndrOp.WednesdayBeginTime = Nothing
            Else
                _vndrOp.WednesdayBeginTime = row.WednesdayBeginTime
            End If
            If row.IsWednesdayEndTimeNull = True Then
                _vndrOp.WednesdayEndTime = Nothing
            Else
                _vndrOp.WednesdayEndTime = row.WednesdayEndTime
            End If
            If row.IsThursdayBeginTimeNull = True Then
                _vndrOp.ThursdayBeginTime = Nothing
            Else
                _vndrOp.ThursdayBeginTime = row.ThursdayBeginTime
            End If
            If row.IsThursdayEndTimeNull = True Then
                _vndrOp.ThursdayEndTime = Nothing
            Else
                _vndrOp.ThursdayEndTime = row.ThursdayEndTime
            End If
            If row.IsFridayBeginTimeNull = True Then
                _vndrOp.FridayBeginTime = Nothing
            Else
                _vndrOp.FridayBeginTime = row.FridayBeginTime
            End If
            If row.IsFridayEndTimeNull = True Then
                _vndrOp.FridayEndTime = Nothing
            Else
                _vndrOp.FridayEndTime = row.FridayEndTime
            End If
            If row.IsSaturdayBeginTimeNull = True Then
                _vndrOp.SaturdayBeginTime = Nothing
            Else
                _vndrOp.SaturdayBeginTime = row.SaturdayBeginTime
            End If
            If row.IsSaturdayEndTimeNull = True Then
                _vndrOp.SaturdayEndTime = Nothing
            Else
                _vndrOp.SaturdayEndTime = row.SaturdayEndTime
            End If
            _vndrOp.ACHIn = row.ACHIn
            If row.IsACHDataCdNull = True Then
                _vndrOp.ACHDataCd = String.Empty
            Else
                _vndrOp.ACHDataCd = row.ACHDataCd
            End If
            If row.IsACHBankNameNull = True Then
                _vndrOp.ACHBankName = Nothing
            Else
                _vndrOp.ACHBankName = row.ACHBankName
            End If
            If row.IsACHRoutingNumberNull = True Then
                _vndrOp.ACHRoutingNumber = Nothing
            Else
                _vndrOp.ACHRoutingNumber = row.ACHRoutingNumber
            End If
            If row.IsACHAccountNumberNull = True Then
                _vndrOp.ACHAccountNumber = Nothing
            Else
                _vndrOp.ACHAccountNumber = row.ACHAccountNumber
            End If
            ' A null institution ID loads as Guid.Empty rather than Nothing. On save, Guid.Empty
            ' is turned back into a null, so a null ForwardInstitutionID read here is stored as
            ' null again, not as Guid.Empty.
            If row.IsForwardInstitutionIDNull = True Then
                _vndrOp.ForwardInstitutionID = Guid.Empty
            Else
                _vndrOp.ForwardInstitutionID = row.ForwardInstitutionID
            End If
            If row.IsAcquiringInstitutionIDNull = True Then
                _vndrOp.AcquiringInstitutionID = Guid.Empty
            Else
                _vndrOp.AcquiringInstitutionID = row.AcquiringInstitutionID
            End If
            If row.IsECRSystemCdNull = True Then
                _vndrOp.ECRSystemCd = String.Empty
            Else
                _vndrOp.ECRSystemCd = row.ECRSystemCd
            End If
            If row.IsVersion4InNull = True Then
                _vndrOp.Version4In = Nothing
            Else
                _vndrOp.Version4In = row.Version4In
            End If
            _vndrOp.InsertStfpID = row.InsertStfpID
            _vndrOp.InsertDt = row.InsertDt
            _vndrOp.ModifyStfpID = row.ModifyStfpID
            _vndrOp.ModifyDt = row.ModifyDt
            If row.IsTimeZoneNull = True Then
                _vndrOp.TimeZone = Nothing
            Else
                _vndrOp.TimeZone = row.TimeZone
            End If
            If row.IsACHAcctTypeCdNull = True Then
                _vndrOp.ACHAcctTypeCd = String.Empty
            Else
                _vndrOp.ACHAcctTypeCd = row.ACHAcctTypeCd
            End If
            If row.IsAPLTypeCdNull = True Then
                _vndrOp.APLTypeCd = String.Empty
            Else
                _vndrOp.APLTypeCd = row.APLTypeCd
            End If
            If row.IsFoodDeliveryMethodCdNull = True Then
                _vndrOp.FoodDeliveryMethodCd = String.Empty
            Else
                _vndrOp.FoodDeliveryMethodCd = row.FoodDeliveryMethodCd
            End If
            If row.IsRetailCategoryCdNull = True Then
                _vndrOp.RetailCategoryCd = String.Empty
            Else
                _vndrOp.RetailCategoryCd = row.RetailCategoryCd
            End If
            If row.IsMobileVendorInNull = True Then
                _vndrOp.MobileVendorIn = Nothing
            Else
                _vndrOp.MobileVendorIn = row.MobileVendorIn
            End If
            If row.IsOnlineVendorInNull = True Then
                _vndrOp.OnlineVendorIn = Nothing
            Else
                _vndrOp.OnlineVendorIn = row.OnlineVendorIn
            End If
            If row.IsOOOInStoreInNull = True Then
                _vndrOp.OOOInStoreIn = Nothing
            Else
                _vndrOp.OOOInStoreIn = row.OOOInStoreIn
            End If
            If row.IsOOODeliveryInNull = True Then
                _vndrOp.OOODeliveryIn = Nothing
            Else
                _vndrOp.OOODeliveryIn = row.OOODeliveryIn
            End If
            If row.IsOOOCashierInNull = True Then
                _vndrOp.OOOCashierIn = Nothing
            Else
                _vndrOp.OOOCashierIn = row.OOOCashierIn
            End If
            If row.IsOOOInternetInNull = True Then
                _vndrOp.OOOInternetIn = Nothing
            Else
                _vndrOp.OOOInternetIn = row.OOOInternetIn
            End If
            If row.IsContractorNmNull = True Then
                _vndrOp.ContractorNm = Nothing
            Else
                _vndrOp.ContractorNm = row.ContractorNm
            End If

            ' Nothing in this method sets isNew or isChanged, so each object keeps whatever flags
            ' a freshly constructed VendorOperations has.
            VendorOperationsList.Add(_vndrOp)
        Next

    End Sub

    ''' <summary>
    ''' Writes a VendorOperations object into a row, the reverse mapping of LoadVendorOperations.
    ''' Nullable dates, numbers and flags become database null only when the object holds Nothing.
    ''' Strings become null when they are null or empty. The institution IDs become null when they
    ''' are missing or Guid.Empty. Required columns are assigned directly, and the two audit dates
    ''' are stamped from the clock depending on the object's flags.
    ''' </summary>
    Private Sub UpdatetableVendorOperationsRow(ByVal row As Datasets.VendorDataset.VendorOperationsRow, ByVal obj As VendorOperations)

        row.ID = obj.ID
        row.RecordedDt = obj.RecordedDt
        row.Vend_ID = obj.Vend_ID

        ' Non-string optional fields are tested only with Is Nothing, so any real value, including
        ' zero or False, is stored as that value.
        If Not obj.BusinessYearStartDt Is Nothing Then
            row.BusinessYearStartDt = obj.BusinessYearStartDt
        Else
            row.SetBusinessYearStartDtNull()
        End If

        If Not obj.BusinessYearEndDt Is Nothing Then
            row.BusinessYearEndDt = obj.BusinessYearEndDt
        Else
            row.SetBusinessYearEndDtNull()
        End If
        ' LicenseNr loads as Nothing when null, and an empty string here is also stored as null,
        ' so "" and null cannot be told apart after saving.
        If Not String.IsNullOrEmpty(obj.LicenseNr) Then
            row.LicenseNr = obj.LicenseNr
        Else
            row.SetLicenseNrNull()
        End If
        If Not String.IsNullOrEmpty(obj.StateAbbreviation) Then
            row.StateAbbreviation = obj.StateAbbreviation
        Else
            row.SetStateAbbreviationNull()
        End If
        If Not String.IsNullOrEmpty(obj.TipStoreTypeCd) Then
            row.TipStoreTypeCd = obj.TipStoreTypeCd
        Else
            row.SetTipStoreTypeCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.FoodStampID) Then
            row.FoodStampID = obj.FoodStampID
        Else
            row.SetFoodStampIDNull()
        End If
        If Not obj.PriceSurveyPrintIn Is Nothing Then
            row.PriceSurveyPrintIn = obj.PriceSurveyPrintIn
        Else
            row.SetPriceSurveyPrintInNull()
        End If
        If Not String.IsNullOrEmpty(obj.ScannersCd) Then
            row.ScannersCd = obj.ScannersCd
        Else
            row.SetScannersCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.ScansWICFoodsCd) Then
            row.ScansWICFoodsCd = obj.ScansWICFoodsCd
        Else
            row.SetScansWICFoodsCdNull()
        End If
        ' For example, an EBTLanesNr of 0 is written as 0, and only Nothing produces a null
        ' column.
        If Not obj.EBTLanesNr Is Nothing Then
            row.EBTLanesNr = obj.EBTLanesNr
        Else
            row.SetEBTLanesNrNull()
        End If

        row.SundayIn = obj.SundayIn
        row.MondayIn = obj.MondayIn
        row.TuesdayIn = obj.TuesdayIn
        row.WednesdayIn = obj.WednesdayIn
        row.ThursdayIn = obj.ThursdayIn
        row.FridayIn = obj.FridayIn
        row.SaturdayIn = obj.SaturdayIn
        row.AllDayIn = obj.AllDayIn

        If Not obj.SundayBeginTime Is Nothing Then
            row.SundayBeginTime = obj.SundayBeginTime
        Else
            row.SetSundayBeginTimeNull()
        End If

        If Not obj.SundayEndTime Is Nothing Then
            row.SundayEndTime = obj.SundayEndTime
        Else
            row.SetSundayEndTimeNull()
        End If

        If Not obj.MondayBeginTime Is Nothing Then
            row.MondayBeginTime = obj.MondayBeginTime
        Else
            row.SetMondayBeginTimeNull()
        End If

        If Not obj.MondayEndTime Is Nothing Then
            row.MondayEndTime = obj.MondayEndTime
        Else
            row.SetMondayEndTimeNull()
        End If

        If Not obj.TuesdayBeginTime Is Nothing Then
            row.TuesdayBeginTime = obj.TuesdayBeginTime
        Else
            row.SetTuesdayBeginTimeNull()
        End If

        If Not obj.TuesdayEndTime Is Nothing Then
            row.TuesdayEndTime = obj.TuesdayEndTime
        Else
            row.SetTuesdayEndTimeNull()
        End If

        If Not obj.WednesdayBeginTime Is Nothing Then
            row.WednesdayBeginTime = obj.WednesdayBeginTime
        Else
            row.SetWednesdayBeginTimeNull()
        End If

        If Not obj.WednesdayEndTime Is Nothing Then
            row.WednesdayEndTime = obj.WednesdayEndTime
        Else
            row.SetWednesdayEndTimeNull()
        End If

        If Not obj.ThursdayBeginTime Is Nothing Then
            row.ThursdayBeginTime = obj.ThursdayBeginTime
        Else
            row.SetThursdayBeginTimeNull()
        End If

        If Not obj.ThursdayEndTime Is Nothing Then
            row.ThursdayEndTime = obj.ThursdayEndTime
        Else
            row.SetThursdayEndTimeNull()
        End If

        If Not obj.FridayBeginTime Is Nothing Then
            row.FridayBeginTime = obj.FridayBeginTime
        Else
            row.SetFridayBeginTimeNull()
        End If

        If Not obj.FridayEndTime Is Nothing Then
            row.FridayEndTime = obj.FridayEndTime
        Else
            row.SetFridayEndTimeNull()
        End If

        If Not obj.SaturdayBeginTime Is Nothing Then
            row.SaturdayBeginTime = obj.SaturdayBeginTime
        Else
            row.SetSaturdayBeginTimeNull()
        End If

        If Not obj.SaturdayEndTime Is Nothing Then
            row.SaturdayEndTime = obj.SaturdayEndTime
        Else
            row.SetSaturdayEndTimeNull()
        End If
        row.ACHIn = obj.ACHIn
        If Not String.IsNullOrEmpty(obj.ACHDataCd) Then
            row.ACHDataCd = obj.ACHDataCd
        Else
            row.SetACHDataCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHBankName) Then
            row.ACHBankName = obj.ACHBankName
        Else
            row.SetACHBankNameNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHRoutingNumber) Then
            row.ACHRoutingNumber = obj.ACHRoutingNumber
        Else
            row.SetACHRoutingNumberNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHAccountNumber) Then
            row.ACHAccountNumber = obj.ACHAccountNumber
        Else
            row.SetACHAccountNumberNull()
        End If
        ' Guid.Empty is the value LoadVendorOperations uses for a null institution ID, so both
        ' Guid.Empty and Nothing are written back as null here.
        If Not obj.ForwardInstitutionID Is Nothing AndAlso Not obj.ForwardInstitutionID.Equals(Guid.Empty) Then
            row.ForwardInstitutionID = obj.ForwardInstitutionID
        Else
            row.SetForwardInstitutionIDNull()
        End If
        If Not obj.AcquiringInstitutionID Is Nothing AndAlso Not obj.AcquiringInstitutionID.Equals(Guid.Empty) Then
            row.AcquiringInstitutionID = obj.AcquiringInstitutionID
        Else
            row.SetAcquiringInstitutionIDNull()
        End If
        If Not String.IsNullOrEmpty(obj.ECRSystemCd) Then
            row.ECRSystemCd = obj.ECRSystemCd
        Else
            row.SetECRSystemCdNull()
        End If
        If Not obj.Version4In Is Nothing Then
            row.Version4In = obj.Version4In
        Else
            row.SetVersion4InNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' InsertDt comes from the UTC clock only for an isNew object, so an existing record keeps
        ' the insert time it was loaded with.
        If obj.isNew = True Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' ModifyStfpID is always copied from the object; this method never fills it in, so
        ' whatever staff ID the object holds is written.
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is re-stamped for new or changed objects, while an unchanged loaded object
        ' keeps the ModifyDt it was read with. For a new object, InsertDt and ModifyDt come from
        ' two separate clock reads, so they can differ slightly. Or evaluates both flags, which
        ' has no side effect here.
        If obj.isChanged = True Or obj.isNew = True Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        If Not String.IsNullOrEmpty(obj.TimeZone) Then
            row.TimeZone = obj.TimeZone
        Else
            row.SetTimeZoneNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHAcctTypeCd) Then
            row.ACHAcctTypeCd = obj.ACHAcctTypeCd
        Else
            row.SetACHAcctTypeCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.APLTypeCd) Then
            row.APLTypeCd = obj.APLTypeCd
        Else
            row.SetAPLTypeCdNull()
        End If

        If Not String.IsNullOrEmpty(obj.FoodDeliveryMethodCd) Then
            row.FoodDeliveryMethodCd = obj.FoodDeliveryMethodCd
        Else
            row.SetFoodDeliveryMethodCdNull()
        End If

        If Not String.IsNullOrEmpty(obj.RetailCategoryCd) Then
            row.RetailCategoryCd = obj.RetailCategoryCd
        Else
            row.SetRetailCategoryCdNull()
        End If

        If Not obj.MobileVendorIn Is Nothing Then
            row.MobileVendorIn = obj.MobileVendorIn
        Else
            row.SetMobileVendorInNull()
        End If

        If Not obj.OnlineVendorIn Is Nothing Then
            row.OnlineVendorIn = obj.OnlineVendorIn
        Else
            row.SetOnlineVendorInNull()
        End If

        If Not obj.OOOInStoreIn Is Nothing Then
            row.OOOInStoreIn = obj.OOOInStoreIn
        Else
            row.SetOOOInStoreInNull()
        End If

        If Not obj.OOODeliveryIn Is Nothing Then
            row.OOODeliveryIn = obj.OOODeliveryIn
        Else
            row.SetOOODeliveryInNull()
        End If

        If Not obj.OOOCashierIn Is Nothing Then
            row.OOOCashierIn = obj.OOOCashierIn
        Else
            row.SetOOOCashierInNull()
        End If

        If Not obj.OOOInternetIn Is Nothing Then
            row.OOOInternetIn = obj.OOOInternetIn
        Else
            row.SetOOOInternetInNull()
        End If

        If Not String.IsNullOrEmpty(obj.ContractorNm) Then
            row.ContractorNm = obj.ContractorNm
        Else
            row.SetContractorNmNull()
        End If

    End Sub

    ''' <summary>
    ''' Follows the same rules as the ARFD5 overload. Rows are found by each object's ID and missing
    ''' ones are skipped. A found row is marked Deleted, or removed at once if it is still Added.
    ''' </summary>
    Private Sub DeletetableVendorOperationsRow(ByVal VendorOperationsList As ServiceList(Of VendorOperations), ByVal tableVendorOperations As Datasets.VendorDataset.VendorOperationsDataTable)

        For Each obj As VendorOperations In VendorOperationsList
            Dim row As Datasets.VendorDataset.VendorOperationsRow = tableVendorOperations.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Deletes each row in the array; iterating the array rather than the table's Rows keeps the
    ''' loop stable while rows are deleted.
    ''' </summary>
    Private Sub DeletetableVendorOperationsRow(ByVal rows() As Datasets.VendorDataset.VendorOperationsRow)

        For Each row As Datasets.VendorDataset.VendorOperationsRow In rows
            row.Delete()
        Next

    End Sub

    ''' <summary>
    ''' Writes objects into the table, following the same flow as LoadARFD5List. A new object
    ''' updates an existing row with its ID or adds a new row. A changed object only updates a row
    ''' that already exists. Unflagged objects are ignored, and the deleted list is processed last.
    ''' </summary>
    Private Sub LoadVendorOperationsList(ByVal VendorOperationsList As ServiceList(Of VendorOperations), ByVal VendorOperationsDeletedList As ServiceList(Of VendorOperations), ByVal tableVendorOperations As Datasets.VendorDataset.VendorOperationsDataTable)

        For Each obj As VendorOperations In VendorOperationsList
            ' isNew is tested before isChanged, so a new object that is also flagged changed is
            ' handled once, on the new-object path.
            Select Case True
                Case obj.isNew
                    Dim row As Datasets.VendorDataset.VendorOperationsRow = tableVendorOperations.FindByID(obj.ID)
                    ' Adding only when no row with this ID exists keeps the table from getting a
                    ' duplicate key if the same new object is written twice.
                    If row Is Nothing Then
                        row = tableVendorOperations.NewRow
                        UpdatetableVendorOperationsRow(row, obj)
                        tableVendorOperations.AddVendorOperationsRow(row)
                    Else
                        UpdatetableVendorOperationsRow(row, obj)
                    End If
                Case obj.isChanged
                    ' A changed object whose row is not in the table is dropped silently instead
                    ' of being added.
                    Dim row As Datasets.VendorDataset.VendorOperationsRow = tableVendorOperations.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorOperationsRow(row, obj)
                    End If
            End Select

            tableVendorOperations.FindByID(obj.ID)

        Next

        ' Deletions run last, so an object that is in both lists leaves no live row for its ID.
        DeletetableVendorOperationsRow(VendorOperationsDeletedList, tableVendorOperations)

    End Sub

    ''' <summary>
    ''' Builds one ScannedDocument per row, in array order, and appends it to the caller's list
    ''' without clearing it. Null BFam_ID, Part_Id and Vend_ID columns become Guid.Empty, so callers
    ''' detect a missing link by comparing with Guid.Empty, not Nothing. A null image or file
    ''' extension becomes Nothing. Description, ScannedDtTm and the audit fields are read without a
    ''' null check, so those columns are expected to hold values.
    ''' </summary>
    Private Sub LoadScannedDocument(ByVal rows() As Datasets.VendorDataset.ScannedDocumentRow, ByVal ScannedDocumentList As ServiceList(Of ScannedDocument))

        For Each row As Datasets.VendorDataset.ScannedDocumentRow In rows
            Dim _ScannedDocument As New ScannedDocument

            _ScannedDocument.ID = row.ID
            If row.IsBFam_IDNull = True Then
                _ScannedDocument.BFam_ID = Guid.Empty
            Else
                _ScannedDocument.BFam_ID = row.BFam_ID
            End If

            _ScannedDocument.Description = row.Description
            _ScannedDocument.ScannedDtTm = row.ScannedDtTm

            ' A null image column yields Nothing, so code that uses DocumentImage must handle a
            ' document with no image.
            If row.IsDocumentImageNull = True Then
                _ScannedDocument.DocumentImage = Nothing
            Else
                _ScannedDocument.DocumentImage = row.DocumentImage
            End If

            _ScannedDocument.InsertStfpID = row.InsertStfpID
            _ScannedDocument.InsertDt = row.InsertDt
            _ScannedDocument.ModifyStfpID = row.ModifyStfpID
            _ScannedDocument.ModifyDt = row.ModifyDt
            If row.IsPart_IdNull = True Then
                _ScannedDocument.Part_Id = Guid.Empty
            Else
                _ScannedDocument.Part_Id = row.Part_Id
            End If

            If row.IsFileExtensionNull = True Then
                _ScannedDocument.FileExtension = Nothing
            Else
                _ScannedDocument.FileExtension = row.FileExtension
            End If

            If row.IsVend_IDNull = True Then
                _ScannedDocument.Vend_ID = Guid.Empty
            Else
                _ScannedDocument.Vend_ID = row.Vend_ID
            End If


            ' Each object is added only after all its fields are set, so the list never holds a
            ' partly filled document.
            ScannedDocumentList.Add(_ScannedDocument)
        Next

    End Sub

End Class
