' Converts vendor status, termination, status appeal, 798 income tracking and ARF data between
' typed VendorDataset rows and service business objects, in both directions. The read methods
' build a new object for each row and append it to a ServiceList, going down from each status row
' to its termination and appeal rows and from each ARF row to its D4 and D5 rows. The write
' methods walk an object list, add or update rows according to each object's isNew and isChanged
' flags, and then delete the rows named in the matching deleted list. On read, null columns become
' Guid.Empty, String.Empty or Nothing, and the write methods turn those empty values back into
' database nulls.
Imports TALMEBEX
Imports TALMEBEX.Services.VendorManagement
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports System.Data
Imports TALMEBEX.Services.Base.BusinessObjects
Imports DbConstants = TALMEBEX.Services.VendorManagement.Providers.DataProvider.StaticValues


Partial Public Class VendorConvertor


#Region "Load private methods"

   ''' <summary>
   ''' Appends one new Vendor798IncomeTracking to the given list for each row, in row order; the
   ''' list is not cleared first, so calling this twice duplicates entries.
   ''' </summary>
   Private Sub LoadVendor798IncomeTracking(ByVal rows() As VendorDataset.Vendor798IncomeTrackingRow, ByVal Vendor798IncomeTrackingList As ServiceList(Of Vendor798IncomeTracking))
       For Each row In rows
           Dim Vendor798IncomeTracking As New Vendor798IncomeTracking
           Vendor798IncomeTracking.ID = row.ID
           Vendor798IncomeTracking.TransactionDt = row.TransactionDt
           Vendor798IncomeTracking.LineCd = row.LineCd
           Vendor798IncomeTracking.Description = row.Description
           Vendor798IncomeTracking.Amount = row.Amount
           ' ReceivedDt and ReceivedAmt stay unset (Nothing) when the column is null, which lets
           ' UpdatetableVendor798IncomeTrackingRow see HasValue as False and write the null back.
           If row.IsReceivedDtNull Then
               Vendor798IncomeTracking.ReceivedDt = Nothing
           Else
               Vendor798IncomeTracking.ReceivedDt = row.ReceivedDt
           End If
           If row.IsReceivedAmtNull Then
               Vendor798IncomeTracking.ReceivedAmt = Nothing
           Else
               Vendor798IncomeTracking.ReceivedAmt = row.ReceivedAmt
           End If
           ' A null vendor key is held as Guid.Empty rather than an empty Nullable;
           ' UpdatetableVendor798IncomeTrackingRow treats Guid.Empty as null again, so a null
           ' column survives the round trip as null.
           If row.IsVend_IDNull Then
               Vendor798IncomeTracking.Vend_ID = Guid.Empty
           Else
               Vendor798IncomeTracking.Vend_ID = row.Vend_ID
           End If
           ' Columns copied without an IsXNull check are treated as required: reading one that
           ' holds null from a typed row throws rather than yielding a default.
           Vendor798IncomeTracking.InsertStfpID = row.InsertStfpID
           Vendor798IncomeTracking.InsertDt = row.InsertDt
           Vendor798IncomeTracking.ModifyStfpID = row.ModifyStfpID
           Vendor798IncomeTracking.ModifyDt = row.ModifyDt
           Vendor798IncomeTrackingList.Add(Vendor798IncomeTracking)
       Next
   End Sub
   ''' <summary>
   ''' Builds one VendorStatus for each status row and fills its termination and appeal lists from
   ''' that row's related child rows before appending it, so each status object carries its own
   ''' children.
   ''' </summary>
   Private Sub LoadVendorStatus(ByVal rows() As VendorDataset.VendorStatusRow, ByVal VendorStatusList As ServiceList(Of VendorStatus))
       For Each row In rows
           Dim VendorStatus As New VendorStatus
           VendorStatus.ID = row.ID
           VendorStatus.Vend_ID = row.Vend_ID
           VendorStatus.VendorStatusCd = row.VendorStatusCd
           ' The reason codes map null to String.Empty, while Comments and OtherTerminationReason
           ' map null to Nothing; UpdatetableVendorStatusRow uses String.IsNullOrEmpty, so both
           ' forms are written back as null.
           If row.IsStatusChgReasonCdNull Then
               VendorStatus.StatusChgReasonCd = String.Empty
           Else
               VendorStatus.StatusChgReasonCd = row.StatusChgReasonCd
           End If
           VendorStatus.RecordedDt = row.RecordedDt
           VendorStatus.AppealedIneligIn = row.AppealedIneligIn
           If row.IsDisqualificationEndDtNull Then
               VendorStatus.DisqualificationEndDt = Nothing
           Else
               VendorStatus.DisqualificationEndDt = row.DisqualificationEndDt
           End If
           VendorStatus.InsertStfpID = row.InsertStfpID
           VendorStatus.InsertDt = row.InsertDt
           VendorStatus.ModifyStfpID = row.ModifyStfpID
           VendorStatus.ModifyDt = row.ModifyDt
           If row.IsCommentsNull Then
               VendorStatus.Comments = Nothing
           Else
               VendorStatus.Comments = row.Comments
           End If
           If row.IsParticipantAccessReasonCdNull Then
               VendorStatus.ParticipantAccessReasonCd = String.Empty
           Else
               VendorStatus.ParticipantAccessReasonCd = row.ParticipantAccessReasonCd
           End If
           ' AssessedForPartAccessIn stays unset when null, so the write side's HasValue check
           ' restores the null.
           If row.IsAssessedForPartAccessInNull Then
               VendorStatus.AssessedForPartAccessIn = Nothing
           Else
               VendorStatus.AssessedForPartAccessIn = row.AssessedForPartAccessIn
           End If
           If row.IsOtherTerminationReasonNull Then
               VendorStatus.OtherTerminationReason = Nothing
           Else
               VendorStatus.OtherTerminationReason = row.OtherTerminationReason
           End If

           ' Children come from the dataset relations of this row only, so they must already be
           ' loaded into the same VendorDataset for the lists to be filled.
           LoadVendorTermination(row.GetVendorTerminationRows, VendorStatus.VendorTerminationList)
           LoadVendorStatusAppeal(row.GetVendorStatusAppealRows, VendorStatus.VendorStatusAppealList)
           VendorStatusList.Add(VendorStatus)

       Next
   End Sub
   ''' <summary>
   ''' Terminations carry only insert audit fields, with no modify stamp, and every field is copied
   ''' without a null check.
   ''' </summary>
   Private Sub LoadVendorTermination(ByVal rows() As VendorDataset.VendorTerminationRow, ByVal VendorTerminationList As ServiceList(Of VendorTermination))
       For Each row In rows
           Dim VendorTermination As New VendorTermination
           VendorTermination.ID = row.ID
           VendorTermination.VStat_ID = row.VStat_ID
           VendorTermination.TermReasonCd = row.TermReasonCd
           VendorTermination.InsertStfpID = row.InsertStfpID
           VendorTermination.InsertDt = row.InsertDt

           VendorTerminationList.Add(VendorTermination)

       Next
   End Sub
   ''' <summary>
   ''' Both foreign keys of an appeal may be null and are held as Guid.Empty;
   ''' UpdatetableVendorStatusAppealRow writes Guid.Empty back as null.
   ''' </summary>
   Private Sub LoadVendorStatusAppeal(ByVal rows() As VendorDataset.VendorStatusAppealRow, ByVal VendorStatusAppealList As ServiceList(Of VendorStatusAppeal))
       For Each row In rows
           Dim VendorStatusAppeal As New VendorStatusAppeal
           VendorStatusAppeal.ID = row.ID
           If row.IsVInv_IDNull Then
               VendorStatusAppeal.VInv_ID = Guid.Empty
           Else
               VendorStatusAppeal.VInv_ID = row.VInv_ID
           End If
           If row.IsVStat_IDNull Then
               VendorStatusAppeal.VStat_ID = Guid.Empty
           Else
               VendorStatusAppeal.VStat_ID = row.VStat_ID
           End If
           VendorStatusAppeal.AppealDt = row.AppealDt
           VendorStatusAppeal.TypeCd = row.TypeCd
           If row.IsOutcomeCdNull Then
               VendorStatusAppeal.OutcomeCd = String.Empty
           Else
               VendorStatusAppeal.OutcomeCd = row.OutcomeCd
           End If
           If row.IsCommentNull Then
               VendorStatusAppeal.Comment = Nothing
           Else
               VendorStatusAppeal.Comment = row.Comment
           End If
           VendorStatusAppeal.InsertStfpID = row.InsertStfpID
           VendorStatusAppeal.InsertDt = row.InsertDt
           VendorStatusAppeal.ModifyStfpID = row.ModifyStfpID
           VendorStatusAppeal.ModifyDt = row.ModifyDt

           VendorStatusAppealList.Add(VendorStatusAppeal)

       Next
   End Sub
   ''' <summary>
   ''' Builds one ARF for each row. Its three Guid keys map null to Guid.Empty, X993VersionCd maps
   ''' null to String.Empty, and every other nullable column maps null to Nothing.
   ''' </summary>
   Private Sub LoadARF(ByVal rows() As VendorDataset.ARFRow, ByVal ARFList As ServiceList(Of ARF))
       For Each row In rows
           Dim ARF As New ARF
           ARF.ID = row.ID
           If row.IsVend_IDNull Then
               ARF.Vend_ID = Guid.Empty
           Else
               ARF.Vend_ID = row.Vend_ID
           End If
           If row.IsACHOR_IDNull Then
               ARF.ACHOR_ID = Guid.Empty
           Else
               ARF.ACHOR_ID = row.ACHOR_ID
           End If
           If row.IsFileNmNull Then
               ARF.FileNm = Nothing
           Else
               ARF.FileNm = row.FileNm
           End If
           ' X993VersionCd is the only ARF string that reads null as String.Empty rather than
           ' Nothing.
           If row.IsX993VersionCdNull Then
               ARF.X993VersionCd = String.Empty
           Else
               ARF.X993VersionCd = row.X993VersionCd
           End If
           If row.IsForwardInstitutionIDNull Then
               ARF.ForwardInstitutionID = Nothing
           Else
               ARF.ForwardInstitutionID = row.ForwardInstitutionID
           End If
           If row.IsAcquiringInstutitionIDNull Then
               ARF.AcquiringInstutitionID = Nothing
           Else
               ARF.AcquiringInstutitionID = row.AcquiringInstutitionID
           End If
           If row.IsRecordCountNull Then
               ARF.RecordCount = Nothing
           Else
               ARF.RecordCount = row.RecordCount
           End If
           If row.IsSettlementAmtNull Then
               ARF.SettlementAmt = Nothing
           Else
               ARF.SettlementAmt = row.SettlementAmt
           End If
           If row.IsDiscountAmtNull Then
               ARF.DiscountAmt = Nothing
           Else
               ARF.DiscountAmt = row.DiscountAmt
           End If
           If row.IsVendorAdj_IDNull Then
               ARF.VendorAdj_ID = Guid.Empty
           Else
               ARF.VendorAdj_ID = row.VendorAdj_ID
           End If
           ARF.InsertStfpID = row.InsertStfpID
           ARF.InsertDt = row.InsertDt
           ARF.ModifyStfpID = row.ModifyStfpID
           ARF.ModifyDt = row.ModifyDt
           If row.IsACHORFileNmNull Then
               ARF.ACHORFileNm = Nothing
           Else
               ARF.ACHORFileNm = row.ACHORFileNm
           End If
           If row.IsACHORCreateDtTimeNull Then
               ARF.ACHORCreateDtTime = Nothing
           Else
               ARF.ACHORCreateDtTime = row.ACHORCreateDtTime
           End If
           If row.IsFileCreateDtTimeNull Then
               ARF.FileCreateDtTime = Nothing
           Else
               ARF.FileCreateDtTime = row.FileCreateDtTime
           End If
           If row.IsSettlementDtNull Then
               ARF.SettlementDt = Nothing
           Else
               ARF.SettlementDt = row.SettlementDt
           End If

           ' The ARF's D4 and D5 lists are filled from this row's related rows before the ARF is
           ' appended, as with status children.
           LoadARFD4(row.GetARFD4Rows, ARF.ARFD4List)
           LoadARFD5(row.GetARFD5Rows, ARF.ARFD5List)

           ARFList.Add(ARF)

       Next
   End Sub
#End Region

#Region "UpdateTable and DeleteTable private methods"


   ''' <summary>
   ''' Copies an object into a row that is either newly created or already in the table; the audit
   ''' dates are chosen here from the object's state flags rather than taken from the object as they
   ''' stand.
   ''' </summary>
   Private Sub UpdatetableVendor798IncomeTrackingRow(ByVal row As VendorDataset.Vendor798IncomeTrackingRow, ByVal obj As Vendor798IncomeTracking)
       row.ID = obj.ID
       row.TransactionDt = obj.TransactionDt
       row.LineCd = obj.LineCd
       row.Description = obj.Description
       row.Amount = obj.Amount
       If obj.ReceivedDt.HasValue Then
           row.ReceivedDt = obj.ReceivedDt.Value
       Else
           row.SetReceivedDtNull()
       End If
       If obj.ReceivedAmt.HasValue Then
           row.ReceivedAmt = obj.ReceivedAmt.Value
       Else
           row.SetReceivedAmtNull()
       End If
       ' Nullable Equals compares the held value, so both an unset Vend_ID and one holding
       ' Guid.Empty write a null column; any other Guid is stored as it is.
       If obj.Vend_ID.HasValue AndAlso Not obj.Vend_ID.Equals(Guid.Empty) Then
           row.Vend_ID = obj.Vend_ID.Value
       Else
           row.SetVend_IDNull()
       End If
       row.InsertStfpID = obj.InsertStfpID
       ' A new object gets the current UTC time as its insert date, overriding whatever InsertDt
       ' it carries; an existing one keeps its stored date.
       If obj.isNew Then
           row.InsertDt = Date.UtcNow
       Else
           row.InsertDt = obj.InsertDt
       End If
       row.ModifyStfpID = obj.ModifyStfpID
       ' The modify stamp is refreshed for new or changed objects; an object with neither flag set
       ' keeps its old ModifyDt. Or evaluates both flags, which has no side effect here.
       If obj.isChanged Or obj.isNew Then
           row.ModifyDt = Date.UtcNow
       Else
           row.ModifyDt = obj.ModifyDt
       End If
   End Sub

   ''' <summary>
   ''' Deletes the table row for each object in the deleted list; an ID with no row in the table is
   ''' skipped silently. Delete on a row added in this session removes it outright, while on a
   ''' loaded row it marks the row Deleted for a later save.
   ''' </summary>
   Private Sub DeletetableVendor798IncomeTrackingRow(ByVal Vendor798IncomeTrackingList As ServiceList(Of Vendor798IncomeTracking), ByVal tableVendor798IncomeTracking As VendorDataset.Vendor798IncomeTrackingDataTable)
       For Each obj As Vendor798IncomeTracking In Vendor798IncomeTrackingList
           Dim row As VendorDataset.Vendor798IncomeTrackingRow = tableVendor798IncomeTracking.FindByID(obj.ID)
           If row IsNot Nothing Then
               row.Delete()
           End If
       Next
   End Sub

   ''' <summary>
   ''' Deletes every row passed in, used where the rows are already in hand rather than found by ID.
   ''' </summary>
   Private Sub DeletetableVendor798IncomeTrackingRow(ByVal rows() As VendorDataset.Vendor798IncomeTrackingRow)
       For Each row As VendorDataset.Vendor798IncomeTrackingRow In rows
           row.Delete()
       Next
   End Sub

   ''' <summary>
   ''' Writes the object list into the table and then applies the deleted list. Because deletions
   ''' run last, an ID in both lists ends up deleted even though it was first added or updated.
   ''' </summary>
   Private Sub LoadVendor798IncomeTrackingList(ByVal Vendor798IncomeTrackingList As ServiceList(Of Vendor798IncomeTracking), ByVal Vendor798IncomeTrackingDeletedList As ServiceList(Of Vendor798IncomeTracking), ByVal tableVendor798IncomeTracking As VendorDataset.Vendor798IncomeTrackingDataTable)
       For Each obj As Vendor798IncomeTracking In Vendor798IncomeTrackingList
           ' Select Case True takes the first case that holds, so an object flagged both new and
           ' changed follows the new branch; an object with neither flag leaves its row untouched.
           Select Case True
               Case obj.isNew
                   ' A new object whose ID already has a row updates that row instead of adding a
                   ' second one, which would clash on the ID key.
                   Dim row As VendorDataset.Vendor798IncomeTrackingRow = tableVendor798IncomeTracking.FindByID(obj.ID)
                   If row Is Nothing Then
                       row = CType(tableVendor798IncomeTracking.NewRow, VendorDataset.Vendor798IncomeTrackingRow)
                       UpdatetableVendor798IncomeTrackingRow(row, obj)
                       tableVendor798IncomeTracking.AddVendor798IncomeTrackingRow(row)
                   Else
                       UpdatetableVendor798IncomeTrackingRow(row, obj)
                   End If
               ' A changed object with no matching row is skipped silently; no row is created for
               ' it.
               Case obj.isChanged
                   Dim row As VendorDataset.Vendor798IncomeTrackingRow = tableVendor798IncomeTracking.FindByID(obj.ID)
                   If row IsNot Nothing Then
                       UpdatetableVendor798IncomeTrackingRow(row, obj)
                   End If
           End Select
           tableVendor798IncomeTracking.FindByID(obj.ID)
       Next
       DeletetableVendor798IncomeTrackingRow(Vendor798IncomeTrackingDeletedList, tableVendor798IncomeTracking)
   End Sub

   ''' <summary>
   ''' Same copy rules as the income tracking row: empty strings and unset Nullables become nulls,
   ''' and the audit dates are stamped from the isNew and isChanged flags.
   ''' </summary>
   Private Sub UpdatetableVendorStatusRow(ByVal row As VendorDataset.VendorStatusRow, ByVal obj As VendorStatus)
       row.ID = obj.ID
       row.Vend_ID = obj.Vend_ID
       row.VendorStatusCd = obj.VendorStatusCd
       ' String.IsNullOrEmpty folds Nothing and String.Empty together, so a reason code loaded as
       ' String.Empty from a null column is written back as null, not as an empty string.
       If Not String.IsNullOrEmpty(obj.StatusChgReasonCd) Then
           row.StatusChgReasonCd = obj.StatusChgReasonCd
       Else
           row.SetStatusChgReasonCdNull()
       End If
       row.RecordedDt = obj.RecordedDt
       row.AppealedIneligIn = obj.AppealedIneligIn
       If obj.DisqualificationEndDt.HasValue Then
           row.DisqualificationEndDt = obj.DisqualificationEndDt.Value
       Else
           row.SetDisqualificationEndDtNull()
       End If
       row.InsertStfpID = obj.InsertStfpID
       If obj.isNew Then
           row.InsertDt = Date.UtcNow
       Else
           row.InsertDt = obj.InsertDt
       End If
       row.ModifyStfpID = obj.ModifyStfpID
       If obj.isChanged Or obj.isNew Then
           row.ModifyDt = Date.UtcNow
       Else
           row.ModifyDt = obj.ModifyDt
       End If

       If Not String.IsNullOrEmpty(obj.Comments) Then
           row.Comments = obj.Comments
       Else
           row.SetCommentsNull()
       End If
       If Not String.IsNullOrEmpty(obj.ParticipantAccessReasonCd) Then
           row.ParticipantAccessReasonCd = obj.ParticipantAccessReasonCd
       Else
           row.SetParticipantAccessReasonCdNull()
       End If
       If obj.AssessedForPartAccessIn.HasValue Then
           row.AssessedForPartAccessIn = obj.AssessedForPartAccessIn.Value
       Else
           row.SetAssessedForPartAccessInNull()
       End If
       If Not String.IsNullOrEmpty(obj.OtherTerminationReason) Then
           row.OtherTerminationReason = obj.OtherTerminationReason
       Else
           row.SetOtherTerminationReasonNull()
       End If


   End Sub

   ''' <summary>
   ''' Removes each listed status together with its appeal and termination rows; IDs not found in
   ''' the table are ignored.
   ''' </summary>
   Private Sub DeletetableVendorStatusRow(ByVal VendorStatusList As ServiceList(Of VendorStatus), ByVal tableVendorStatus As VendorDataset.VendorStatusDataTable)
       For Each obj As VendorStatus In VendorStatusList
           Dim row As VendorDataset.VendorStatusRow = tableVendorStatus.FindByID(obj.ID)
           If row IsNot Nothing Then
               ' Child rows are collected and deleted before the parent, while the parent row is
               ' still undeleted, so no appeal or termination of the removed status stays live in
               ' the table.
               DeletetableVendorStatusAppealRow(row.GetVendorStatusAppealRows)
               DeletetableVendorTerminationRow(row.GetVendorTerminationRows)
               row.Delete()
           End If
       Next
   End Sub

   ''' <summary>
   ''' Same cascade as the list overload, for status rows already in hand: appeals, then
   ''' terminations, then the status row itself.
   ''' </summary>
   Private Sub DeletetableVendorStatusRow(ByVal rows() As VendorDataset.VendorStatusRow)
       For Each row As VendorDataset.VendorStatusRow In rows
           DeletetableVendorStatusAppealRow(row.GetVendorStatusAppealRows)
           DeletetableVendorTerminationRow(row.GetVendorTerminationRows)
           row.Delete()
       Next
   End Sub

   ''' <summary>
   ''' Writes each status row and then, if that status now has a row in the table, writes its
   ''' termination and appeal lists as well. Deleted statuses are removed last, together with all
   ''' their children.
   ''' </summary>
   Private Sub LoadVendorStatusList(ByVal VendorStatusList As ServiceList(Of VendorStatus), ByVal VendorStatusDeletedList As ServiceList(Of VendorStatus), ByVal tableVendorStatus As VendorDataset.VendorStatusDataTable)
       For Each obj As VendorStatus In VendorStatusList
           Select Case True
               Case obj.isNew
                   Dim row As VendorDataset.VendorStatusRow = tableVendorStatus.FindByID(obj.ID)
                   If row Is Nothing Then
                       row = CType(tableVendorStatus.NewRow, VendorDataset.VendorStatusRow)
                       UpdatetableVendorStatusRow(row, obj)
                       tableVendorStatus.AddVendorStatusRow(row)
                   Else
                       UpdatetableVendorStatusRow(row, obj)
                   End If
               Case obj.isChanged
                   Dim row As VendorDataset.VendorStatusRow = tableVendorStatus.FindByID(obj.ID)
                   If row IsNot Nothing Then
                       UpdatetableVendorStatusRow(row, obj)
                   End If
           End Select
           ' Children are only written when the parent row exists after the Select; a changed
           ' status whose row was not found has its termination and appeal changes skipped as
           ' well.
           If tableVendorStatus.FindByID(obj.ID) IsNot Nothing Then
               ' The child tables are reached through the status table's owning DataSet, so the
               ' table must belong to a VendorDataset for this cast and lookup to work.
               Dim tableVendorTermination As VendorDataset.VendorTerminationDataTable = CType(tableVendorStatus.DataSet, VendorDataset).VendorTermination
               LoadVendorTerminationList(obj.VendorTerminationList, obj.VendorTerminationDeletedList, tableVendorTermination)
               Dim tableVendorStatusAppeal As VendorDataset.VendorStatusAppealDataTable = CType(tableVendorStatus.DataSet, VendorDataset).VendorStatusAppeal
               LoadVendorStatusAppealList(obj.VendorStatusAppealList, obj.VendorStatusAppealDeletedList, tableVendorStatusAppeal)
           End If
       Next
       ' Status deletions run after all children of the kept statuses are written, and they
       ' cascade to their own child rows.
       DeletetableVendorStatusRow(VendorStatusDeletedList, tableVendorStatus)
   End Sub

   ''' <summary>
   ''' A termination has no modify columns, so updating a changed termination rewrites its ID,
   ''' parent key and reason code and keeps its original insert date.
   ''' </summary>
   Private Sub UpdatetableVendorTerminationRow(ByVal row As VendorDataset.VendorTerminationRow, ByVal obj As VendorTermination)
       row.ID = obj.ID
       row.VStat_ID = obj.VStat_ID
       row.TermReasonCd = obj.TermReasonCd
       row.InsertStfpID = obj.InsertStfpID
       If obj.isNew Then
           row.InsertDt = Date.UtcNow
       Else
           row.InsertDt = obj.InsertDt
       End If

   End Sub

   ''' <summary>
   ''' Deletes the row for each termination in the deleted list, skipping IDs that have no row.
   ''' </summary>
   Private Sub DeletetableVendorTerminationRow(ByVal VendorTerminationList As ServiceList(Of VendorTermination), ByVal tableVendorTermination As VendorDataset.VendorTerminationDataTable)
       For Each obj As VendorTermination In VendorTerminationList
           Dim row As VendorDataset.VendorTerminationRow = tableVendorTermination.FindByID(obj.ID)
           If row IsNot Nothing Then
               row.Delete()
           End If
       Next
   End Sub

   Private Sub DeletetableVendorTerminationRow(ByVal rows() As VendorDataset.VendorTerminationRow)
       For Each row As VendorDataset.VendorTerminationRow In rows
           row.Delete()
       Next
   End Sub

   ''' <summary>
   ''' Same add, update and delete pattern as the other list writers: new objects add or update a
   ''' row, changed objects update only an existing row, and the deleted list is applied last.
   ''' </summary>
   Private Sub LoadVendorTerminationList(ByVal VendorTerminationList As ServiceList(Of VendorTermination), ByVal VendorTerminationDeletedList As ServiceList(Of VendorTermination), ByVal tableVendorTermination As VendorDataset.VendorTerminationDataTable)
       For Each obj As VendorTermination In VendorTerminationList
           Select Case True
               Case obj.isNew
                   Dim row As VendorDataset.VendorTerminationRow = tableVendorTermination.FindByID(obj.ID)
                   If row Is Nothing Then
                       row = CType(tableVendorTermination.NewRow, VendorDataset.VendorTerminationRow)
                       UpdatetableVendorTerminationRow(row, obj)
                       tableVendorTermination.AddVendorTerminationRow(row)
                   Else
                       UpdatetableVendorTerminationRow(row, obj)
                   End If
               Case obj.isChanged
                   Dim row As VendorDataset.VendorTerminationRow = tableVendorTermination.FindByID(obj.ID)
                   If row IsNot Nothing Then
                       UpdatetableVendorTerminationRow(row, obj)
                   End If
           End Select
           tableVendorTermination.FindByID(obj.ID)
       Next
       ' Only terminations in this status's own deleted list are removed here; a whole status
       ' deletion is handled by DeletetableVendorStatusRow instead.
       DeletetableVendorTerminationRow(VendorTerminationDeletedList, tableVendorTermination)
   End Sub

   ''' <summary>
   ''' Either foreign key may be absent: an unset value or Guid.Empty writes null, matching how
   ''' LoadVendorStatusAppeal reads nulls.
   ''' </summary>
   Private Sub UpdatetableVendorStatusAppealRow(ByVal row As VendorDataset.VendorStatusAppealRow, ByVal obj As VendorStatusAppeal)
       row.ID = obj.ID
       If obj.VInv_ID.HasValue AndAlso Not obj.VInv_ID.Equals(Guid.Empty) Then
           row.VInv_ID = obj.VInv_ID.Value
       Else
           row.SetVInv_IDNull()
       End If
       If obj.VStat_ID.HasValue AndAlso Not obj.VStat_ID.Equals(Guid.Empty) Then
           row.VStat_ID = obj.VStat_ID.Value
       Else
           row.SetVStat_IDNull()
       End If
       row.AppealDt = obj.AppealDt
       row.TypeCd = obj.TypeCd
       ' OutcomeCd, read as String.Empty when null, and Comment, read as Nothing, both collapse to
       ' a null column through IsNullOrEmpty.
       If Not String.IsNullOrEmpty(obj.OutcomeCd) Then
           row.OutcomeCd = obj.OutcomeCd
       Else
           row.SetOutcomeCdNull()
       End If
       If Not String.IsNullOrEmpty(obj.Comment) Then
           row.Comment = obj.Comment
       Else
           row.SetCommentNull()
       End If
       row.InsertStfpID = obj.InsertStfpID
       ' Insert and modify stamps follow the same flag rules as the status row: new rows get the
       ' current UTC time for both, and changed rows get it for ModifyDt only.
       If obj.isNew Then
           row.InsertDt = Date.UtcNow
       Else
           row.InsertDt = obj.InsertDt
       End If
       row.ModifyStfpID = obj.ModifyStfpID
       If obj.isChanged Or obj.isNew Then
           row.ModifyDt = Date.UtcNow
       Else
           row.ModifyDt = obj.ModifyDt
       End If

   End Sub

   ''' <summary>
   ''' Deletes the row for each appeal in the deleted list; IDs with no row are ignored.
   ''' </summary>
   Private Sub DeletetableVendorStatusAppealRow(ByVal VendorStatusAppealList As ServiceList(Of VendorStatusAppeal), ByVal tableVendorStatusAppeal As VendorDataset.VendorStatusAppealDataTable)
       For Each obj As VendorStatusAppeal In VendorStatusAppealList
           Dim row As VendorDataset.VendorStatusAppealRow = tableVendorStatusAppeal.FindByID(obj.ID)
           If row IsNot Nothing Then
               row.Delete()
           End If
       Next
   End Sub

   ''' <summary>
   ''' Deletes every appeal row passed in, used by the status cascade.
   ''' </summary>
   Private Sub DeletetableVendorStatusAppealRow(ByVal rows() As VendorDataset.VendorStatusAppealRow)
       For Each row As VendorDataset.VendorStatusAppealRow In rows
           row.Delete()
       Next
   End Sub

   ''' <summary>
   ''' Writes one status's appeal list into the shared appeal table, adding or updating rows by
   ''' isNew and isChanged, then removes the appeals in its deleted list.
   ''' </summary>
   Private Sub LoadVendorStatusAppealList(ByVal VendorStatusAppealList As ServiceList(Of VendorStatusAppeal), ByVal VendorStatusAppealDeletedList As ServiceList(Of VendorStatusAppeal), ByVal tableVendorStatusAppeal As VendorDataset.VendorStatusAppealDataTable)
       For Each obj As VendorStatusAppeal In VendorStatusAppealList
           Select Case True
               Case obj.isNew
                   Dim row As VendorDataset.VendorStatusAppealRow = tableVendorStatusAppeal.FindByID(obj.ID)
                   If row Is Nothing Then
                       row = CType(tableVendorStatusAppeal.NewRow, VendorDataset.VendorStatusAppealRow)
                       UpdatetableVendorStatusAppealRow(row, obj)
                       tableVendorStatusAppeal.AddVendorStatusAppealRow(row)
                   Else
                       UpdatetableVendorStatusAppealRow(row, obj)
                   End If
               Case obj.isChanged
                   Dim row As VendorDataset.VendorStatusAppealRow = tableVendorStatusAppeal.FindByID(obj.ID)
                   If row IsNot Nothing Then
                       UpdatetableVendorStatusAppealRow(row, obj)
                   End If
           End Select
           tableVendorStatusAppeal.FindByID(obj.ID)
       Next
       ' The appeal deletions for this status run after its kept appeals are written, so an ID in
       ' both lists ends up deleted.
       DeletetableVendorStatusAppealRow(VendorStatusAppealDeletedList, tableVendorStatusAppeal)
   End Sub

#End Region




End Class
