' Translates between the FI table of the typed FIDataset and an FIDatasetEntity that holds FI
' business objects, in both directions. LoadDatasetIntoCollection builds a fresh entity, turns
' each live FI row into an FI object, and fills that object's vendor and participant lists from
' the row's related child rows. LoadCollectionIntoDataset goes the other way: new objects become
' added or updated rows, changed objects update their existing rows, and objects in FIDeletedList
' have their rows deleted. Both public methods store their entity in the shared _entity field that
' the private loaders read, so those loaders work only after one of them has set it.
Imports TALMEBEX.Services.VendorManagement.Datasets.FIDataset
Imports TALMEBEX.Services.Base.BusinessObjects

Public Class FIConvertor
    ''' <summary>
    ''' Holds the entity of the current conversion. Each call to either public method replaces it,
    ''' so it reflects only the most recent conversion.
    ''' </summary>
    Private _entity As FIDatasetEntity

    ''' <summary>
    ''' Setting this has no effect on the public load methods, since each of them overwrites _entity
    ''' before using it.
    ''' </summary>
    Public Overridable Property Entity() As FIDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As FIDatasetEntity)
            _entity = value
        End Set
    End Property

    ''' <summary>
    ''' Builds and returns a new entity from the dataset. Rows marked deleted are left out, so
    ''' FIList can be shorter than the table's Rows count: a table with three rows, one of them
    ''' deleted, yields an FIList of two.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.FIDataset) As FIDatasetEntity
        ' A fresh entity is created on each call so that FIList starts empty, because LoadFI only
        ' appends to it.
        _entity = New FIDatasetEntity

        Dim tableFI As FIDataTable = thisDataset.FI
        LoadFI(tableFI)

        Return _entity
    End Function

    ''' <summary>
    ''' Writes the entity's pending changes into the dataset's FI table in place and returns
    ''' nothing. Only the FI table is touched; the vendor and participant lists on each FI are not
    ''' read here.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.FIDataset, ByVal entity As FIDatasetEntity)
        _entity = entity

        Dim tableFI As FIDataTable = thisDataset.FI
        LoadFIList(tableFI)

    End Sub

    ''' <summary>
    ''' Copies every non-deleted FI row into a new FI object and appends it to _entity.FIList. Each
    ''' type of nullable column follows one rule: Guid columns become Guid.Empty, code columns
    ''' become String.Empty, and dates, amounts, OriginalFINr and DBSource become Nothing.
    ''' UpdatetableFIRow reverses these rules, so an empty Guid or an empty string goes back to the
    ''' table as a null.
    ''' </summary>
    Private Sub LoadFI(ByVal tableFI As FIDataTable)
        Dim thisFI As FIRow
        Dim newFI As FI

        For Each thisFI In tableFI.Rows
            ' A row in the Deleted state has no current values, and reading its columns throws, so
            ' the loop skips it.
            If thisFI.RowState = DataRowState.Deleted Then Continue For
            newFI = New FI
            newFI.ID = thisFI.ID
            newFI.FI_Nr = thisFI.FI_Nr
            newFI.Cln_ID = thisFI.Cln_ID
            newFI.SFI_ID = thisFI.SFI_ID
            ' A null key is loaded as Guid.Empty. UpdatetableFIRow treats Guid.Empty as null
            ' again, so a null Vend_ID comes back out of a round trip as null.
            If thisFI.IsVend_IDNull Then
                newFI.Vend_ID = System.Guid.Empty
            Else
                newFI.Vend_ID = thisFI.Vend_ID
            End If
            If thisFI.IsPart_IDNull Then
                newFI.Part_ID = System.Guid.Empty
            Else
                newFI.Part_ID = thisFI.Part_ID
            End If
            newFI.Stfp_ID = thisFI.Stfp_ID
            If thisFI.IsPRX_IDNull Then
                newFI.PRX_ID = System.Guid.Empty
            Else
                newFI.PRX_ID = thisFI.PRX_ID
            End If

            ' Assigning Nothing leaves the nullable date without a value. UpdatetableFIRow detects
            ' that through HasValue and turns it back into a null column.
            If thisFI.IsCreateDtNull Then
                newFI.CreateDt = Nothing
            Else
                newFI.CreateDt = thisFI.CreateDt
            End If
            If thisFI.IsExpirationDtNull Then
                newFI.ExpirationDt = Nothing
            Else
                newFI.ExpirationDt = thisFI.ExpirationDt
            End If
            If thisFI.IsFirstUseDtNull Then
                newFI.FirstUseDt = Nothing
            Else
                newFI.FirstUseDt = thisFI.FirstUseDt
            End If
            If thisFI.IsLastUseDtNull Then
                newFI.LastUseDt = Nothing
            Else
                newFI.LastUseDt = thisFI.LastUseDt
            End If
            If thisFI.IsRedemptionDtNull Then
                newFI.RedemptionDt = Nothing
            Else
                newFI.RedemptionDt = thisFI.RedemptionDt
            End If
            If thisFI.IsRedemptionAmtNull Then
                newFI.RedemptionAmt = Nothing
            Else
                newFI.RedemptionAmt = thisFI.RedemptionAmt
            End If
            If thisFI.IsNotToExceedAmtNull Then
                newFI.NotToExceedAmt = Nothing
            Else
                newFI.NotToExceedAmt = thisFI.NotToExceedAmt
            End If
            If thisFI.IsAvgPriceAmtNull Then
                newFI.AvgPriceAmt = Nothing
            Else
                newFI.AvgPriceAmt = thisFI.AvgPriceAmt
            End If
            ' Null codes load as String.Empty rather than Nothing. The write path turns any null
            ' or empty string back into a database null, so after a round trip the two cases
            ' cannot be told apart.
            If thisFI.IsVoidReasonCdNull Then
                newFI.VoidReasonCd = String.Empty
            Else
                newFI.VoidReasonCd = thisFI.VoidReasonCd
            End If

            If thisFI.IsVoidDtNull Then
                newFI.VoidDt = Nothing
            Else
                newFI.VoidDt = thisFI.VoidDt
            End If
            newFI.ReissuedFIIn = thisFI.ReissuedFIIn

            newFI.ComplianceBuyIn = thisFI.ComplianceBuyIn
            newFI.BankExtractIn = thisFI.BankExtractIn
            newFI.BankExtractCtr = thisFI.BankExtractCtr
            If thisFI.IsBankExtractDtNull Then
                newFI.BankExtractDt = Nothing
            Else
                newFI.BankExtractDt = thisFI.BankExtractDt
            End If

            ' Unlike the code columns, OriginalFINr and DBSource load as Nothing when null. The
            ' write path turns both Nothing and an empty string into a null column.
            If thisFI.IsOriginalFINrNull Then
                newFI.OriginalFINr = Nothing
            Else
                newFI.OriginalFINr = thisFI.OriginalFINr
            End If

            newFI.MailedIn = thisFI.MailedIn

            If thisFI.IsBankRejectDtNull Then
                newFI.BankRejectDt = Nothing
            Else
                newFI.BankRejectDt = thisFI.BankRejectDt
            End If
            If thisFI.IsBankRejectCdNull Then
                newFI.BankRejectCd = String.Empty
            Else
                newFI.BankRejectCd = thisFI.BankRejectCd
            End If
            If thisFI.IsBankRejectAmtNull Then
                newFI.BankRejectAmt = Nothing
            Else
                newFI.BankRejectAmt = thisFI.BankRejectAmt
            End If
            If thisFI.IsBankPayRequestDtNull Then
                newFI.BankPayRequestDt = Nothing
            Else
                newFI.BankPayRequestDt = thisFI.BankPayRequestDt
            End If
            If thisFI.IsRebateProcDtNull Then
                newFI.RebateProcDt = Nothing
            Else
                newFI.RebateProcDt = thisFI.RebateProcDt
            End If
            If thisFI.IsDBSourceNull Then
                newFI.DBSource = Nothing
            Else
                newFI.DBSource = thisFI.DBSource
            End If
            newFI.ReissuedToVendorIn = thisFI.ReissuedToVendorIn
            If thisFI.IsCheckMailedRsnCdNull Then
                newFI.CheckMailedRsnCd = String.Empty
            Else
                newFI.CheckMailedRsnCd = thisFI.CheckMailedRsnCd
            End If
            newFI.FISeqNr = thisFI.FISeqNr
            If thisFI.IsProrationOverrideCdNull Then
                newFI.ProrationOverrideCd = String.Empty
            Else
                newFI.ProrationOverrideCd = thisFI.ProrationOverrideCd
            End If
            If thisFI.IsProrationCdNull Then
                newFI.ProrationCd = String.Empty
            Else
                newFI.ProrationCd = thisFI.ProrationCd
            End If
            newFI.DirectShipIn = thisFI.DirectShipIn

            newFI.CashValueVoucherIn = thisFI.CashValueVoucherIn
            newFI.InsertStfpID = thisFI.InsertStfpID
            ' InsertDt is copied as is here; UpdatetableFIRow replaces it with the current UTC
            ' time when the object is new.
            newFI.InsertDt = thisFI.InsertDt
            ' Child rows are reached through the dataset relation from this FI row and appended to
            ' the lists the new FI already carries. The loaders call Add on those lists, so FI
            ' must supply them non-null.
            LoadFIVendorInfo(thisFI.GetFIVendorInfoRows, newFI.FIVendorInfoList)
            LoadFIParticipantInfo(thisFI.GetFIParticipantInfoRows, newFI.FIParticipantInfoList)

            Me._entity.FIList.Add(newFI)
        Next
    End Sub

    ''' <summary>
    ''' Copies every field of an FI object onto a row, reversing the mappings in LoadFI. A Guid with
    ''' no value or equal to Guid.Empty, a date or amount with no value, and a null or empty string
    ''' all become a database null through the row's Set...Null methods. For example, an FI whose
    ''' VoidReasonCd is "" and whose PRX_ID is Guid.Empty gets null in both columns. The method
    ''' serves both rows about to be added and rows already in the table.
    ''' </summary>
    Private Sub UpdatetableFIRow(ByVal row As FIRow, ByVal obj As FI)
        row.ID = obj.ID
        row.FI_Nr = obj.FI_Nr
        row.Cln_ID = obj.Cln_ID
        row.SFI_ID = obj.SFI_ID
        ' Both checks are needed, because a Nullable without a value and one holding Guid.Empty
        ' must each produce a null column.
        If obj.Vend_ID.HasValue AndAlso Not obj.Vend_ID.Equals(System.Guid.Empty) Then
            row.Vend_ID = obj.Vend_ID.Value
        Else
            row.SetVend_IDNull()
        End If
        If obj.Part_ID.HasValue AndAlso Not obj.Part_ID.Equals(System.Guid.Empty) Then
            row.Part_ID = obj.Part_ID.Value
        Else
            row.SetPart_IDNull()
        End If
        row.Stfp_ID = obj.Stfp_ID
        If obj.PRX_ID.HasValue AndAlso Not obj.PRX_ID.Equals(System.Guid.Empty) Then
            row.PRX_ID = obj.PRX_ID.Value
        Else
            row.SetPRX_IDNull()
        End If
        If obj.CreateDt.HasValue Then
            row.CreateDt = obj.CreateDt.Value
        Else
            row.SetCreateDtNull()
        End If
        If obj.ExpirationDt.HasValue Then
            row.ExpirationDt = obj.ExpirationDt.Value
        Else
            row.SetExpirationDtNull()
        End If
        If obj.FirstUseDt.HasValue Then
            row.FirstUseDt = obj.FirstUseDt.Value
        Else
            row.SetFirstUseDtNull()
        End If
        If obj.LastUseDt.HasValue Then
            row.LastUseDt = obj.LastUseDt.Value
        Else
            row.SetLastUseDtNull()
        End If
        If obj.RedemptionDt.HasValue Then
            row.RedemptionDt = obj.RedemptionDt.Value
        Else
            row.SetRedemptionDtNull()
        End If
        If obj.RedemptionAmt.HasValue Then
            row.RedemptionAmt = obj.RedemptionAmt.Value
        Else
            row.SetRedemptionAmtNull()
        End If
        If obj.NotToExceedAmt.HasValue Then
            row.NotToExceedAmt = obj.NotToExceedAmt.Value
        Else
            row.SetNotToExceedAmtNull()
        End If
        If obj.AvgPriceAmt.HasValue Then
            row.AvgPriceAmt = obj.AvgPriceAmt.Value
        Else
            row.SetAvgPriceAmtNull()
        End If
        If Not String.IsNullOrEmpty(obj.VoidReasonCd) Then
            row.VoidReasonCd = obj.VoidReasonCd
        Else
            row.SetVoidReasonCdNull()
        End If

        If obj.VoidDt.HasValue Then
            row.VoidDt = obj.VoidDt.Value
        Else
            row.SetVoidDtNull()
        End If
        row.ReissuedFIIn = obj.ReissuedFIIn

        row.ComplianceBuyIn = obj.ComplianceBuyIn
        row.BankExtractIn = obj.BankExtractIn
        row.BankExtractCtr = obj.BankExtractCtr
        If obj.BankExtractDt.HasValue Then
            row.BankExtractDt = obj.BankExtractDt.Value
        Else
            row.SetBankExtractDtNull()
        End If
        If Not String.IsNullOrEmpty(obj.OriginalFINr) Then
            row.OriginalFINr = obj.OriginalFINr
        Else
            row.SetOriginalFINrNull()
        End If

        row.MailedIn = obj.MailedIn

        If obj.BankRejectDt.HasValue Then
            row.BankRejectDt = obj.BankRejectDt.Value
        Else
            row.SetBankRejectDtNull()
        End If

        If Not String.IsNullOrEmpty(obj.BankRejectCd) Then
            row.BankRejectCd = obj.BankRejectCd
        Else
            row.SetBankRejectCdNull()
        End If

        If obj.BankRejectAmt.HasValue Then
            row.BankRejectAmt = obj.BankRejectAmt.Value
        Else
            row.SetBankRejectAmtNull()
        End If

        If obj.BankPayRequestDt.HasValue Then
            row.BankPayRequestDt = obj.BankPayRequestDt.Value
        Else
            row.SetBankPayRequestDtNull()
        End If

        If obj.RebateProcDt.HasValue Then
            row.RebateProcDt = obj.RebateProcDt.Value
        Else
            row.SetRebateProcDtNull()
        End If

        If Not String.IsNullOrEmpty(obj.DBSource) Then
            row.DBSource = obj.DBSource
        Else
            row.SetDBSourceNull()
        End If

        row.ReissuedToVendorIn = obj.ReissuedToVendorIn

        If Not String.IsNullOrEmpty(obj.CheckMailedRsnCd) Then
            row.CheckMailedRsnCd = obj.CheckMailedRsnCd
        Else
            row.SetCheckMailedRsnCdNull()
        End If

        row.FISeqNr = obj.FISeqNr

        If Not String.IsNullOrEmpty(obj.ProrationOverrideCd) Then
            row.ProrationOverrideCd = obj.ProrationOverrideCd
        Else
            row.SetProrationOverrideCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.ProrationCd) Then
            row.ProrationCd = obj.ProrationCd
        Else
            row.SetProrationCdNull()
        End If

        row.DirectShipIn = obj.DirectShipIn

        row.CashValueVoucherIn = obj.CashValueVoucherIn
        row.InsertStfpID = obj.InsertStfpID

        ' New objects get the current UTC time as their insert timestamp, overriding whatever the
        ' object carried. Existing objects keep their stored InsertDt, so an update does not move
        ' it.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If

    End Sub

    ''' <summary>
    ''' Deletes the row for each FI in the list, looked up by ID; objects with no matching row are
    ''' ignored. DataRow.Delete removes a row still in the Added state outright and marks any other
    ''' row Deleted, so an object added and deleted in the same pass leaves no row behind.
    ''' </summary>
    Private Sub DeletetableFIRow(ByVal FIList As ServiceList(Of FI), ByVal tableFI As FIDataTable)
        For Each obj As FI In FIList
            Dim thisrow As FIRow = tableFI.FindByID(obj.ID)
            If Not thisrow Is Nothing Then
                thisrow.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each row of the given array directly, without looking anything up by ID.
    ''' </summary>
    Private Sub DeletetableFIRow(ByVal rows() As FIRow)
        For Each row As FIRow In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Pushes _entity.FIList into the table, then applies _entity.FIDeletedList. Objects that are
    ''' neither new nor changed are left alone, so their rows keep the values the table already has.
    ''' </summary>
    Private Sub LoadFIList(ByVal tableFI As FIDataTable)
        For Each obj As FI In _entity.FIList
            ' Select Case True runs only the first branch whose condition is True, so an object
            ' flagged both new and changed takes the isNew path.
            Select Case True
                Case obj.isNew
                    ' A new object whose ID is already in the table updates that row rather than
                    ' adding a second row with the same ID, which FindByID shows is the key.
                    Dim row As FIRow = tableFI.FindByID(obj.ID)
                    If row Is Nothing Then
                        ' The row is filled before AddFIRow, so every column, including those that
                        ' reject null, already holds its value when the table checks the row on
                        ' adding.
                        row = tableFI.NewRow()
                        UpdatetableFIRow(row, obj)
                        tableFI.AddFIRow(row)
                    Else
                        UpdatetableFIRow(row, obj)
                    End If

                ' A changed object with no matching row is skipped rather than added, so changes
                ' to rows absent from this dataset are dropped.
                Case obj.isChanged
                    Dim row As FIRow = tableFI.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableFIRow(row, obj)
                    End If

            End Select
            tableFI.FindByID(obj.ID)
        Next
        ' Deletion runs after the adds and updates, so an ID that appears in both FIList and
        ' FIDeletedList ends with its row deleted.
        DeletetableFIRow(_entity.FIDeletedList, tableFI)
    End Sub


    ''' <summary>
    ''' Turns each FIVendorInfo child row into an FIVendorInfo and appends it to the given list. A
    ''' null Vend_ID becomes Guid.Empty, while every other null column becomes Nothing, which for
    ''' the nullable FFVendorId and VendorAchIn means no value.
    ''' </summary>
    Private Sub LoadFIVendorInfo(ByVal rows As FIVendorInfoRow(), ByVal FIVendorInfoList As ServiceList(Of FIVendorInfo))
        Dim newFIVendorInfo As FIVendorInfo

        For Each thisRow As FIVendorInfoRow In rows
            newFIVendorInfo = New FIVendorInfo()
            If thisRow.IsVend_IDNull Then
                newFIVendorInfo.Vend_ID = (System.Guid.Empty)
            Else
                newFIVendorInfo.Vend_ID = (thisRow.Vend_ID)
            End If
            If thisRow.IsFFVendorIdNull Then
                newFIVendorInfo.FFVendorId = Nothing
            Else
                newFIVendorInfo.FFVendorId = (thisRow.FFVendorId)
            End If
            If thisRow.IsStoreNameNull Then
                newFIVendorInfo.StoreName = Nothing
            Else
                newFIVendorInfo.StoreName = (thisRow.StoreName)
            End If
            If thisRow.IsVendorAchInNull Then
                newFIVendorInfo.VendorAchIn = Nothing
            Else
                newFIVendorInfo.VendorAchIn = (thisRow.VendorAchIn)
            End If
            If thisRow.IsStreetAddrLine1Null Then
                newFIVendorInfo.StreetAddrLine1 = Nothing
            Else
                newFIVendorInfo.StreetAddrLine1 = (thisRow.StreetAddrLine1)
            End If
            If thisRow.IsStreetAddrLine2Null Then
                newFIVendorInfo.StreetAddrLine2 = Nothing
            Else
                newFIVendorInfo.StreetAddrLine2 = (thisRow.StreetAddrLine2)
            End If
            If thisRow.IsLocationNull Then
                newFIVendorInfo.Location = Nothing
            Else
                newFIVendorInfo.Location = (thisRow.Location)
            End If
            If thisRow.IsSuiteNull Then
                newFIVendorInfo.Suite = Nothing
            Else
                newFIVendorInfo.Suite = (thisRow.Suite)
            End If
            If thisRow.IsPoBoxNull Then
                newFIVendorInfo.PoBox = Nothing
            Else
                newFIVendorInfo.PoBox = (thisRow.PoBox)
            End If
            If thisRow.IsCityNull Then
                newFIVendorInfo.City = Nothing
            Else
                newFIVendorInfo.City = (thisRow.City)
            End If
            If thisRow.IsStateNull Then
                newFIVendorInfo.State = Nothing
            Else
                newFIVendorInfo.State = (thisRow.State)
            End If
            If thisRow.IsZipCodeNull Then
                newFIVendorInfo.ZipCode = Nothing
            Else
                newFIVendorInfo.ZipCode = (thisRow.ZipCode)
            End If
            If thisRow.IsZipPlus4Null Then
                newFIVendorInfo.ZipPlus4 = Nothing
            Else
                newFIVendorInfo.ZipPlus4 = (thisRow.ZipPlus4)
            End If
            If thisRow.IsCountyNmNull Then
                newFIVendorInfo.CountyNm = Nothing
            Else
                newFIVendorInfo.CountyNm = (thisRow.CountyNm)
            End If
            If thisRow.IsPhoneNumberNull Then
                newFIVendorInfo.PhoneNumber = Nothing
            Else
                newFIVendorInfo.PhoneNumber = (thisRow.PhoneNumber)
            End If


            FIVendorInfoList.Add(newFIVendorInfo)
        Next

    End Sub

    ''' <summary>
    ''' Turns each FIParticipantInfo child row into an FIParticipantInfo and appends it to the given
    ''' list. Only MiddleName and LastNameSuffix are checked for null; the ID, the four FF
    ''' identifiers and the first and last names are read directly from the row.
    ''' </summary>
    Private Sub LoadFIParticipantInfo(ByVal rows As FIParticipantInfoRow(), ByVal FIParticipantInfoList As ServiceList(Of FIParticipantInfo))
        Dim newFIParticipantInfo As FIParticipantInfo

        For Each thisRow As FIParticipantInfoRow In rows
            newFIParticipantInfo = New FIParticipantInfo
            newFIParticipantInfo.ID = thisRow.ID
            newFIParticipantInfo.FFLocalAgencyId = thisRow.FFLocalAgencyId
            newFIParticipantInfo.FFClinicId = thisRow.FFClinicId
            newFIParticipantInfo.FFFamilyId = thisRow.FFFamilyId
            newFIParticipantInfo.FFMemberId = thisRow.FFMemberId
            newFIParticipantInfo.FirstName = thisRow.FirstName
            If thisRow.IsMiddleNameNull Then
                newFIParticipantInfo.MiddleName = Nothing
            Else
                newFIParticipantInfo.MiddleName = thisRow.MiddleName
            End If
            newFIParticipantInfo.LastName = thisRow.LastName

            If thisRow.IsLastNameSuffixNull Then
                newFIParticipantInfo.LastNameSuffix = Nothing
            Else
                newFIParticipantInfo.LastNameSuffix = thisRow.LastNameSuffix
            End If
            FIParticipantInfoList.Add(newFIParticipantInfo)
        Next
    End Sub


End Class
