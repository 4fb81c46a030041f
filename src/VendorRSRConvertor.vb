' Converts between a typed VendorRSRDataset and a tree of business objects rooted at RSRVendor, in
' both directions. Reading starts at each vendor row and follows the typed child-row getters to
' build nested lists: vendor adjustments with their ARFD5Adjustment rows, ARFs with ARFD5 and
' ARFD4 rows (ARFD4 with ARFE2), claim error files, notices of change and scanned documents.
' Writing walks the same tree top-down. Each object flagged isNew or isChanged is pushed into its
' row, children are handled only once the parent has a row in its table, and each level's deleted
' list is applied after its live list. The private helpers all work on one entity held in the
' _entity field, so each public method sets that field before the helpers run. DBNull becomes
' Nothing, String.Empty or Guid.Empty when reading, and Nothing, empty strings and Guid.Empty
' become DBNull again when writing.
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets
' This class is used to load datasets into business object<bo> collections
' and to load bo collections into datasets.
Public Class VendorRSRConvertor


    ''' <summary>
    ''' Entity currently being read or written. LoadDatasetIntoCollection replaces it with a new
    ''' instance and LoadCollectionIntoDataset points it at the caller's instance. LoadRSRVendor and
    ''' LoadRSRVendorList read this field instead of taking the entity as a parameter, so two
    ''' overlapping calls on one converter instance would work on the same field.
    ''' </summary>
    Private _entity As VendorRSRDatasetEntity

    ''' <summary>
    ''' Exposes the shared field directly. After LoadDatasetIntoCollection it returns the tree that
    ''' was just built. A value assigned here is not used by LoadCollectionIntoDataset, because that
    ''' method overwrites the field with its own entity argument before writing anything.
    ''' </summary>
    Public Overridable Property Entity() As VendorRSRDatasetEntity
        Get
            Return _entity
        End Get
        Set(value As VendorRSRDatasetEntity)
            _entity = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a new entity from the dataset and returns the same object it stores in _entity. Any
    ''' entity held before is dropped, not merged, so two calls give two independent trees. Only the
    ''' RSRVendor table is read directly. Every other table is reached through each vendor row's
    ''' child-row getters, so child rows whose parent vendor row is not in RSRVendor never reach the
    ''' result.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As VendorRSRDataset) As VendorRSRDatasetEntity


        ' The field has to hold the new entity before LoadRSRVendor runs, because that method
        ' appends each vendor to _entity.RSRVendorList rather than returning a list.
        _entity = New VendorRSRDatasetEntity()

        Dim tableRSRVendor As VendorRSRDataset.RSRVendorDataTable = thisDataset.RSRVendor


        ' Vendors are appended in the table's row order, so RSRVendorList follows the order of
        ' RSRVendor.Rows, minus any rows in the Deleted state.
        LoadRSRVendor(tableRSRVendor)

        Return _entity


    End Function

    ''' <summary>
    ''' Writes the entity's object tree into the given dataset in place and returns nothing. The
    ''' caller sees the effect only through the rows and their row states: new objects become Added
    ''' rows, changed objects overwrite matching rows, and objects on the deleted lists have their
    ''' rows deleted. A changed object whose ID has no row in the dataset is skipped without error,
    ''' so the dataset must already hold the rows for existing objects.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As VendorRSRDataset, ByVal entity As VendorRSRDatasetEntity)

        ' Assigned first because LoadRSRVendorList reads the vendor list and the deleted-vendor
        ' list from _entity, not from the parameter.
        _entity = entity

        Dim tableRSRVendor As VendorRSRDataset.RSRVendorDataTable = thisDataset.RSRVendor


        LoadRSRVendorList(tableRSRVendor)

    End Sub


    ''' <summary>
    ''' Creates one RSRVendor per usable row, copies its columns, fills the five child lists from
    ''' that row's related rows, and then appends the vendor to _entity.RSRVendorList. Nullable
    ''' columns are tested with the typed IsXNull methods first, because reading a DBNull column
    ''' through a typed property throws StrongTypingException.
    ''' </summary>
    Private Sub LoadRSRVendor(ByVal tableRSRVendor As VendorRSRDataset.RSRVendorDataTable)

        ' Every row is read through its current values. Rows marked Deleted are skipped, since
        ' reading a field of a deleted row throws.
        For Each thisRow As VendorRSRDataset.RSRVendorRow In tableRSRVendor.Rows
            If thisRow.RowState = DataRowState.Deleted Then Continue For

            Dim thisRSRVendor As New RSRVendor()


            With thisRow

                ' ID and LA_ID, like FFVendorID, StoreName, FMNPIn and the four audit columns
                ' further down, are read without a null test. Each of these must hold a value in
                ' every row, or the typed getter throws.
                thisRSRVendor.ID = .ID

                thisRSRVendor.LA_ID = .LA_ID


                ' A missing owner ID is stored as Guid.Empty, not Nothing. UpdatetableRSRVendorRow
                ' treats Guid.Empty as "no value" and writes DBNull back, so a null owner survives
                ' a round trip unchanged.
                If (.IsVOwn_IDNull) Then
                    thisRSRVendor.VOwn_ID = System.Guid.Empty
                Else
                    thisRSRVendor.VOwn_ID = .VOwn_ID
                End If


                ' Same mapping as the owner ID: DBNull becomes Guid.Empty here, and
                ' UpdatetableRSRVendorRow turns Guid.Empty back into DBNull.
                If (.IsChain_IDNull) Then
                    thisRSRVendor.Chain_ID = System.Guid.Empty
                Else
                    thisRSRVendor.Chain_ID = .Chain_ID
                End If


                thisRSRVendor.FFVendorID = .FFVendorID


                thisRSRVendor.StoreName = .StoreName


                ' Null text columns mostly become Nothing. On the way back, String.IsNullOrEmpty
                ' treats Nothing and "" alike, so both are written as DBNull.
                If (.IsAliasNameNull) Then
                    thisRSRVendor.AliasName = Nothing
                Else
                    thisRSRVendor.AliasName = .AliasName
                End If


                If (.IsRetailCoordinatorNull) Then
                    thisRSRVendor.RetailCoordinator = Nothing
                Else
                    thisRSRVendor.RetailCoordinator = .RetailCoordinator
                End If

                ' Unlike its neighbours, a null area code becomes String.Empty rather than
                ' Nothing. The write side tests String.IsNullOrEmpty, so a null area code still
                ' reads back as "" and is stored again as DBNull. Either form gives the same row
                ' value.
                If (.IsRCPhoneAreaCdNull) Then
                    thisRSRVendor.RCPhoneAreaCd = String.Empty
                Else
                    thisRSRVendor.RCPhoneAreaCd = .RCPhoneAreaCd
                End If

                If (.IsRCPhoneNrNull) Then
                    thisRSRVendor.RCPhoneNr = Nothing
                Else
                    thisRSRVendor.RCPhoneNr = .RCPhoneNr
                End If

                ' FarmerIn is written back with an Is Nothing test rather than a string test. The
                ' Nothing stored here therefore maps straight back to DBNull.
                If (.IsFarmerInNull) Then
                    thisRSRVendor.FarmerIn = Nothing
                Else
                    thisRSRVendor.FarmerIn = .FarmerIn
                End If

                thisRSRVendor.FMNPIn = .FMNPIn


                ' The four audit columns are copied as they are. UpdatetableRSRVendorRow later
                ' decides, from the object's isNew and isChanged flags, whether to keep these
                ' dates or replace them with the current UTC time.
                thisRSRVendor.InsertStfpID = .InsertStfpID

                thisRSRVendor.InsertDt = .InsertDt

                thisRSRVendor.ModifyStfpID = .ModifyStfpID

                thisRSRVendor.ModifyDt = .ModifyDt

                ' A null status code becomes Nothing. The write side sends Nothing and "" back as
                ' DBNull.
                If (.IsStatusCodeDcNull) Then
                    thisRSRVendor.StatusCodeDc = Nothing
                Else
                    thisRSRVendor.StatusCodeDc = .StatusCodeDc
                End If

                If (.IsRecordedDtNull) Then
                    thisRSRVendor.RecordedDt = Nothing
                Else
                    thisRSRVendor.RecordedDt = .RecordedDt
                End If

                If (.IsPeergroupNumberNull) Then
                    thisRSRVendor.PeergroupNumber = Nothing
                Else
                    thisRSRVendor.PeergroupNumber = .PeergroupNumber
                End If

                If (.IsHRNull) Then
                    thisRSRVendor.HR = Nothing
                Else
                    thisRSRVendor.HR = .HR
                End If

                ' Each child list is filled from the rows that the typed relation getters return
                ' for this vendor row, so the object tree follows the dataset's relations. Nested
                ' levels are handled inside the callees: adjustments load their ARFD5Adjustment
                ' rows, and ARFs load ARFD5 and ARFD4, the latter with ARFE2.
                LoadVendorAdjustment(.GetVendorAdjustmentRows, thisRSRVendor.VendorAdjustmentList)

                LoadARF(.GetARFRows, thisRSRVendor.ARFList)

                LoadClaimErrorFile(.GetClaimErrorFileRows, thisRSRVendor.ClaimErrorFileList)

                LoadVendorNoticeofChange(.GetVendorNoticeofChangeRows, thisRSRVendor.VendorNoticeofChangeList)

                LoadScannedDocument(.GetScannedDocumentRows, thisRSRVendor.ScannedDocumentList)

            End With


            ' The vendor is added only after all of its children have loaded. If a child loader
            ' throws, this vendor never enters the list, though vendors from earlier rows remain
            ' in it.
            _entity.RSRVendorList.Add(thisRSRVendor)

        Next

    End Sub


    ''' <summary>
    ''' Copies an RSRVendor onto either a detached row from NewRow or a row already in the table;
    ''' LoadRSRVendorList uses it for both. Empty values are written as DBNull. InsertDt and
    ''' ModifyDt are chosen from the object's isNew and isChanged flags rather than copied blindly,
    ''' so every save path stamps rows the same way.
    ''' </summary>
    Private Sub UpdatetableRSRVendorRow(ByVal row As VendorRSRDataset.RSRVendorRow, ByVal obj As RSRVendor)

        With obj

            ' On a detached row this sets the primary key before AddRSRVendorRow places the row in
            ' the table. On a row found by FindByID it writes back the same ID the row was found
            ' by, so the key does not change.
            row.ID = .ID

            row.LA_ID = .LA_ID

            ' Both Nothing and Guid.Empty become DBNull, matching LoadRSRVendor, which maps DBNull
            ' to Guid.Empty. For example, a vendor loaded with no owner carries Guid.Empty and is
            ' written back with a null owner column.
            If (Not .VOwn_ID Is Nothing) Then
                If (Not .VOwn_ID.Equals(System.Guid.Empty)) Then
                    row.VOwn_ID = .VOwn_ID
                Else
                    row.SetVOwn_IDNull()
                End If
            Else
                row.SetVOwn_IDNull()
            End If

            If (Not .Chain_ID Is Nothing) Then
                If (Not .Chain_ID.Equals(System.Guid.Empty)) Then
                    row.Chain_ID = .Chain_ID
                Else
                    row.SetChain_IDNull()
                End If
            Else
                row.SetChain_IDNull()
            End If

            row.FFVendorID = .FFVendorID

            row.StoreName = .StoreName

            ' String.IsNullOrEmpty folds Nothing and "" together. An alias set to "" is therefore
            ' stored as DBNull and reads back as Nothing on the next load.
            If (Not String.IsNullOrEmpty(.AliasName)) Then
                row.AliasName = .AliasName
            Else
                row.SetAliasNameNull()
            End If

            If (Not String.IsNullOrEmpty(.RetailCoordinator)) Then
                row.RetailCoordinator = .RetailCoordinator
            Else
                row.SetRetailCoordinatorNull()
            End If


            If (Not String.IsNullOrEmpty(.RCPhoneAreaCd)) Then
                row.RCPhoneAreaCd = .RCPhoneAreaCd
            Else
                row.SetRCPhoneAreaCdNull()
            End If

            If (Not String.IsNullOrEmpty(.RCPhoneNr)) Then
                row.RCPhoneNr = .RCPhoneNr
            Else
                row.SetRCPhoneNrNull()
            End If


            ' Only Nothing counts as missing here. Whatever non-Nothing value the object holds is
            ' written as it is.
            If (Not .FarmerIn Is Nothing) Then
                row.FarmerIn = .FarmerIn
            Else
                row.SetFarmerInNull()
            End If


            ' FMNPIn, the staff IDs, FFVendorID and StoreName are assigned without a null branch,
            ' so the object must carry values the column accepts.
            row.FMNPIn = .FMNPIn


            row.InsertStfpID = .InsertStfpID

            ' InsertDt is reset to the current UTC time only for new objects; otherwise the loaded
            ' value is kept. For example, a vendor first read with InsertDt T0 and later edited
            ' keeps T0 here, while a brand-new vendor gets the moment of this call.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            ' Or evaluates both flags, which gives the same result as OrElse here. A new vendor
            ' gets ModifyDt equal to the current UTC time as well, computed by a separate UtcNow
            ' call, so it may differ from InsertDt by a few ticks. An unchanged vendor keeps its
            ' loaded ModifyDt.
            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If

            ' Nothing and "" are both written as DBNull, which LoadRSRVendor reads back as
            ' Nothing.
            If (Not String.IsNullOrEmpty(.StatusCodeDc)) Then
                row.StatusCodeDc = .StatusCodeDc
            Else
                row.SetStatusCodeDcNull()
            End If


        End With

    End Sub


    ''' <summary>
    ''' Deletes the row of every vendor in the given list together with all of its child rows. A
    ''' vendor whose ID has no row in the table is skipped, so deleting an object that was never
    ''' saved has no effect. Child rows are deleted explicitly before the parent, so each is marked
    ''' deleted whatever delete rule the dataset's relations carry.
    ''' </summary>
    Private Sub DeletetableRSRVendorRow(ByVal RSRVendorList As ServiceList(Of RSRVendor), ByVal tableRSRVendor As VendorRSRDataset.RSRVendorDataTable)

        For Each thisRSRVendor As RSRVendor In RSRVendorList

            Dim thisRow As VendorRSRDataset.RSRVendorRow = tableRSRVendor.FindByID(thisRSRVendor.ID)

            If (Not thisRow Is Nothing) Then

                ' The child tables are cleared in the reverse of the order LoadRSRVendor fills
                ' them. The ARF call removes its ARFD4 rows (with their ARFE2 rows) and its ARFD5
                ' rows before each ARF row itself.
                DeletetableScannedDocumentRow(thisRow.GetScannedDocumentRows)
                DeletetableVendorNoticeofChangeRow(thisRow.GetVendorNoticeofChangeRows)
                DeletetableClaimErrorFileRow(thisRow.GetClaimErrorFileRows)
                DeletetableARFRow(thisRow.GetARFRows)
                DeletetableVendorAdjustmentRow(thisRow.GetVendorAdjustmentRows)


                ' DataRow.Delete removes a row that was added since the last AcceptChanges
                ' outright. Any other row stays in the table in the Deleted state, so a data
                ' adapter can send it as a delete.
                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Performs the same cascade as the list overload, but for rows the caller already holds,
    ''' without looking anything up by business-object ID.
    ''' </summary>
    Private Sub DeletetableRSRVendorRow(ByVal rows() As VendorRSRDataset.RSRVendorRow)
        ' This overload is used to delete the rows from the dataset.
        For Each thisRow As VendorRSRDataset.RSRVendorRow In rows


            DeletetableScannedDocumentRow(thisRow.GetScannedDocumentRows)
            DeletetableVendorNoticeofChangeRow(thisRow.GetVendorNoticeofChangeRows)
            DeletetableClaimErrorFileRow(thisRow.GetClaimErrorFileRows)
            DeletetableARFRow(thisRow.GetARFRows)
            DeletetableVendorAdjustmentRow(thisRow.GetVendorAdjustmentRows)


            thisRow.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Pushes each vendor in _entity.RSRVendorList into the table, then writes that vendor's child
    ''' lists, and finally applies _entity.RSRVendorDeletedList. Because deletions run last, an ID
    ''' that appears in both the live and the deleted list ends with its row deleted.
    ''' </summary>
    Private Sub LoadRSRVendorList(ByVal tableRSRVendor As VendorRSRDataset.RSRVendorDataTable)

        For Each thisRSRVendor As RSRVendor In _entity.RSRVendorList

            ' Select Case True runs the first case whose expression is True. An object flagged
            ' both isNew and isChanged takes the isNew branch, and an object with neither flag
            ' leaves its row untouched but still gets its children processed below.
            Select Case True

                Case thisRSRVendor.isNew


                    ' The lookup is by primary key across the whole table. If a new vendor's ID is
                    ' already present, the existing row is overwritten instead of adding a second
                    ' row, which AddRSRVendorRow would reject with a ConstraintException.
                    Dim thisRow As VendorRSRDataset.RSRVendorRow = tableRSRVendor.FindByID(thisRSRVendor.ID)

                    If (thisRow Is Nothing) Then

                        ' NewRow returns a detached row with the table's column defaults. It is
                        ' filled before AddRSRVendorRow so that the key and required columns are
                        ' set at the moment the row joins the table and its constraints are
                        ' checked.
                        thisRow = CType(tableRSRVendor.NewRow, VendorRSRDataset.RSRVendorRow)

                        UpdatetableRSRVendorRow(thisRow, thisRSRVendor)

                        tableRSRVendor.AddRSRVendorRow(thisRow)

                    Else

                        ' It may have been inserted by a different save.
                        UpdatetableRSRVendorRow(thisRow, thisRSRVendor)

                    End If

                ' A changed vendor with no row is skipped without error; no row is created for it.
                Case thisRSRVendor.isChanged


                    ' Looked up again instead of reusing a variable from the isNew branch, because
                    ' each Case block declares its own local thisRow.
                    Dim thisRow As VendorRSRDataset.RSRVendorRow = tableRSRVendor.FindByID(thisRSRVendor.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableRSRVendorRow(thisRow, thisRSRVendor)

                    End If


            End Select

            ' Child lists are written only when the vendor now has a row, either because a new
            ' vendor was just added or because an existing row was found. For a vendor absent from
            ' the table, its child lists and their deleted lists are both left unapplied.
            If (Not tableRSRVendor.FindByID(thisRSRVendor.ID) Is Nothing) Then

                ' The child tables are reached through the parent table's DataSet. tableRSRVendor
                ' must therefore belong to a VendorRSRDataset: a standalone table has no DataSet,
                ' the cast yields Nothing, and the property access throws NullReferenceException.
                Dim tableVendorAdjustment As VendorRSRDataset.VendorAdjustmentDataTable = CType(tableRSRVendor.DataSet, VendorRSRDataset).VendorAdjustment

                ' Each child writer receives the vendor's live list and its deleted list. Deleted
                ' child objects are therefore applied per vendor, inside the loop, before the
                ' vendor-level deletions that follow it.
                LoadVendorAdjustmentList(thisRSRVendor.VendorAdjustmentList, thisRSRVendor.VendorAdjustmentDeletedList, tableVendorAdjustment)

                Dim tableARF As VendorRSRDataset.ARFDataTable = CType(tableRSRVendor.DataSet, VendorRSRDataset).ARF

                LoadARFList(thisRSRVendor.ARFList, thisRSRVendor.ARFDeletedList, tableARF)

                Dim tableClaimErrorFile As VendorRSRDataset.ClaimErrorFileDataTable = CType(tableRSRVendor.DataSet, VendorRSRDataset).ClaimErrorFile

                LoadClaimErrorFileList(thisRSRVendor.ClaimErrorFileList, thisRSRVendor.ClaimErrorFileDeletedList, tableClaimErrorFile)

                Dim tableVendorNoticeofChange As VendorRSRDataset.VendorNoticeofChangeDataTable = CType(tableRSRVendor.DataSet, VendorRSRDataset).VendorNoticeofChange

                LoadVendorNoticeofChangeList(thisRSRVendor.VendorNoticeofChangeList, thisRSRVendor.VendorNoticeofChangeDeletedList, tableVendorNoticeofChange)

                Dim tableScannedDocument As VendorRSRDataset.ScannedDocumentDataTable = CType(tableRSRVendor.DataSet, VendorRSRDataset).ScannedDocument

                LoadScannedDocumentList(thisRSRVendor.ScannedDocumentList, thisRSRVendor.ScannedDocumentDeletedList, tableScannedDocument)

            End If

        Next

        ' Runs once, after every live vendor and its subtree has been written. Deleting a vendor
        ' here also removes its child rows, including any that the loop above just added or
        ' updated.
        DeletetableRSRVendorRow(_entity.RSRVendorDeletedList, tableRSRVendor)

    End Sub

    ''' <summary>
    ''' Converts the given adjustment rows into VendorAdjustment objects and appends them to the
    ''' supplied list, which belongs to the parent vendor. The list is added to, not cleared, so
    ''' calling this twice for one vendor would duplicate its adjustments.
    ''' </summary>
    Private Sub LoadVendorAdjustment(ByVal rows() As VendorRSRDataset.VendorAdjustmentRow, ByVal VendorAdjustmentList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of VendorAdjustment))


        For Each thisRow As VendorRSRDataset.VendorAdjustmentRow In rows


            Dim thisVendorAdjustment As New VendorAdjustment()


            With thisRow

                ' ID, Vend_ID, RecordedDt, Description, ApprovedIn, MessageTypeCd, AdjustCd,
                ' AdjustAmt, TraceNr and the audit columns are read without null tests and must
                ' hold values in every row.
                thisVendorAdjustment.ID = .ID

                thisVendorAdjustment.Vend_ID = .Vend_ID

                thisVendorAdjustment.RecordedDt = .RecordedDt

                thisVendorAdjustment.Description = .Description

                thisVendorAdjustment.ApprovedIn = .ApprovedIn


                ' A missing approver ID becomes Guid.Empty, which UpdatetableVendorAdjustmentRow
                ' writes back as DBNull.
                If (.IsApprovedStfpIDNull) Then
                    thisVendorAdjustment.ApprovedStfpID = System.Guid.Empty
                Else
                    thisVendorAdjustment.ApprovedStfpID = .ApprovedStfpID
                End If

                If (.IsSentFileNmNull) Then
                    thisVendorAdjustment.SentFileNm = Nothing
                Else
                    thisVendorAdjustment.SentFileNm = .SentFileNm
                End If

                If (.IsSentDtNull) Then
                    thisVendorAdjustment.SentDt = Nothing
                Else
                    thisVendorAdjustment.SentDt = .SentDt
                End If

                thisVendorAdjustment.MessageTypeCd = .MessageTypeCd

                thisVendorAdjustment.AdjustCd = .AdjustCd

                thisVendorAdjustment.AdjustAmt = .AdjustAmt

                ' Both merchant-code columns, MRCCd and OrigMRCCd, map null to String.Empty. The
                ' write side tests String.IsNullOrEmpty, so the empty string goes back as DBNull.
                If (.IsMRCCdNull) Then
                    thisVendorAdjustment.MRCCd = String.Empty
                Else
                    thisVendorAdjustment.MRCCd = .MRCCd
                End If

                ' CardNr and OrigSysTraceAuditNr map null to Nothing. On write they are tested
                ' with Is Nothing, so only Nothing becomes DBNull again.
                If (.IsCardNrNull) Then
                    thisVendorAdjustment.CardNr = Nothing
                Else
                    thisVendorAdjustment.CardNr = .CardNr
                End If

                If (.IsMemoNull) Then
                    thisVendorAdjustment.Memo = Nothing
                Else
                    thisVendorAdjustment.Memo = .Memo
                End If

                If (.IsOrigMRCCdNull) Then
                    thisVendorAdjustment.OrigMRCCd = String.Empty
                Else
                    thisVendorAdjustment.OrigMRCCd = .OrigMRCCd
                End If

                If (.IsOrigSysTraceAuditNrNull) Then
                    thisVendorAdjustment.OrigSysTraceAuditNr = Nothing
                Else
                    thisVendorAdjustment.OrigSysTraceAuditNr = .OrigSysTraceAuditNr
                End If


                If (.IsOrigDtTimeNull) Then
                    thisVendorAdjustment.OrigDtTime = Nothing
                Else
                    thisVendorAdjustment.OrigDtTime = .OrigDtTime
                End If

                If (.IsOrigAcqInstIdNull) Then
                    thisVendorAdjustment.OrigAcqInstId = Nothing
                Else
                    thisVendorAdjustment.OrigAcqInstId = .OrigAcqInstId
                End If

                thisVendorAdjustment.TraceNr = .TraceNr

                If (.IsCommentNull) Then
                    thisVendorAdjustment.Comment = Nothing
                Else
                    thisVendorAdjustment.Comment = .Comment
                End If

                If (.IsManualCloseDtNull) Then
                    thisVendorAdjustment.ManualCloseDt = Nothing
                Else
                    thisVendorAdjustment.ManualCloseDt = .ManualCloseDt
                End If


                thisVendorAdjustment.InsertStfpID = .InsertStfpID

                thisVendorAdjustment.InsertDt = .InsertDt

                thisVendorAdjustment.ModifyStfpID = .ModifyStfpID

                thisVendorAdjustment.ModifyDt = .ModifyDt

                If (.IsPaymentEffectiveDtNull) Then
                    thisVendorAdjustment.PaymentEffectiveDt = Nothing
                Else
                    thisVendorAdjustment.PaymentEffectiveDt = .PaymentEffectiveDt
                End If


                ' Each adjustment's ARFD5Adjustment rows come through this row's relation getter
                ' and fill the adjustment's own list.
                LoadARFD5Adjustment(.GetARFD5AdjustmentRows, thisVendorAdjustment.ARFD5AdjustmentList)

            End With

            ' Appended after its nested rows have loaded, so a failure while reading them leaves
            ' this adjustment out of the vendor's list.
            VendorAdjustmentList.Add(thisVendorAdjustment)

        Next

    End Sub


    ''' <summary>
    ''' Copies a VendorAdjustment onto a new or existing row, using the same DBNull and audit-stamp
    ''' rules as UpdatetableRSRVendorRow. Columns read without null tests in LoadVendorAdjustment
    ''' are written here without null branches.
    ''' </summary>
    Private Sub UpdatetableVendorAdjustmentRow(ByVal row As VendorRSRDataset.VendorAdjustmentRow, ByVal obj As VendorAdjustment)

        With obj

            row.ID = .ID

            row.Vend_ID = .Vend_ID

            row.RecordedDt = .RecordedDt

            row.Description = .Description

            row.ApprovedIn = .ApprovedIn

            ' Nothing and Guid.Empty both become DBNull, mirroring LoadVendorAdjustment, which
            ' maps DBNull to Guid.Empty.
            If (Not .ApprovedStfpID Is Nothing) Then
                If (Not .ApprovedStfpID.Equals(System.Guid.Empty)) Then
                    row.ApprovedStfpID = .ApprovedStfpID
                Else
                    row.SetApprovedStfpIDNull()
                End If
            Else
                row.SetApprovedStfpIDNull()
            End If


            If (Not String.IsNullOrEmpty(.SentFileNm)) Then
                row.SentFileNm = .SentFileNm
            Else
                row.SetSentFileNmNull()
            End If

            ' Dates, numbers and other non-string values are tested only against Nothing. Any
            ' value the object holds is stored as it is.
            If (Not .SentDt Is Nothing) Then
                row.SentDt = .SentDt
            Else
                row.SetSentDtNull()
            End If


            row.MessageTypeCd = .MessageTypeCd

            row.AdjustCd = .AdjustCd

            row.AdjustAmt = .AdjustAmt

            If (Not String.IsNullOrEmpty(.MRCCd)) Then
                row.MRCCd = .MRCCd
            Else
                row.SetMRCCdNull()
            End If

            ' Tested with Is Nothing rather than String.IsNullOrEmpty, so only Nothing is turned
            ' into DBNull for this column.
            If (Not .CardNr Is Nothing) Then
                row.CardNr = .CardNr
            Else
                row.SetCardNrNull()
            End If


            If (Not String.IsNullOrEmpty(.Memo)) Then
                row.Memo = .Memo
            Else
                row.SetMemoNull()
            End If

            If (Not String.IsNullOrEmpty(.OrigMRCCd)) Then
                row.OrigMRCCd = .OrigMRCCd
            Else
                row.SetOrigMRCCdNull()
            End If

            If (Not .OrigSysTraceAuditNr Is Nothing) Then
                row.OrigSysTraceAuditNr = .OrigSysTraceAuditNr
            Else
                row.SetOrigSysTraceAuditNrNull()
            End If


            If (Not .OrigDtTime Is Nothing) Then
                row.OrigDtTime = .OrigDtTime
            Else
                row.SetOrigDtTimeNull()
            End If

            If (Not String.IsNullOrEmpty(.OrigAcqInstId)) Then
                row.OrigAcqInstId = .OrigAcqInstId
            Else
                row.SetOrigAcqInstIdNull()
            End If

            row.TraceNr = .TraceNr

            If (Not String.IsNullOrEmpty(.Comment)) Then
                row.Comment = .Comment
            Else
                row.SetCommentNull()
            End If

            If (Not .ManualCloseDt Is Nothing) Then
                row.ManualCloseDt = .ManualCloseDt
            Else
                row.SetManualCloseDtNull()
            End If


            row.InsertStfpID = .InsertStfpID

            ' A new adjustment gets the current UTC time as InsertDt; any other adjustment keeps
            ' the InsertDt it was loaded with.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            ' ModifyDt is refreshed for new and changed adjustments alike, and kept as loaded
            ' otherwise.
            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If

            If (Not .PaymentEffectiveDt Is Nothing) Then
                row.PaymentEffectiveDt = .PaymentEffectiveDt
            Else
                row.SetPaymentEffectiveDtNull()
            End If

        End With

    End Sub


    ''' <summary>
    ''' Deletes the row of each adjustment in the list that is found by ID; adjustments without a
    ''' row are skipped. Only the adjustment rows themselves are deleted by this method.
    ''' </summary>
    Private Sub DeletetableVendorAdjustmentRow(ByVal VendorAdjustmentList As ServiceList(Of VendorAdjustment), ByVal tableVendorAdjustment As VendorRSRDataset.VendorAdjustmentDataTable)

        For Each thisVendorAdjustment As VendorAdjustment In VendorAdjustmentList

            Dim thisRow As VendorRSRDataset.VendorAdjustmentRow = tableVendorAdjustment.FindByID(thisVendorAdjustment.ID)

            If (Not thisRow Is Nothing) Then

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the given adjustment rows directly. The vendor cascade uses it with the rows from
    ''' GetVendorAdjustmentRows.
    ''' </summary>
    Private Sub DeletetableVendorAdjustmentRow(ByVal rows() As VendorRSRDataset.VendorAdjustmentRow)
        ' This overload is used to delete the rows from the dataset.

        For Each row As VendorRSRDataset.VendorAdjustmentRow In rows

            row.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Applies the same insert-or-update pass as LoadRSRVendorList to one vendor's adjustments,
    ''' then deletes that vendor's removed adjustments. Because the deleted list is processed after
    ''' the live list, an adjustment in both lists ends deleted.
    ''' </summary>
    Private Sub LoadVendorAdjustmentList(ByVal VendorAdjustmentList As ServiceList(Of VendorAdjustment), ByVal VendorAdjustmentDeletedList As ServiceList(Of VendorAdjustment), ByVal tableVendorAdjustment As VendorRSRDataset.VendorAdjustmentDataTable)

        For Each thisVendorAdjustment As VendorAdjustment In VendorAdjustmentList

            ' The first true case wins: new beats changed, and an adjustment flagged as neither is
            ' left as it is.
            Select Case True

                Case thisVendorAdjustment.isNew

                    ' FindByID searches the whole VendorAdjustment table, not just this vendor's
                    ' rows, so adjustment IDs must be unique across all vendors for the update
                    ' path to hit the intended row.
                    Dim thisRow As VendorRSRDataset.VendorAdjustmentRow = tableVendorAdjustment.FindByID(thisVendorAdjustment.ID)

                    If (thisRow Is Nothing) Then

                        ' A fresh detached row is filled before it is added, so the key and
                        ' required columns are present when the table checks its constraints.
                        thisRow = CType(tableVendorAdjustment.NewRow, VendorRSRDataset.VendorAdjustmentRow)

                        UpdatetableVendorAdjustmentRow(thisRow, thisVendorAdjustment)

                        tableVendorAdjustment.AddVendorAdjustmentRow(thisRow)

                    Else


                        UpdatetableVendorAdjustmentRow(thisRow, thisVendorAdjustment)

                    End If

                Case thisVendorAdjustment.isChanged

                    ' A changed adjustment whose row is missing is ignored rather than re-created.
                    Dim thisRow As VendorRSRDataset.VendorAdjustmentRow = tableVendorAdjustment.FindByID(thisVendorAdjustment.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableVendorAdjustmentRow(thisRow, thisVendorAdjustment)

                    End If


            End Select

            If (Not tableVendorAdjustment.FindByID(thisVendorAdjustment.ID) Is Nothing) Then

            End If


        Next

        ' Runs once per vendor, after all of that vendor's live adjustments have been written.
        DeletetableVendorAdjustmentRow(VendorAdjustmentDeletedList, tableVendorAdjustment)

    End Sub

    ''' <summary>
    ''' Builds ARFD5Adjustment objects holding the vendor ID, amount, file name and linked
    ''' adjustment ID. No ID or audit columns are read for this type.
    ''' </summary>
    Private Sub LoadARFD5Adjustment(ByVal rows() As VendorRSRDataset.ARFD5AdjustmentRow, ByVal ARFD5AdjustmentList As ServiceList(Of ARFD5Adjustment))


        For Each thisRow As VendorRSRDataset.ARFD5AdjustmentRow In rows


            Dim thisARFD5Adjustment As New ARFD5Adjustment()


            With thisRow

                ' Vend_ID and AdjustAmt are read without null tests and must be present in every
                ' row.
                thisARFD5Adjustment.Vend_ID = .Vend_ID

                thisARFD5Adjustment.AdjustAmt = .AdjustAmt

                If (.IsFileNmNull) Then
                    thisARFD5Adjustment.FileNm = Nothing
                Else
                    thisARFD5Adjustment.FileNm = .FileNm
                End If

                ' A missing adjustment link becomes Guid.Empty, the same "no value" convention
                ' used for the other GUID columns in this class.
                If (.IsVendorAdj_IDNull) Then
                    thisARFD5Adjustment.VendorAdj_ID = System.Guid.Empty
                Else
                    thisARFD5Adjustment.VendorAdj_ID = .VendorAdj_ID
                End If

            End With

            ARFD5AdjustmentList.Add(thisARFD5Adjustment)

        Next

    End Sub


    ''' <summary>
    ''' Converts ARF rows into ARF objects appended to the vendor's list, including each ARF's ARFD5
    ''' and ARFD4 children.
    ''' </summary>
    Private Sub LoadARF(ByVal rows() As VendorRSRDataset.ARFRow, ByVal ARFList As ServiceList(Of ARF))


        For Each thisRow As VendorRSRDataset.ARFRow In rows

            Dim thisARF As New ARF()

            With thisRow

                thisARF.ID = .ID

                ' Unlike VendorAdjustment, an ARF's vendor link is nullable; a null link becomes
                ' Guid.Empty.
                If (.IsVend_IDNull) Then
                    thisARF.Vend_ID = System.Guid.Empty
                Else
                    thisARF.Vend_ID = .Vend_ID
                End If

                If (.IsACHOR_IDNull) Then
                    thisARF.ACHOR_ID = System.Guid.Empty
                Else
                    thisARF.ACHOR_ID = .ACHOR_ID
                End If

                If (.IsFileNmNull) Then
                    thisARF.FileNm = Nothing
                Else
                    thisARF.FileNm = .FileNm
                End If

                ' A null version code becomes String.Empty, which UpdatetableARFRow writes back as
                ' DBNull through String.IsNullOrEmpty.
                If (.IsX993VersionCdNull) Then
                    thisARF.X993VersionCd = String.Empty
                Else
                    thisARF.X993VersionCd = .X993VersionCd
                End If


                If (.IsForwardInstitutionIDNull) Then
                    thisARF.ForwardInstitutionID = Nothing
                Else
                    thisARF.ForwardInstitutionID = .ForwardInstitutionID
                End If

                If (.IsAcquiringInstutitionIDNull) Then
                    thisARF.AcquiringInstutitionID = Nothing
                Else
                    thisARF.AcquiringInstutitionID = .AcquiringInstutitionID
                End If

                ' Numeric and date columns such as RecordCount, SettlementAmt and DiscountAmt map
                ' null to Nothing. The write side tests Is Nothing, so they round-trip as DBNull.
                If (.IsRecordCountNull) Then
                    thisARF.RecordCount = Nothing
                Else
                    thisARF.RecordCount = .RecordCount
                End If

                If (.IsSettlementAmtNull) Then
                    thisARF.SettlementAmt = Nothing
                Else
                    thisARF.SettlementAmt = .SettlementAmt
                End If

                If (.IsDiscountAmtNull) Then
                    thisARF.DiscountAmt = Nothing
                Else
                    thisARF.DiscountAmt = .DiscountAmt
                End If

                If (.IsVendorAdj_IDNull) Then
                    thisARF.VendorAdj_ID = System.Guid.Empty
                Else
                    thisARF.VendorAdj_ID = .VendorAdj_ID
                End If

                ' The audit columns are read without null tests and are restamped on write
                ' according to the object's flags.
                thisARF.InsertStfpID = .InsertStfpID

                thisARF.InsertDt = .InsertDt

                thisARF.ModifyStfpID = .ModifyStfpID

                thisARF.ModifyDt = .ModifyDt

                If (.IsACHORFileNmNull) Then
                    thisARF.ACHORFileNm = Nothing
                Else
                    thisARF.ACHORFileNm = .ACHORFileNm
                End If


                If (.IsACHORCreateDtTimeNull) Then
                    thisARF.ACHORCreateDtTime = Nothing
                Else
                    thisARF.ACHORCreateDtTime = .ACHORCreateDtTime
                End If

                If (.IsFileCreateDtTimeNull) Then
                    thisARF.FileCreateDtTime = Nothing
                Else
                    thisARF.FileCreateDtTime = .FileCreateDtTime
                End If

                If (.IsSettlementDtNull) Then
                    thisARF.SettlementDt = Nothing
                Else
                    thisARF.SettlementDt = .SettlementDt
                End If

                ' The ARFD5 and ARFD4 lists are filled from this ARF row's relations. ARFD4
                ' objects in turn load their ARFE2 rows.
                LoadARFD5(.GetARFD5Rows, thisARF.ARFD5List)

                LoadARFD4(.GetARFD4Rows, thisARF.ARFD4List)

            End With

            ARFList.Add(thisARF)

        Next

    End Sub


    ''' <summary>
    ''' Copies an ARF onto a new or existing row with the shared rules: Nothing or empty becomes
    ''' DBNull, and the audit dates are stamped from isNew and isChanged.
    ''' </summary>
    Private Sub UpdatetableARFRow(ByVal row As VendorRSRDataset.ARFRow, ByVal obj As ARF)

        With obj

            row.ID = .ID

            ' Nothing and Guid.Empty both clear the column, mirroring LoadARF.
            If (Not .Vend_ID Is Nothing) Then
                If (Not .Vend_ID.Equals(System.Guid.Empty)) Then
                    row.Vend_ID = .Vend_ID
                Else
                    row.SetVend_IDNull()
                End If
            Else
                row.SetVend_IDNull()
            End If

            If (Not .ACHOR_ID Is Nothing) Then
                If (Not .ACHOR_ID.Equals(System.Guid.Empty)) Then
                    row.ACHOR_ID = .ACHOR_ID
                Else
                    row.SetACHOR_IDNull()
                End If
            Else
                row.SetACHOR_IDNull()
            End If

            If (Not String.IsNullOrEmpty(.FileNm)) Then
                row.FileNm = .FileNm
            Else
                row.SetFileNmNull()
            End If

            If (Not String.IsNullOrEmpty(.X993VersionCd)) Then
                row.X993VersionCd = .X993VersionCd
            Else
                row.SetX993VersionCdNull()
            End If


            ' Nothing and "" are both written as DBNull, so an empty institution ID reads back as
            ' Nothing on the next load.
            If (Not String.IsNullOrEmpty(.ForwardInstitutionID)) Then
                row.ForwardInstitutionID = .ForwardInstitutionID
            Else
                row.SetForwardInstitutionIDNull()
            End If

            If (Not String.IsNullOrEmpty(.AcquiringInstutitionID)) Then
                row.AcquiringInstutitionID = .AcquiringInstutitionID
            Else
                row.SetAcquiringInstutitionIDNull()
            End If

            If (Not .RecordCount Is Nothing) Then
                row.RecordCount = .RecordCount
            Else
                row.SetRecordCountNull()
            End If

            If (Not .SettlementAmt Is Nothing) Then
                row.SettlementAmt = .SettlementAmt
            Else
                row.SetSettlementAmtNull()
            End If

            If (Not .DiscountAmt Is Nothing) Then
                row.DiscountAmt = .DiscountAmt
            Else
                row.SetDiscountAmtNull()
            End If

            If (Not .VendorAdj_ID Is Nothing) Then
                If (Not .VendorAdj_ID.Equals(System.Guid.Empty)) Then
                    row.VendorAdj_ID = .VendorAdj_ID
                Else
                    row.SetVendorAdj_IDNull()
                End If
            Else
                row.SetVendorAdj_IDNull()
            End If


            row.InsertStfpID = .InsertStfpID

            ' New ARFs get the current UTC insert time; all others keep the loaded InsertDt.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            ' ModifyDt is refreshed when the ARF is new or changed, and kept as loaded otherwise.
            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If


            If (Not .FileCreateDtTime Is Nothing) Then
                row.FileCreateDtTime = .FileCreateDtTime
            Else
                row.SetFileCreateDtTimeNull()
            End If

            If (Not .SettlementDt Is Nothing) Then
                row.SettlementDt = .SettlementDt
            Else
                row.SetSettlementDtNull()
            End If


        End With

    End Sub


    ''' <summary>
    ''' Deletes each listed ARF found by ID together with its detail rows; ARFs without a row are
    ''' skipped.
    ''' </summary>
    Private Sub DeletetableARFRow(ByVal ARFList As ServiceList(Of ARF), ByVal tableARF As VendorRSRDataset.ARFDataTable)

        For Each thisARF As ARF In ARFList

            Dim thisRow As VendorRSRDataset.ARFRow = tableARF.FindByID(thisARF.ID)

            If (Not thisRow Is Nothing) Then


                ' ARFD4 goes first, and its own ARFE2 rows are removed before it, so the deepest
                ' rows are marked deleted before their parents.
                DeletetableARFD4Row(thisRow.GetARFD4Rows)
                DeletetableARFD5Row(thisRow.GetARFD5Rows)

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Same cascade as the list overload, for ARF rows the caller already holds; the vendor cascade
    ''' passes GetARFRows here.
    ''' </summary>
    Private Sub DeletetableARFRow(ByVal rows() As VendorRSRDataset.ARFRow)
        ' This overload is used to delete the rows from the dataset.
        For Each thisRow As VendorRSRDataset.ARFRow In rows


            DeletetableARFD4Row(thisRow.GetARFD4Rows)
            DeletetableARFD5Row(thisRow.GetARFD5Rows)

            thisRow.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Writes one vendor's ARFs with the insert-or-update pass, recurses into their ARFD5 and ARFD4
    ''' lists, then deletes the vendor's removed ARFs. A removed ARF's detail rows go with it
    ''' through DeletetableARFRow.
    ''' </summary>
    Private Sub LoadARFList(ByVal ARFList As ServiceList(Of ARF), ByVal ARFDeletedList As ServiceList(Of ARF), ByVal tableARF As VendorRSRDataset.ARFDataTable)

        For Each thisARF As ARF In ARFList

            Select Case True

                Case thisARF.isNew


                    ' The lookup covers the whole ARF table, so ARF IDs must be unique across
                    ' vendors for the update path to hit the right row.
                    Dim thisRow As VendorRSRDataset.ARFRow = tableARF.FindByID(thisARF.ID)

                    If (thisRow Is Nothing) Then

                        ' The detached row is filled before AddARFRow, so its key is set when it
                        ' joins the table.
                        thisRow = CType(tableARF.NewRow, VendorRSRDataset.ARFRow)

                        UpdatetableARFRow(thisRow, thisARF)

                        tableARF.AddARFRow(thisRow)

                    Else

                        ' It may have been inserted by a different save.
                        UpdatetableARFRow(thisRow, thisARF)

                    End If

                Case thisARF.isChanged


                    ' A changed ARF without a row is ignored.
                    Dim thisRow As VendorRSRDataset.ARFRow = tableARF.FindByID(thisARF.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableARFRow(thisRow, thisARF)

                    End If


            End Select

            ' Details are written only when the ARF has a row in the table, either just added or
            ' already present.
            If (Not tableARF.FindByID(thisARF.ID) Is Nothing) Then

                ' The detail tables come from the ARF table's owning dataset, so tableARF must
                ' belong to a VendorRSRDataset.
                Dim tableARFD5 As VendorRSRDataset.ARFD5DataTable = CType(tableARF.DataSet, VendorRSRDataset).ARFD5

                LoadARFD5List(thisARF.ARFD5List, thisARF.ARFD5DeletedList, tableARFD5)

                Dim tableARFD4 As VendorRSRDataset.ARFD4DataTable = CType(tableARF.DataSet, VendorRSRDataset).ARFD4

                LoadARFD4List(thisARF.ARFD4List, thisARF.ARFD4DeletedList, tableARFD4)

            End If

        Next

        ' Applied after every live ARF of this vendor and its details has been written.
        DeletetableARFRow(ARFDeletedList, tableARF)

    End Sub

    ''' <summary>
    ''' Converts ARFD5 rows into ARFD5 objects on the parent ARF's list.
    ''' </summary>
    Private Sub LoadARFD5(ByVal rows() As VendorRSRDataset.ARFD5Row, ByVal ARFD5List As ServiceList(Of ARFD5))


        For Each thisRow As VendorRSRDataset.ARFD5Row In rows

            Dim thisARFD5 As New ARFD5()

            With thisRow

                ' ID, ARF_ID, AdjustCd, AdjustAmt, AdjustMemo, InsertStfpID and InsertDt are read
                ' without null tests and must hold values.
                thisARFD5.ID = .ID

                thisARFD5.ARF_ID = .ARF_ID

                If (.IsVendorAdj_IDNull) Then
                    thisARFD5.VendorAdj_ID = System.Guid.Empty
                Else
                    thisARFD5.VendorAdj_ID = .VendorAdj_ID
                End If

                thisARFD5.AdjustCd = .AdjustCd

                thisARFD5.AdjustAmt = .AdjustAmt

                If (.IsCardNrNull) Then
                    thisARFD5.CardNr = Nothing
                Else
                    thisARFD5.CardNr = .CardNr
                End If

                ' OrigMessageTypeCd, MessageTypeCd and MRCCd map null to String.Empty. The other
                ' nullable text and date columns here map null to Nothing.
                If (.IsOrigMessageTypeCdNull) Then
                    thisARFD5.OrigMessageTypeCd = String.Empty
                Else
                    thisARFD5.OrigMessageTypeCd = .OrigMessageTypeCd
                End If

                If (.IsOrigSysTraceAuditNrNull) Then
                    thisARFD5.OrigSysTraceAuditNr = Nothing
                Else
                    thisARFD5.OrigSysTraceAuditNr = .OrigSysTraceAuditNr
                End If

                If (.IsOrigAcqInstIDNull) Then
                    thisARFD5.OrigAcqInstID = Nothing
                Else
                    thisARFD5.OrigAcqInstID = .OrigAcqInstID
                End If

                thisARFD5.AdjustMemo = .AdjustMemo

                thisARFD5.InsertStfpID = .InsertStfpID

                thisARFD5.InsertDt = .InsertDt

                If (.IsOrigDtTimeNull) Then
                    thisARFD5.OrigDtTime = Nothing
                Else
                    thisARFD5.OrigDtTime = .OrigDtTime
                End If

                If (.IsMessageTypeCdNull) Then
                    thisARFD5.MessageTypeCd = String.Empty
                Else
                    thisARFD5.MessageTypeCd = .MessageTypeCd
                End If

                If (.IsMRCCdNull) Then
                    thisARFD5.MRCCd = String.Empty
                Else
                    thisARFD5.MRCCd = .MRCCd
                End If

                If (.IsTransmissionDtTimeNull) Then
                    thisARFD5.TransmissionDtTime = Nothing
                Else
                    thisARFD5.TransmissionDtTime = .TransmissionDtTime
                End If

                If (.IsLocalTxnDtTimeNull) Then
                    thisARFD5.LocalTxnDtTime = Nothing
                Else
                    thisARFD5.LocalTxnDtTime = .LocalTxnDtTime
                End If

                If (.IsInitiatingUserIDNull) Then
                    thisARFD5.InitiatingUserID = Nothing
                Else
                    thisARFD5.InitiatingUserID = .InitiatingUserID
                End If

                If (.IsWorkstationIDNull) Then
                    thisARFD5.WorkstationID = Nothing
                Else
                    thisARFD5.WorkstationID = .WorkstationID
                End If

                If (.IsARFNameNull) Then
                    thisARFD5.ARFName = Nothing
                Else
                    thisARFD5.ARFName = .ARFName
                End If

            End With

            ARFD5List.Add(thisARFD5)

        Next

    End Sub


    ''' <summary>
    ''' Copies an ARFD5 onto a new or existing row. ARFD5 rows carry only insert stamps: a changed
    ''' ARFD5 keeps the InsertDt it was loaded with, and no modify date is written.
    ''' </summary>
    Private Sub UpdatetableARFD5Row(ByVal row As VendorRSRDataset.ARFD5Row, ByVal obj As ARFD5)

        With obj

            row.ID = .ID

            row.ARF_ID = .ARF_ID

            ' Nothing and Guid.Empty both clear the adjustment link.
            If (Not .VendorAdj_ID Is Nothing) Then
                If (Not .VendorAdj_ID.Equals(System.Guid.Empty)) Then
                    row.VendorAdj_ID = .VendorAdj_ID
                Else
                    row.SetVendorAdj_IDNull()
                End If
            Else
                row.SetVendorAdj_IDNull()
            End If

            row.AdjustCd = .AdjustCd

            row.AdjustAmt = .AdjustAmt

            ' Tested with Is Nothing, so only Nothing becomes DBNull; string columns below use
            ' String.IsNullOrEmpty instead.
            If (Not .CardNr Is Nothing) Then
                row.CardNr = .CardNr
            Else
                row.SetCardNrNull()
            End If

            If (Not String.IsNullOrEmpty(.OrigMessageTypeCd)) Then
                row.OrigMessageTypeCd = .OrigMessageTypeCd
            Else
                row.SetOrigMessageTypeCdNull()
            End If

            If (Not .OrigSysTraceAuditNr Is Nothing) Then
                row.OrigSysTraceAuditNr = .OrigSysTraceAuditNr
            Else
                row.SetOrigSysTraceAuditNrNull()
            End If

            If (Not String.IsNullOrEmpty(.OrigAcqInstID)) Then
                row.OrigAcqInstID = .OrigAcqInstID
            Else
                row.SetOrigAcqInstIDNull()
            End If

            row.AdjustMemo = .AdjustMemo

            row.InsertStfpID = .InsertStfpID

            ' Only a new ARFD5 is restamped with the current UTC time.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            If (Not .OrigDtTime Is Nothing) Then
                row.OrigDtTime = .OrigDtTime
            Else
                row.SetOrigDtTimeNull()
            End If

            If (Not String.IsNullOrEmpty(.MessageTypeCd)) Then
                row.MessageTypeCd = .MessageTypeCd
            Else
                row.SetMessageTypeCdNull()
            End If

            If (Not String.IsNullOrEmpty(.MRCCd)) Then
                row.MRCCd = .MRCCd
            Else
                row.SetMRCCdNull()
            End If

            If (Not .TransmissionDtTime Is Nothing) Then
                row.TransmissionDtTime = .TransmissionDtTime
            Else
                row.SetTransmissionDtTimeNull()
            End If

            If (Not .LocalTxnDtTime Is Nothing) Then
                row.LocalTxnDtTime = .LocalTxnDtTime
            Else
                row.SetLocalTxnDtTimeNull()
            End If


            If (Not String.IsNullOrEmpty(.InitiatingUserID)) Then
                row.InitiatingUserID = .InitiatingUserID
            Else
                row.SetInitiatingUserIDNull()
            End If

            If (Not String.IsNullOrEmpty(.WorkstationID)) Then
                row.WorkstationID = .WorkstationID
            Else
                row.SetWorkstationIDNull()
            End If

            If (Not String.IsNullOrEmpty(.ARFName)) Then
                row.ARFName = .ARFName
            Else
                row.SetARFNameNull()
            End If

        End With

    End Sub


    ''' <summary>
    ''' Deletes each listed ARFD5 found by ID. ARFD5 rows have no children handled by this class, so
    ''' only the row itself is deleted.
    ''' </summary>
    Private Sub DeletetableARFD5Row(ByVal ARFD5List As ServiceList(Of ARFD5), ByVal tableARFD5 As VendorRSRDataset.ARFD5DataTable)

        For Each thisARFD5 As ARFD5 In ARFD5List

            Dim thisRow As VendorRSRDataset.ARFD5Row = tableARFD5.FindByID(thisARFD5.ID)

            If (Not thisRow Is Nothing) Then

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the given ARFD5 rows directly; the ARF cascade passes GetARFD5Rows here.
    ''' </summary>
    Private Sub DeletetableARFD5Row(ByVal rows() As VendorRSRDataset.ARFD5Row)
        ' This overload is used to delete the rows from the dataset.

        For Each row As VendorRSRDataset.ARFD5Row In rows

            row.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Insert-or-update pass over one ARF's ARFD5 list, followed by that ARF's deleted ARFD5
    ''' objects.
    ''' </summary>
    Private Sub LoadARFD5List(ByVal ARFD5List As ServiceList(Of ARFD5), ByVal ARFD5DeletedList As ServiceList(Of ARFD5), ByVal tableARFD5 As VendorRSRDataset.ARFD5DataTable)

        For Each thisARFD5 As ARFD5 In ARFD5List

            Select Case True

                Case thisARFD5.isNew

                    ' The lookup covers the whole ARFD5 table, so IDs must be unique across ARFs.
                    Dim thisRow As VendorRSRDataset.ARFD5Row = tableARFD5.FindByID(thisARFD5.ID)

                    If (thisRow Is Nothing) Then

                        thisRow = CType(tableARFD5.NewRow, VendorRSRDataset.ARFD5Row)

                        UpdatetableARFD5Row(thisRow, thisARFD5)

                        tableARFD5.AddARFD5Row(thisRow)

                    Else

                        ' It may have been inserted by a different save.
                        UpdatetableARFD5Row(thisRow, thisARFD5)

                    End If

                Case thisARFD5.isChanged

                    Dim thisRow As VendorRSRDataset.ARFD5Row = tableARFD5.FindByID(thisARFD5.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableARFD5Row(thisRow, thisARFD5)

                    End If

            End Select

            If (Not tableARFD5.FindByID(thisARFD5.ID) Is Nothing) Then

            End If


        Next

        ' Runs after all live ARFD5 objects of this ARF have been written.
        DeletetableARFD5Row(ARFD5DeletedList, tableARFD5)

    End Sub


    ''' <summary>
    ''' Converts ARFD4 rows into ARFD4 objects on the parent ARF's list, each with its ARFE2
    ''' children.
    ''' </summary>
    Private Sub LoadARFD4(ByVal rows() As VendorRSRDataset.ARFD4Row, ByVal ARFD4List As ServiceList(Of ARFD4))


        For Each thisRow As VendorRSRDataset.ARFD4Row In rows

            Dim thisARFD4 As New ARFD4()

            With thisRow

                thisARFD4.ID = .ID

                thisARFD4.ARF_ID = .ARF_ID

                ' Both EBTC links map null to Guid.Empty, which UpdatetableARFD4Row turns back
                ' into DBNull.
                If (.IsEBTC_IDNull) Then
                    thisARFD4.EBTC_ID = System.Guid.Empty
                Else
                    thisARFD4.EBTC_ID = .EBTC_ID
                End If

                If (.IsEBTCI_IDNull) Then
                    thisARFD4.EBTCI_ID = System.Guid.Empty
                Else
                    thisARFD4.EBTCI_ID = .EBTCI_ID
                End If

                ' ClaimedAmt, DiscountAmt, PaidAmt, MRCCd, RecSeqNr, the audit columns,
                ' TransmissionDtTime and LocalTxnDtTime are read without null tests and must be
                ' present.
                thisARFD4.ClaimedAmt = .ClaimedAmt

                thisARFD4.DiscountAmt = .DiscountAmt

                thisARFD4.PaidAmt = .PaidAmt

                If (.IsPOSCCNull) Then
                    thisARFD4.POSCC = Nothing
                Else
                    thisARFD4.POSCC = .POSCC
                End If

                thisARFD4.MRCCd = .MRCCd

                If (.IsTraceNrNull) Then
                    thisARFD4.TraceNr = Nothing
                Else
                    thisARFD4.TraceNr = .TraceNr
                End If

                thisARFD4.RecSeqNr = .RecSeqNr

                If (.IsTerminalNull) Then
                    thisARFD4.Terminal = Nothing
                Else
                    thisARFD4.Terminal = .Terminal
                End If

                If (.IsIncludeVenAdjInNull) Then
                    thisARFD4.IncludeVenAdjIn = Nothing
                Else
                    thisARFD4.IncludeVenAdjIn = .IncludeVenAdjIn
                End If

                ' OutsideHoursCd and X993VersionCd map null to String.Empty; the other nullable
                ' text columns map to Nothing.
                If (.IsOutsideHoursCdNull) Then
                    thisARFD4.OutsideHoursCd = String.Empty
                Else
                    thisARFD4.OutsideHoursCd = .OutsideHoursCd
                End If

                thisARFD4.InsertStfpID = .InsertStfpID

                thisARFD4.InsertDt = .InsertDt

                thisARFD4.ModifyStfpID = .ModifyStfpID

                thisARFD4.ModifyDt = .ModifyDt

                If (.IsCardNrNull) Then
                    thisARFD4.CardNr = Nothing
                Else
                    thisARFD4.CardNr = .CardNr
                End If

                If (.IsMRCCodeDescriptionNull) Then
                    thisARFD4.MRCCodeDescription = Nothing
                Else
                    thisARFD4.MRCCodeDescription = .MRCCodeDescription
                End If

                If (.IsARFFileNameNull) Then
                    thisARFD4.ARFFileName = Nothing
                Else
                    thisARFD4.ARFFileName = .ARFFileName
                End If

                If (.IsX993VersionCdNull) Then
                    thisARFD4.X993VersionCd = String.Empty
                Else
                    thisARFD4.X993VersionCd = .X993VersionCd
                End If

                thisARFD4.TransmissionDtTime = .TransmissionDtTime

                thisARFD4.LocalTxnDtTime = .LocalTxnDtTime

                If (.IsARFNameNull) Then
                    thisARFD4.ARFName = Nothing
                Else
                    thisARFD4.ARFName = .ARFName
                End If

                ' Each ARFD4 fills its ARFE2 list from this row's relation before the ARFD4 is
                ' appended.
                LoadARFE2(.GetARFE2Rows, thisARFD4.ARFE2List)

            End With

            ARFD4List.Add(thisARFD4)

        Next

    End Sub


    ''' <summary>
    ''' Copies an ARFD4 onto a new or existing row using the shared conventions for DBNull and audit
    ''' stamps.
    ''' </summary>
    Private Sub UpdatetableARFD4Row(ByVal row As VendorRSRDataset.ARFD4Row, ByVal obj As ARFD4)

        With obj

            row.ID = .ID

            row.ARF_ID = .ARF_ID

            ' Nothing and Guid.Empty both clear each EBTC link.
            If (Not .EBTC_ID Is Nothing) Then
                If (Not .EBTC_ID.Equals(System.Guid.Empty)) Then
                    row.EBTC_ID = .EBTC_ID
                Else
                    row.SetEBTC_IDNull()
                End If
            Else
                row.SetEBTC_IDNull()
            End If

            If (Not .EBTCI_ID Is Nothing) Then
                If (Not .EBTCI_ID.Equals(System.Guid.Empty)) Then
                    row.EBTCI_ID = .EBTCI_ID
                Else
                    row.SetEBTCI_IDNull()
                End If
            Else
                row.SetEBTCI_IDNull()
            End If

            row.ClaimedAmt = .ClaimedAmt

            row.DiscountAmt = .DiscountAmt

            row.PaidAmt = .PaidAmt

            If (Not String.IsNullOrEmpty(.POSCC)) Then
                row.POSCC = .POSCC
            Else
                row.SetPOSCCNull()
            End If

            ' MRCCd is assigned with no null branch, so whatever the object holds, including an
            ' empty string, is stored as it is.
            row.MRCCd = .MRCCd

            If (Not .TraceNr Is Nothing) Then
                row.TraceNr = .TraceNr
            Else
                row.SetTraceNrNull()
            End If

            row.RecSeqNr = .RecSeqNr

            If (Not String.IsNullOrEmpty(.Terminal)) Then
                row.Terminal = .Terminal
            Else
                row.SetTerminalNull()
            End If

            If (Not .IncludeVenAdjIn Is Nothing) Then
                row.IncludeVenAdjIn = .IncludeVenAdjIn
            Else
                row.SetIncludeVenAdjInNull()
            End If

            If (Not String.IsNullOrEmpty(.OutsideHoursCd)) Then
                row.OutsideHoursCd = .OutsideHoursCd
            Else
                row.SetOutsideHoursCdNull()
            End If

            row.InsertStfpID = .InsertStfpID

            ' New ARFD4s get the current UTC insert time; other ARFD4s keep their loaded InsertDt.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            ' ModifyDt is refreshed for new or changed ARFD4s only.
            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If

            ' Both transaction times are copied unconditionally, matching the load side, which
            ' reads them without null tests.
            row.TransmissionDtTime = .TransmissionDtTime

            row.LocalTxnDtTime = .LocalTxnDtTime


            If (Not String.IsNullOrEmpty(.ARFName)) Then
                row.ARFName = .ARFName
            Else
                row.SetARFNameNull()
            End If

        End With

    End Sub


    ''' <summary>
    ''' Deletes each listed ARFD4 found by ID, removing its ARFE2 rows first.
    ''' </summary>
    Private Sub DeletetableARFD4Row(ByVal ARFD4List As ServiceList(Of ARFD4), ByVal tableARFD4 As VendorRSRDataset.ARFD4DataTable)

        For Each thisARFD4 As ARFD4 In ARFD4List

            Dim thisRow As VendorRSRDataset.ARFD4Row = tableARFD4.FindByID(thisARFD4.ID)

            If (Not thisRow Is Nothing) Then


                DeletetableARFE2Row(thisRow.GetARFE2Rows)

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Same cascade for ARFD4 rows already in hand; the ARF cascade passes GetARFD4Rows here.
    ''' </summary>
    Private Sub DeletetableARFD4Row(ByVal rows() As VendorRSRDataset.ARFD4Row)
        ' This overload is used to delete the rows from the dataset.
        For Each thisRow As VendorRSRDataset.ARFD4Row In rows


            DeletetableARFE2Row(thisRow.GetARFE2Rows)

            thisRow.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Insert-or-update pass over one ARF's ARFD4 list, recursing into ARFE2 for each ARFD4 that
    ''' has a row, then applying the deleted ARFD4 list.
    ''' </summary>
    Private Sub LoadARFD4List(ByVal ARFD4List As ServiceList(Of ARFD4), ByVal ARFD4DeletedList As ServiceList(Of ARFD4), ByVal tableARFD4 As VendorRSRDataset.ARFD4DataTable)

        For Each thisARFD4 As ARFD4 In ARFD4List

            Select Case True

                Case thisARFD4.isNew


                    ' The lookup covers the whole ARFD4 table, so IDs must be unique across ARFs.
                    Dim thisRow As VendorRSRDataset.ARFD4Row = tableARFD4.FindByID(thisARFD4.ID)

                    If (thisRow Is Nothing) Then

                        thisRow = CType(tableARFD4.NewRow, VendorRSRDataset.ARFD4Row)

                        UpdatetableARFD4Row(thisRow, thisARFD4)

                        tableARFD4.AddARFD4Row(thisRow)

                    Else

                        ' It may have been inserted by a different save.
                        UpdatetableARFD4Row(thisRow, thisARFD4)

                    End If

                Case thisARFD4.isChanged


                    Dim thisRow As VendorRSRDataset.ARFD4Row = tableARFD4.FindByID(thisARFD4.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableARFD4Row(thisRow, thisARFD4)

                    End If


            End Select

            ' ARFE2 items are written only when their ARFD4 has a row.
            If (Not tableARFD4.FindByID(thisARFD4.ID) Is Nothing) Then

                ' Reached through the ARFD4 table's owning dataset, so that table must belong to a
                ' VendorRSRDataset.
                Dim tableARFE2 As VendorRSRDataset.ARFE2DataTable = CType(tableARFD4.DataSet, VendorRSRDataset).ARFE2

                LoadARFE2List(thisARFD4.ARFE2List, thisARFD4.ARFE2DeletedList, tableARFE2)

            End If

        Next

        ' Removed ARFD4s are applied after all live ones, taking their ARFE2 rows with them.
        DeletetableARFD4Row(ARFD4DeletedList, tableARFD4)

    End Sub


    ''' <summary>
    ''' Converts ARFE2 rows into ARFE2 objects on the parent ARFD4's list.
    ''' </summary>
    Private Sub LoadARFE2(ByVal rows() As VendorRSRDataset.ARFE2Row, ByVal ARFE2List As ServiceList(Of ARFE2))


        For Each thisRow As VendorRSRDataset.ARFE2Row In rows

            Dim thisARFE2 As New ARFE2()

            With thisRow

                ' The key, category, unit, amount, merchant-code, sequence and audit columns are
                ' read without null tests and must be present.
                thisARFE2.ID = .ID

                thisARFE2.ARFD4_ID = .ARFD4_ID

                thisARFE2.CategoryNr = .CategoryNr

                thisARFE2.SubCategoryNr = .SubCategoryNr

                thisARFE2.PurchasedUnits = .PurchasedUnits

                ' Both DP links map null to Guid.Empty, which the write side turns back into
                ' DBNull.
                If (.IsDP_IDNull) Then
                    thisARFE2.DP_ID = System.Guid.Empty
                Else
                    thisARFE2.DP_ID = .DP_ID
                End If

                If (.IsDPI_IDNull) Then
                    thisARFE2.DPI_ID = System.Guid.Empty
                Else
                    thisARFE2.DPI_ID = .DPI_ID
                End If

                thisARFE2.ClaimedAmt = .ClaimedAmt

                thisARFE2.PaidAmt = .PaidAmt

                thisARFE2.MRCCd = .MRCCd

                thisARFE2.OrigAddSeqNr = .OrigAddSeqNr

                If (.IsItemDiscountAmtNull) Then
                    thisARFE2.ItemDiscountAmt = Nothing
                Else
                    thisARFE2.ItemDiscountAmt = .ItemDiscountAmt
                End If

                If (.IsUPCPLULengthNull) Then
                    thisARFE2.UPCPLULength = Nothing
                Else
                    thisARFE2.UPCPLULength = .UPCPLULength
                End If


                If (.IsIncludeVenAdjInNull) Then
                    thisARFE2.IncludeVenAdjIn = Nothing
                Else
                    thisARFE2.IncludeVenAdjIn = .IncludeVenAdjIn
                End If

                ' A null HRVACd becomes String.Empty; the other nullable columns here become
                ' Nothing.
                If (.IsHRVACdNull) Then
                    thisARFE2.HRVACd = String.Empty
                Else
                    thisARFE2.HRVACd = .HRVACd
                End If

                If (.IsPriceAmtNull) Then
                    thisARFE2.PriceAmt = Nothing
                Else
                    thisARFE2.PriceAmt = .PriceAmt
                End If

                If (.IsStandardDeviationNull) Then
                    thisARFE2.StandardDeviation = Nothing
                Else
                    thisARFE2.StandardDeviation = .StandardDeviation
                End If

                thisARFE2.InsertStfpID = .InsertStfpID

                thisARFE2.InsertDt = .InsertDt

                thisARFE2.ModifyStfpID = .ModifyStfpID

                thisARFE2.ModifyDt = .ModifyDt

                If (.IsUPCPLUDescNull) Then
                    thisARFE2.UPCPLUDesc = Nothing
                Else
                    thisARFE2.UPCPLUDesc = .UPCPLUDesc
                End If

                If (.IsDisplayFoodCategoryDescriptionNull) Then
                    thisARFE2.DisplayFoodCategoryDescription = Nothing
                Else
                    thisARFE2.DisplayFoodCategoryDescription = .DisplayFoodCategoryDescription
                End If

                If (.IsDisplayFoodSubcategoryDescriptionNull) Then
                    thisARFE2.DisplayFoodSubcategoryDescription = Nothing
                Else
                    thisARFE2.DisplayFoodSubcategoryDescription = .DisplayFoodSubcategoryDescription
                End If

                If (.IsMRCCodeDescriptionNull) Then
                    thisARFE2.MRCCodeDescription = Nothing
                Else
                    thisARFE2.MRCCodeDescription = .MRCCodeDescription
                End If

                If (.IsRequestedUnitsNull) Then
                    thisARFE2.RequestedUnits = Nothing
                Else
                    thisARFE2.RequestedUnits = .RequestedUnits
                End If

            End With

            ARFE2List.Add(thisARFE2)

        Next

    End Sub


    ''' <summary>
    ''' Copies an ARFE2 onto a new or existing row with the shared conventions.
    ''' </summary>
    Private Sub UpdatetableARFE2Row(ByVal row As VendorRSRDataset.ARFE2Row, ByVal obj As ARFE2)

        With obj

            row.ID = .ID

            row.ARFD4_ID = .ARFD4_ID

            row.CategoryNr = .CategoryNr

            row.SubCategoryNr = .SubCategoryNr

            row.PurchasedUnits = .PurchasedUnits

            ' Nothing and Guid.Empty both clear each DP link.
            If (Not .DP_ID Is Nothing) Then
                If (Not .DP_ID.Equals(System.Guid.Empty)) Then
                    row.DP_ID = .DP_ID
                Else
                    row.SetDP_IDNull()
                End If
            Else
                row.SetDP_IDNull()
            End If

            If (Not .DPI_ID Is Nothing) Then
                If (Not .DPI_ID.Equals(System.Guid.Empty)) Then
                    row.DPI_ID = .DPI_ID
                Else
                    row.SetDPI_IDNull()
                End If
            Else
                row.SetDPI_IDNull()
            End If

            row.ClaimedAmt = .ClaimedAmt

            row.PaidAmt = .PaidAmt

            row.MRCCd = .MRCCd

            row.OrigAddSeqNr = .OrigAddSeqNr

            If (Not .ItemDiscountAmt Is Nothing) Then
                row.ItemDiscountAmt = .ItemDiscountAmt
            Else
                row.SetItemDiscountAmtNull()
            End If

            If (Not .UPCPLULength Is Nothing) Then
                row.UPCPLULength = .UPCPLULength
            Else
                row.SetUPCPLULengthNull()
            End If


            If (Not .IncludeVenAdjIn Is Nothing) Then
                row.IncludeVenAdjIn = .IncludeVenAdjIn
            Else
                row.SetIncludeVenAdjInNull()
            End If

            ' Nothing and "" are both stored as DBNull; the next load turns this into
            ' String.Empty.
            If (Not String.IsNullOrEmpty(.HRVACd)) Then
                row.HRVACd = .HRVACd
            Else
                row.SetHRVACdNull()
            End If

            If (Not .PriceAmt Is Nothing) Then
                row.PriceAmt = .PriceAmt
            Else
                row.SetPriceAmtNull()
            End If

            If (Not .StandardDeviation Is Nothing) Then
                row.StandardDeviation = .StandardDeviation
            Else
                row.SetStandardDeviationNull()
            End If

            row.InsertStfpID = .InsertStfpID

            ' Only new ARFE2s are restamped with the current UTC insert time.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            ' ModifyDt is refreshed for new or changed ARFE2s and kept as loaded otherwise.
            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If


            If (Not .RequestedUnits Is Nothing) Then
                row.RequestedUnits = .RequestedUnits
            Else
                row.SetRequestedUnitsNull()
            End If

        End With

    End Sub


    ''' <summary>
    ''' Deletes each listed ARFE2 found by ID; ARFE2s without a row are skipped.
    ''' </summary>
    Private Sub DeletetableARFE2Row(ByVal ARFE2List As ServiceList(Of ARFE2), ByVal tableARFE2 As VendorRSRDataset.ARFE2DataTable)

        For Each thisARFE2 As ARFE2 In ARFE2List

            Dim thisRow As VendorRSRDataset.ARFE2Row = tableARFE2.FindByID(thisARFE2.ID)

            If (Not thisRow Is Nothing) Then

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the given ARFE2 rows directly; the ARFD4 cascade passes GetARFE2Rows here.
    ''' </summary>
    Private Sub DeletetableARFE2Row(ByVal rows() As VendorRSRDataset.ARFE2Row)
        ' This overload is used to delete the rows from the dataset.

        For Each row As VendorRSRDataset.ARFE2Row In rows

            row.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Insert-or-update pass over one ARFD4's ARFE2 list, followed by its deleted ARFE2 objects.
    ''' </summary>
    Private Sub LoadARFE2List(ByVal ARFE2List As ServiceList(Of ARFE2), ByVal ARFE2DeletedList As ServiceList(Of ARFE2), ByVal tableARFE2 As VendorRSRDataset.ARFE2DataTable)

        For Each thisARFE2 As ARFE2 In ARFE2List

            Select Case True

                Case thisARFE2.isNew


                    ' The lookup covers the whole ARFE2 table, so IDs must be unique across ARFD4
                    ' rows.
                    Dim thisRow As VendorRSRDataset.ARFE2Row = tableARFE2.FindByID(thisARFE2.ID)

                    If (thisRow Is Nothing) Then

                        thisRow = CType(tableARFE2.NewRow, VendorRSRDataset.ARFE2Row)

                        UpdatetableARFE2Row(thisRow, thisARFE2)

                        tableARFE2.AddARFE2Row(thisRow)

                    Else

                        ' It may have been inserted by a different save.
                        UpdatetableARFE2Row(thisRow, thisARFE2)

                    End If

                Case thisARFE2.isChanged


                    Dim thisRow As VendorRSRDataset.ARFE2Row = tableARFE2.FindByID(thisARFE2.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableARFE2Row(thisRow, thisARFE2)

                    End If


            End Select

            If (Not tableARFE2.FindByID(thisARFE2.ID) Is Nothing) Then

            End If


        Next

        ' Runs after all live ARFE2 objects of this ARFD4 have been written.
        DeletetableARFE2Row(ARFE2DeletedList, tableARFE2)

    End Sub

    ''' <summary>
    ''' Converts claim error file rows into objects on the vendor's list. Every column is read
    ''' without a null test, so each must hold a value.
    ''' </summary>
    Private Sub LoadClaimErrorFile(ByVal rows() As VendorRSRDataset.ClaimErrorFileRow, ByVal ClaimErrorFileList As ServiceList(Of ClaimErrorFile))


        For Each thisRow As VendorRSRDataset.ClaimErrorFileRow In rows

            Dim thisClaimErrorFile As New ClaimErrorFile()

            With thisRow

                thisClaimErrorFile.ID = .ID

                thisClaimErrorFile.Vend_ID = .Vend_ID

                thisClaimErrorFile.ClaimErrorFileNm = .ClaimErrorFileNm

                thisClaimErrorFile.ClaimFileNm = .ClaimFileNm

                thisClaimErrorFile.X993VersionCd = .X993VersionCd

                thisClaimErrorFile.FileCreateDtTime = .FileCreateDtTime

                thisClaimErrorFile.ErrorCd = .ErrorCd

                thisClaimErrorFile.InsertStfpID = .InsertStfpID

                thisClaimErrorFile.InsertDt = .InsertDt


            End With

            ClaimErrorFileList.Add(thisClaimErrorFile)

        Next

    End Sub

    ''' <summary>
    ''' Copies a ClaimErrorFile onto a new or existing row. Only insert stamps exist for this type:
    ''' a new object gets the current UTC time, and any other object keeps its loaded InsertDt.
    ''' </summary>
    Private Sub UpdatetableClaimErrorFileRow(ByVal row As VendorRSRDataset.ClaimErrorFileRow, ByVal obj As ClaimErrorFile)

        With obj

            row.ID = .ID

            row.Vend_ID = .Vend_ID

            row.ClaimErrorFileNm = .ClaimErrorFileNm

            row.ClaimFileNm = .ClaimFileNm

            row.X993VersionCd = .X993VersionCd

            row.FileCreateDtTime = .FileCreateDtTime

            row.ErrorCd = .ErrorCd

            row.InsertStfpID = .InsertStfpID

            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If


        End With

    End Sub

    ''' <summary>
    ''' Deletes each listed claim error file found by ID; files without a row are skipped.
    ''' </summary>
    Private Sub DeletetableClaimErrorFileRow(ByVal ClaimErrorFileList As ServiceList(Of ClaimErrorFile), ByVal tableClaimErrorFile As VendorRSRDataset.ClaimErrorFileDataTable)

        For Each thisClaimErrorFile As ClaimErrorFile In ClaimErrorFileList

            Dim thisRow As VendorRSRDataset.ClaimErrorFileRow = tableClaimErrorFile.FindByID(thisClaimErrorFile.ID)

            If (Not thisRow Is Nothing) Then

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the given claim error file rows directly; the vendor cascade passes
    ''' GetClaimErrorFileRows here.
    ''' </summary>
    Private Sub DeletetableClaimErrorFileRow(ByVal rows() As VendorRSRDataset.ClaimErrorFileRow)
        ' This overload is used to delete the rows from the dataset.

        For Each row As VendorRSRDataset.ClaimErrorFileRow In rows

            row.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Insert-or-update pass over one vendor's claim error files, then deletion of its removed
    ''' ones. The lookup covers the whole table, so IDs must be unique across vendors.
    ''' </summary>
    Private Sub LoadClaimErrorFileList(ByVal ClaimErrorFileList As ServiceList(Of ClaimErrorFile), ByVal ClaimErrorFileDeletedList As ServiceList(Of ClaimErrorFile), ByVal tableClaimErrorFile As VendorRSRDataset.ClaimErrorFileDataTable)

        For Each thisClaimErrorFile As ClaimErrorFile In ClaimErrorFileList

            Select Case True

                Case thisClaimErrorFile.isNew


                    Dim thisRow As VendorRSRDataset.ClaimErrorFileRow = tableClaimErrorFile.FindByID(thisClaimErrorFile.ID)

                    If (thisRow Is Nothing) Then

                        thisRow = CType(tableClaimErrorFile.NewRow, VendorRSRDataset.ClaimErrorFileRow)

                        UpdatetableClaimErrorFileRow(thisRow, thisClaimErrorFile)

                        tableClaimErrorFile.AddClaimErrorFileRow(thisRow)

                    Else

                        ' It may have been inserted by a different save.
                        UpdatetableClaimErrorFileRow(thisRow, thisClaimErrorFile)

                    End If

                Case thisClaimErrorFile.isChanged


                    Dim thisRow As VendorRSRDataset.ClaimErrorFileRow = tableClaimErrorFile.FindByID(thisClaimErrorFile.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableClaimErrorFileRow(thisRow, thisClaimErrorFile)

                    End If


            End Select

            If (Not tableClaimErrorFile.FindByID(thisClaimErrorFile.ID) Is Nothing) Then

            End If


        Next

        DeletetableClaimErrorFileRow(ClaimErrorFileDeletedList, tableClaimErrorFile)

    End Sub

    ''' <summary>
    ''' Converts notice-of-change rows into objects on the vendor's list. Only Comment may be null,
    ''' and it becomes Nothing.
    ''' </summary>
    Private Sub LoadVendorNoticeofChange(ByVal rows() As VendorRSRDataset.VendorNoticeofChangeRow, ByVal VendorNoticeofChangeList As ServiceList(Of VendorNoticeofChange))


        For Each thisRow As VendorRSRDataset.VendorNoticeofChangeRow In rows

            Dim thisVendorNoticeofChange As New VendorNoticeofChange()

            With thisRow

                thisVendorNoticeofChange.ID = .ID

                thisVendorNoticeofChange.Vend_ID = .Vend_ID

                thisVendorNoticeofChange.RecordedDt = .RecordedDt

                thisVendorNoticeofChange.ReasonCd = .ReasonCd

                If (.IsCommentNull) Then
                    thisVendorNoticeofChange.Comment = Nothing
                Else
                    thisVendorNoticeofChange.Comment = .Comment
                End If


                thisVendorNoticeofChange.InsertStfpID = .InsertStfpID

                thisVendorNoticeofChange.InsertDt = .InsertDt

                thisVendorNoticeofChange.ModifyStfpID = .ModifyStfpID

                thisVendorNoticeofChange.ModifyDt = .ModifyDt

            End With

            VendorNoticeofChangeList.Add(thisVendorNoticeofChange)

        Next

    End Sub

    ''' <summary>
    ''' Copies a VendorNoticeofChange onto a new or existing row. An empty comment is stored as
    ''' DBNull, and the audit dates follow the same isNew and isChanged rules as the other types.
    ''' </summary>
    Private Sub UpdatetableVendorNoticeofChangeRow(ByVal row As VendorRSRDataset.VendorNoticeofChangeRow, ByVal obj As VendorNoticeofChange)

        With obj

            row.ID = .ID

            row.Vend_ID = .Vend_ID

            row.RecordedDt = .RecordedDt

            row.ReasonCd = .ReasonCd

            If (Not String.IsNullOrEmpty(.Comment)) Then
                row.Comment = .Comment
            Else
                row.SetCommentNull()
            End If


            row.InsertStfpID = .InsertStfpID

            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If

        End With

    End Sub

    ''' <summary>
    ''' Deletes each listed notice found by ID; notices without a row are skipped.
    ''' </summary>
    Private Sub DeletetableVendorNoticeofChangeRow(ByVal VendorNoticeofChangeList As ServiceList(Of VendorNoticeofChange), ByVal tableVendorNoticeofChange As VendorRSRDataset.VendorNoticeofChangeDataTable)

        For Each thisVendorNoticeofChange As VendorNoticeofChange In VendorNoticeofChangeList

            Dim thisRow As VendorRSRDataset.VendorNoticeofChangeRow = tableVendorNoticeofChange.FindByID(thisVendorNoticeofChange.ID)

            If (Not thisRow Is Nothing) Then

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the given notice rows directly; the vendor cascade passes
    ''' GetVendorNoticeofChangeRows here.
    ''' </summary>
    Private Sub DeletetableVendorNoticeofChangeRow(ByVal rows() As VendorRSRDataset.VendorNoticeofChangeRow)
        ' This overload is used to delete the rows from the dataset.

        For Each row As VendorRSRDataset.VendorNoticeofChangeRow In rows

            row.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Insert-or-update pass over one vendor's notices, then deletion of its removed ones. A new
    ''' notice whose ID already has a row overwrites that row instead of adding a duplicate.
    ''' </summary>
    Private Sub LoadVendorNoticeofChangeList(ByVal VendorNoticeofChangeList As ServiceList(Of VendorNoticeofChange), ByVal VendorNoticeofChangeDeletedList As ServiceList(Of VendorNoticeofChange), ByVal tableVendorNoticeofChange As VendorRSRDataset.VendorNoticeofChangeDataTable)

        For Each thisVendorNoticeofChange As VendorNoticeofChange In VendorNoticeofChangeList

            Select Case True

                Case thisVendorNoticeofChange.isNew

                    Dim thisRow As VendorRSRDataset.VendorNoticeofChangeRow = tableVendorNoticeofChange.FindByID(thisVendorNoticeofChange.ID)

                    If (thisRow Is Nothing) Then

                        thisRow = CType(tableVendorNoticeofChange.NewRow, VendorRSRDataset.VendorNoticeofChangeRow)

                        UpdatetableVendorNoticeofChangeRow(thisRow, thisVendorNoticeofChange)

                        tableVendorNoticeofChange.AddVendorNoticeofChangeRow(thisRow)

                    Else

                        UpdatetableVendorNoticeofChangeRow(thisRow, thisVendorNoticeofChange)

                    End If

                Case thisVendorNoticeofChange.isChanged

                    Dim thisRow As VendorRSRDataset.VendorNoticeofChangeRow = tableVendorNoticeofChange.FindByID(thisVendorNoticeofChange.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableVendorNoticeofChangeRow(thisRow, thisVendorNoticeofChange)

                    End If

            End Select

            If (Not tableVendorNoticeofChange.FindByID(thisVendorNoticeofChange.ID) Is Nothing) Then

            End If

        Next

        DeletetableVendorNoticeofChangeRow(VendorNoticeofChangeDeletedList, tableVendorNoticeofChange)

    End Sub

    ''' <summary>
    ''' Converts scanned document rows into objects on the vendor's list. The three GUID links map
    ''' null to Guid.Empty, and the image and extension map null to Nothing.
    ''' </summary>
    Private Sub LoadScannedDocument(ByVal rows() As VendorRSRDataset.ScannedDocumentRow, ByVal ScannedDocumentList As ServiceList(Of ScannedDocument))


        For Each thisRow As VendorRSRDataset.ScannedDocumentRow In rows

            Dim thisScannedDocument As New ScannedDocument()

            With thisRow

                thisScannedDocument.ID = .ID

                If (.IsBFam_IDNull) Then
                    thisScannedDocument.BFam_ID = System.Guid.Empty
                Else
                    thisScannedDocument.BFam_ID = .BFam_ID
                End If

                thisScannedDocument.Description = .Description

                thisScannedDocument.ScannedDtTm = .ScannedDtTm

                ' A null image becomes Nothing. UpdatetableScannedDocumentRow tests Is Nothing, so
                ' it goes back as DBNull.
                If (.IsDocumentImageNull) Then
                    thisScannedDocument.DocumentImage = Nothing
                Else
                    thisScannedDocument.DocumentImage = .DocumentImage
                End If


                thisScannedDocument.InsertStfpID = .InsertStfpID

                thisScannedDocument.InsertDt = .InsertDt

                thisScannedDocument.ModifyStfpID = .ModifyStfpID

                thisScannedDocument.ModifyDt = .ModifyDt

                If (.IsPart_IdNull) Then
                    thisScannedDocument.Part_Id = System.Guid.Empty
                Else
                    thisScannedDocument.Part_Id = .Part_Id
                End If

                If (.IsFileExtensionNull) Then
                    thisScannedDocument.FileExtension = Nothing
                Else
                    thisScannedDocument.FileExtension = .FileExtension
                End If

                If (.IsVend_IDNull) Then
                    thisScannedDocument.Vend_ID = System.Guid.Empty
                Else
                    thisScannedDocument.Vend_ID = .Vend_ID
                End If

            End With

            ScannedDocumentList.Add(thisScannedDocument)

        Next

    End Sub

    ''' <summary>
    ''' Copies a ScannedDocument onto a new or existing row. Each of the three GUID links is cleared
    ''' when it is Nothing or Guid.Empty.
    ''' </summary>
    Private Sub UpdatetableScannedDocumentRow(ByVal row As VendorRSRDataset.ScannedDocumentRow, ByVal obj As ScannedDocument)

        With obj

            row.ID = .ID

            If (Not .BFam_ID Is Nothing) Then
                If (Not .BFam_ID.Equals(System.Guid.Empty)) Then
                    row.BFam_ID = .BFam_ID
                Else
                    row.SetBFam_IDNull()
                End If
            Else
                row.SetBFam_IDNull()
            End If

            row.Description = .Description

            row.ScannedDtTm = .ScannedDtTm

            ' Only Nothing clears the image column; any non-Nothing value is stored as given.
            If (Not .DocumentImage Is Nothing) Then
                row.DocumentImage = .DocumentImage
            Else
                row.SetDocumentImageNull()
            End If


            row.InsertStfpID = .InsertStfpID

            ' A new document gets the current UTC insert time; other documents keep their loaded
            ' InsertDt.
            If (.isNew) Then
                row.InsertDt = DateTime.UtcNow
            Else
                row.InsertDt = .InsertDt
            End If

            row.ModifyStfpID = .ModifyStfpID

            ' ModifyDt is refreshed for new or changed documents and kept as loaded otherwise.
            If (.isChanged Or .isNew) Then
                row.ModifyDt = DateTime.UtcNow
            Else
                row.ModifyDt = .ModifyDt
            End If

            If (Not .Part_Id Is Nothing) Then
                If (Not .Part_Id.Equals(System.Guid.Empty)) Then
                    row.Part_Id = .Part_Id
                Else
                    row.SetPart_IdNull()
                End If
            Else
                row.SetPart_IdNull()
            End If

            If (Not String.IsNullOrEmpty(.FileExtension)) Then
                row.FileExtension = .FileExtension
            Else
                row.SetFileExtensionNull()
            End If

            If (Not .Vend_ID Is Nothing) Then
                If (Not .Vend_ID.Equals(System.Guid.Empty)) Then
                    row.Vend_ID = .Vend_ID
                Else
                    row.SetVend_IDNull()
                End If
            Else
                row.SetVend_IDNull()
            End If

        End With

    End Sub

    ''' <summary>
    ''' Deletes each listed document found by ID; documents without a row are skipped.
    ''' </summary>
    Private Sub DeletetableScannedDocumentRow(ByVal ScannedDocumentList As ServiceList(Of ScannedDocument), ByVal tableScannedDocument As VendorRSRDataset.ScannedDocumentDataTable)

        For Each thisScannedDocument As ScannedDocument In ScannedDocumentList

            Dim thisRow As VendorRSRDataset.ScannedDocumentRow = tableScannedDocument.FindByID(thisScannedDocument.ID)

            If (Not thisRow Is Nothing) Then

                thisRow.Delete()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Deletes the given document rows directly; the vendor cascade calls it first, with
    ''' GetScannedDocumentRows.
    ''' </summary>
    Private Sub DeletetableScannedDocumentRow(ByVal rows() As VendorRSRDataset.ScannedDocumentRow)
        ' This overload is used to delete the rows from the dataset.

        For Each row As VendorRSRDataset.ScannedDocumentRow In rows

            row.Delete()

        Next

    End Sub

    ''' <summary>
    ''' Insert-or-update pass over one vendor's scanned documents, followed by deletion of its
    ''' removed documents. This is the last child writer called for each vendor in
    ''' LoadRSRVendorList.
    ''' </summary>
    Private Sub LoadScannedDocumentList(ByVal ScannedDocumentList As ServiceList(Of ScannedDocument), ByVal ScannedDocumentDeletedList As ServiceList(Of ScannedDocument), ByVal tableScannedDocument As VendorRSRDataset.ScannedDocumentDataTable)

        For Each thisScannedDocument As ScannedDocument In ScannedDocumentList

            Select Case True

                Case thisScannedDocument.isNew

                    Dim thisRow As VendorRSRDataset.ScannedDocumentRow = tableScannedDocument.FindByID(thisScannedDocument.ID)

                    If (thisRow Is Nothing) Then

                        thisRow = CType(tableScannedDocument.NewRow, VendorRSRDataset.ScannedDocumentRow)

                        UpdatetableScannedDocumentRow(thisRow, thisScannedDocument)

                        tableScannedDocument.AddScannedDocumentRow(thisRow)

                    Else

                        UpdatetableScannedDocumentRow(thisRow, thisScannedDocument)

                    End If

                Case thisScannedDocument.isChanged

                    Dim thisRow As VendorRSRDataset.ScannedDocumentRow = tableScannedDocument.FindByID(thisScannedDocument.ID)

                    If (Not thisRow Is Nothing) Then

                        UpdatetableScannedDocumentRow(thisRow, thisScannedDocument)

                    End If

            End Select

            If (Not tableScannedDocument.FindByID(thisScannedDocument.ID) Is Nothing) Then

            End If

        Next

        ' Runs after all live documents of this vendor have been written, so a document in both
        ' lists ends deleted.
        DeletetableScannedDocumentRow(ScannedDocumentDeletedList, tableScannedDocument)

    End Sub

End Class
