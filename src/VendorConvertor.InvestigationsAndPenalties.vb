' Copies vendor investigation records between typed VendorDataset tables and business-object
' lists. It covers investigations, civil money penalties, investigation activities, and the FI and
' food rows under activities. Row-array loaders build objects from rows, and the activity loader
' also fills its child lists. List loaders push new or changed objects into tables, then descend
' into each object's children, and finish by deleting the rows named in the deleted list. Update
' helpers copy fields with null mapping and stamp audit dates, and delete helpers remove child
' rows before their parent.
Imports System
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets

Partial Public Class VendorConvertor

    ' Deleting
    Private Sub DeletetableVendorInvestigationRow(ByVal VendorInvestigationList As ServiceList(Of VendorInvestigation), ByVal tableVendorInvestigation As VendorDataset.VendorInvestigationDataTable)
        ' Each object in the list names an investigation to remove by ID. An object with no
        ' matching row is skipped, so deleting an ID twice, or one that was never saved, does
        ' nothing.
        For Each tmp As VendorInvestigation In VendorInvestigationList
            Dim row As VendorDataset.VendorInvestigationRow = tableVendorInvestigation.FindByID(tmp.ID)

            ' Children are fetched through the relations and deleted while the parent row is still
            ' intact. Appeals, activities and penalties go first, and each activity takes its own
            ' five child kinds with it.
            If Not row Is Nothing Then
                ' delete child rows first
                DeletetableVendorInvestAppealRow(row.GetVendorInvestAppealRows())
                DeletetableVendorInvestActivityRow(row.GetVendorInvestActivityRows())
                DeletetableCivilMoneyPenaltyRow(row.GetCivilMoneyPenaltyRows())

                ' On a row added in this session, Delete removes it from the table outright. On a
                ' row loaded from the database, it only marks the row Deleted, so the delete can
                ' be sent later.
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' This overload takes rows already in hand, such as child rows from a parent, and uses the
    ''' same child order as the list overload.
    ''' </summary>
    Private Sub DeletetableVendorInvestigationRow(ByVal rows() As VendorDataset.VendorInvestigationRow)
        ' The loop walks the array that was passed in, so deleting rows does not change what it
        ' walks.
        For Each row As VendorDataset.VendorInvestigationRow In rows

            DeletetableVendorInvestAppealRow(row.GetVendorInvestAppealRows())
            DeletetableVendorInvestActivityRow(row.GetVendorInvestActivityRows())
            DeletetableCivilMoneyPenaltyRow(row.GetCivilMoneyPenaltyRows())

            row.Delete()
        Next

    End Sub

    ' Convert Object To DataTable
    Private Sub LoadVendorInvestigationList(ByVal VendorInvestigationList As ServiceList(Of VendorInvestigation), _
         ByVal VendorInvestigationDeletedList As ServiceList(Of VendorInvestigation), _
         ByVal tableVendorInvestigation As VendorDataset.VendorInvestigationDataTable)
        ' Select Case True takes the first matching flag. An object that is both new and changed
        ' goes through the new branch. An object with neither flag skips the field copy but still
        ' has its children processed below.
        For Each tmp As VendorInvestigation In VendorInvestigationList
            Select Case True
                Case tmp.isNew
                    ' A new object whose ID is already in the table is updated in place instead of
                    ' being added again. This keeps a repeated call from adding a second row with
                    ' the same key.
                    Dim row As VendorDataset.VendorInvestigationRow = tableVendorInvestigation.FindByID(tmp.ID)

                    If row Is Nothing Then
                        ' The row is filled before it is added, so its ID and other columns are
                        ' already set when it joins the table.
                        row = CType(tableVendorInvestigation.NewRow(), VendorDataset.VendorInvestigationRow)
                        UpdatetableVendorInvestigationRow(row, tmp)
                        tableVendorInvestigation.AddVendorInvestigationRow(row)
                    Else
                        UpdatetableVendorInvestigationRow(row, tmp)
                    End If
                ' A changed object with no row in the table is ignored. Because the lookup below
                ' also fails, its children are skipped too.
                Case tmp.isChanged
                    Dim row As VendorDataset.VendorInvestigationRow = tableVendorInvestigation.FindByID(tmp.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorInvestigationRow(row, tmp)
                    End If
            End Select
            ' The row is looked up again after the Select, so children are processed for new,
            ' changed and unchanged objects alike, as long as the parent row now exists.
            Dim rowcurrent As VendorDataset.VendorInvestigationRow = tableVendorInvestigation.FindByID(tmp.ID)
            If Not rowcurrent Is Nothing Then

                ' Child tables come from the parent table's DataSet cast to VendorDataset, so the
                ' table passed in must be held by a VendorDataset for this to work.
                Dim tableCivilMoneyPenalty As VendorDataset.CivilMoneyPenaltyDataTable = CType(tableVendorInvestigation.DataSet, VendorDataset).CivilMoneyPenalty
                LoadCivilMoneyPenaltyList(tmp.CivilMoneyPenaltyList, tmp.CivilMoneyPenaltyDeletedList, tableCivilMoneyPenalty)

                Dim tableVendorInvestActivity As VendorDataset.VendorInvestActivityDataTable = CType(tableVendorInvestigation.DataSet, VendorDataset).VendorInvestActivity
                LoadVendorInvestActivityList(tmp.VendorInvestActivityList, tmp.VendorInvestActivityDeletedList, tableVendorInvestActivity)

                Dim tableVendorInvestAppeal As VendorDataset.VendorInvestAppealDataTable = CType(tableVendorInvestigation.DataSet, VendorDataset).VendorInvestAppeal
                LoadVendorInvestAppealList(tmp.VendorInvestAppealList, tmp.VendorInvestAppealDeletedList, tableVendorInvestAppeal)
            End If
        Next

        ' Deletions run after all upserts, so an ID present in both the list and the deleted list
        ' ends up deleted.
        DeletetableVendorInvestigationRow(VendorInvestigationDeletedList, tableVendorInvestigation)
    End Sub

    ''' <summary>
    ''' Builds one CivilMoneyPenalty per row and appends it to the given list without clearing the
    ''' list. Nullable columns become empty Nullable values, while DueDt and the audit columns are
    ''' read directly.
    ''' </summary>
    Private Sub LoadCivilMoneyPenalty(ByVal rows() As VendorDataset.CivilMoneyPenaltyRow, ByVal CivilMoneyPenaltyList As ServiceList(Of CivilMoneyPenalty))
        For Each row As VendorDataset.CivilMoneyPenaltyRow In rows
            Dim obj As CivilMoneyPenalty = New CivilMoneyPenalty()

            obj.ID = row.ID
            obj.VInv_ID = row.VInv_ID
            obj.DueDt = row.DueDt
            If row.IsDueAmtNull Then obj.DueAmt = New Nullable(Of Decimal)() Else obj.DueAmt = row.DueAmt
            If row.IsPaidDtNull Then obj.PaidDt = New Nullable(Of Date)() Else obj.PaidDt = row.PaidDt
            If row.IsPaidAmtNull Then obj.PaidAmt = New Nullable(Of Decimal)() Else obj.PaidAmt = row.PaidAmt
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            obj.ModifyStfpID = row.ModifyStfpID
            obj.ModifyDt = row.ModifyDt

            CivilMoneyPenaltyList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Copies an object into a row and turns empty Nullable values into column nulls. For new or
    ''' changed objects, the audit dates are stamped here rather than taken from the object.
    ''' </summary>
    Private Sub UpdatetableCivilMoneyPenaltyRow(ByVal row As VendorDataset.CivilMoneyPenaltyRow, ByVal obj As CivilMoneyPenalty)
        row.ID = obj.ID
        row.VInv_ID = obj.VInv_ID
        row.DueDt = obj.DueDt
        If obj.DueAmt.HasValue Then row.DueAmt = obj.DueAmt.Value Else row.SetDueAmtNull()
        If obj.PaidDt.HasValue Then row.PaidDt = obj.PaidDt.Value Else row.SetPaidDtNull()
        If obj.PaidAmt.HasValue Then row.PaidAmt = obj.PaidAmt.Value Else row.SetPaidAmtNull()
        row.InsertStfpID = obj.InsertStfpID
        ' For example, a changed object loaded earlier keeps its stored InsertDt, while ModifyDt
        ' becomes the current UTC time. A new object gets the current UTC time in both columns. An
        ' unchanged object keeps both stored dates. The object's own date properties are left as
        ' they were.
        If obj.isNew Then row.InsertDt = Date.UtcNow Else row.InsertDt = obj.InsertDt
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then row.ModifyDt = Date.UtcNow Else row.ModifyDt = obj.ModifyDt

    End Sub

    ''' <summary>
    ''' Removes the rows whose IDs appear in the deleted list. Penalties have no child tables here,
    ''' so each matching row is deleted directly and missing IDs are skipped.
    ''' </summary>
    Private Sub DeletetableCivilMoneyPenaltyRow(ByVal CivilMoneyPenaltyList As ServiceList(Of CivilMoneyPenalty), ByVal tableCivilMoneyPenalty As VendorDataset.CivilMoneyPenaltyDataTable)
        For Each tmp As CivilMoneyPenalty In CivilMoneyPenaltyList

            Dim row As VendorDataset.CivilMoneyPenaltyRow = tableCivilMoneyPenalty.FindByID(tmp.ID)

            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes the given penalty rows as they are, with no child rows to clear first.
    ''' </summary>
    Private Sub DeletetableCivilMoneyPenaltyRow(ByVal rows() As VendorDataset.CivilMoneyPenaltyRow)
        For Each row As VendorDataset.CivilMoneyPenaltyRow In rows

            row.Delete()
        Next

    End Sub

    ' Convert Object To DataTable
    Private Sub LoadCivilMoneyPenaltyList(ByVal CivilMoneyPenaltyList As ServiceList(Of CivilMoneyPenalty), _
         ByVal CivilMoneyPenaltyDeletedList As ServiceList(Of CivilMoneyPenalty), _
         ByVal tableCivilMoneyPenalty As VendorDataset.CivilMoneyPenaltyDataTable)
        ' Runs the same upsert-then-delete pass as the investigation list, with no level below it.
        For Each tmp As CivilMoneyPenalty In CivilMoneyPenaltyList
            Select Case True
                Case tmp.isNew
                    Dim row As VendorDataset.CivilMoneyPenaltyRow = tableCivilMoneyPenalty.FindByID(tmp.ID)

                    If row Is Nothing Then
                        row = CType(tableCivilMoneyPenalty.NewRow(), VendorDataset.CivilMoneyPenaltyRow)
                        UpdatetableCivilMoneyPenaltyRow(row, tmp)
                        tableCivilMoneyPenalty.AddCivilMoneyPenaltyRow(row)
                    Else
                        UpdatetableCivilMoneyPenaltyRow(row, tmp)
                    End If
                Case tmp.isChanged
                    Dim row As VendorDataset.CivilMoneyPenaltyRow = tableCivilMoneyPenalty.FindByID(tmp.ID)
                    If Not row Is Nothing Then
                        UpdatetableCivilMoneyPenaltyRow(row, tmp)
                    End If
            End Select
            Dim rowcurrent As VendorDataset.CivilMoneyPenaltyRow = tableCivilMoneyPenalty.FindByID(tmp.ID)
            If Not rowcurrent Is Nothing Then

            End If
        Next

        ' Runs once after the loop, so a deletion takes precedence over an upsert of the same ID.
        DeletetableCivilMoneyPenaltyRow(CivilMoneyPenaltyDeletedList, tableCivilMoneyPenalty)
    End Sub

    ''' <summary>
    ''' Besides the scalar fields, each activity object gets its five child lists filled from the
    ''' row's related rows before it is appended.
    ''' </summary>
    Private Sub LoadVendorInvestActivity(ByVal rows() As VendorDataset.VendorInvestActivityRow, ByVal VendorInvestActivityList As ServiceList(Of VendorInvestActivity))
        For Each row As VendorDataset.VendorInvestActivityRow In rows
            Dim obj As VendorInvestActivity = New VendorInvestActivity()

            obj.ID = row.ID
            obj.VInv_ID = row.VInv_ID
            If row.IsBuyDtNull Then obj.BuyDt = New Nullable(Of Date)() Else obj.BuyDt = row.BuyDt
            ' Null code columns become String.Empty, while a null Comments column becomes Nothing.
            ' The update method treats both forms the same way, so either one goes back as a
            ' column null.
            If row.IsOutcomeCdNull Then obj.OutcomeCd = String.Empty Else obj.OutcomeCd = row.OutcomeCd
            If row.IsActivityTypeCdNull Then obj.ActivityTypeCd = String.Empty Else obj.ActivityTypeCd = row.ActivityTypeCd
            If row.IsAuditStartDtNull Then obj.AuditStartDt = New Nullable(Of Date)() Else obj.AuditStartDt = row.AuditStartDt
            If row.IsAuditEndDtNull Then obj.AuditEndDt = New Nullable(Of Date)() Else obj.AuditEndDt = row.AuditEndDt
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            obj.ModifyStfpID = row.ModifyStfpID
            obj.ModifyDt = row.ModifyDt
            If row.IsCommentsNull Then obj.Comments = Nothing Else obj.Comments = row.Comments

            ' The child lists are filled from rows reached through this activity row's relations,
            ' so only children already linked to it in the dataset appear.
            LoadVendorInvestFI(row.GetVendorInvestFIRows(), obj.VendorInvestFIList)
            LoadVendorInvestFood(row.GetVendorInvestFoodRows(), obj.VendorInvestFoodList)
            LoadVendorInvestAction(row.GetVendorInvestActionRows(), obj.VendorInvestActionList)
            LoadComplianceBuyChecklist(row.GetComplianceBuyChecklistRows(), obj.ComplianceBuyChecklistList)
            LoadVendorInvActViolation(row.GetVendorInvActViolationRows(), obj.VendorInvActViolationList)

            VendorInvestActivityList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Mirrors the activity loader. Strings that are Nothing or empty are stored as column nulls,
    ''' so a null OutcomeCd read in as String.Empty is written back as null rather than as a blank
    ''' value.
    ''' </summary>
    Private Sub UpdatetableVendorInvestActivityRow(ByVal row As VendorDataset.VendorInvestActivityRow, ByVal obj As VendorInvestActivity)
        row.ID = obj.ID
        row.VInv_ID = obj.VInv_ID
        If obj.BuyDt.HasValue Then row.BuyDt = obj.BuyDt.Value Else row.SetBuyDtNull()
        If Not String.IsNullOrEmpty(obj.OutcomeCd) Then row.OutcomeCd = obj.OutcomeCd Else row.SetOutcomeCdNull()
        If Not String.IsNullOrEmpty(obj.ActivityTypeCd) Then row.ActivityTypeCd = obj.ActivityTypeCd Else row.SetActivityTypeCdNull()
        If obj.AuditStartDt.HasValue Then row.AuditStartDt = obj.AuditStartDt.Value Else row.SetAuditStartDtNull()
        If obj.AuditEndDt.HasValue Then row.AuditEndDt = obj.AuditEndDt.Value Else row.SetAuditEndDtNull()
        row.InsertStfpID = obj.InsertStfpID
        ' Uses the same audit stamping as penalties: the current UTC time for InsertDt on new
        ' objects, and for ModifyDt on new or changed objects.
        If obj.isNew Then row.InsertDt = Date.UtcNow Else row.InsertDt = obj.InsertDt
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then row.ModifyDt = Date.UtcNow Else row.ModifyDt = obj.ModifyDt
        If Not String.IsNullOrEmpty(obj.Comments) Then row.Comments = obj.Comments Else row.SetCommentsNull()

    End Sub

    ''' <summary>
    ''' Deleting an activity first clears its violation, checklist, action, food and FI rows, then
    ''' marks the activity itself. Activities whose IDs have no row are skipped.
    ''' </summary>
    Private Sub DeletetableVendorInvestActivityRow(ByVal VendorInvestActivityList As ServiceList(Of VendorInvestActivity), ByVal tableVendorInvestActivity As VendorDataset.VendorInvestActivityDataTable)
        For Each tmp As VendorInvestActivity In VendorInvestActivityList
            Dim row As VendorDataset.VendorInvestActivityRow = tableVendorInvestActivity.FindByID(tmp.ID)

            If Not row Is Nothing Then
                'delete child rows first
                DeletetableVendorInvActViolationRow(row.GetVendorInvActViolationRows())
                DeletetableComplianceBuyChecklistRow(row.GetComplianceBuyChecklistRows())
                DeletetableVendorInvestActionRow(row.GetVendorInvestActionRows())
                DeletetableVendorInvestFoodRow(row.GetVendorInvestFoodRows())
                DeletetableVendorInvestFIRow(row.GetVendorInvestFIRows())

                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' This row-array overload is used when a parent investigation is deleted, and it clears the
    ''' same five child kinds in the same order before each activity row.
    ''' </summary>
    Private Sub DeletetableVendorInvestActivityRow(ByVal rows() As VendorDataset.VendorInvestActivityRow)
        For Each row As VendorDataset.VendorInvestActivityRow In rows
            'delete child rows first
            DeletetableVendorInvActViolationRow(row.GetVendorInvActViolationRows())
            DeletetableComplianceBuyChecklistRow(row.GetComplianceBuyChecklistRows())
            DeletetableVendorInvestActionRow(row.GetVendorInvestActionRows())
            DeletetableVendorInvestFoodRow(row.GetVendorInvestFoodRows())
            DeletetableVendorInvestFIRow(row.GetVendorInvestFIRows())

            row.Delete()
        Next

    End Sub

    ' Convert Object To DataTable
    Private Sub LoadVendorInvestActivityList(ByVal VendorInvestActivityList As ServiceList(Of VendorInvestActivity), _
         ByVal VendorInvestActivityDeletedList As ServiceList(Of VendorInvestActivity), _
         ByVal tableVendorInvestActivity As VendorDataset.VendorInvestActivityDataTable)
        ' Uses the same upsert pattern as investigations. Each existing activity row then has its
        ' five child collections written into their own tables from the shared dataset.
        For Each tmp As VendorInvestActivity In VendorInvestActivityList
            Select Case True
                Case tmp.isNew
                    Dim row As VendorDataset.VendorInvestActivityRow = tableVendorInvestActivity.FindByID(tmp.ID)

                    If row Is Nothing Then
                        row = CType(tableVendorInvestActivity.NewRow(), VendorDataset.VendorInvestActivityRow)
                        UpdatetableVendorInvestActivityRow(row, tmp)
                        tableVendorInvestActivity.AddVendorInvestActivityRow(row)
                    Else
                        UpdatetableVendorInvestActivityRow(row, tmp)
                    End If
                Case tmp.isChanged
                    Dim row As VendorDataset.VendorInvestActivityRow = tableVendorInvestActivity.FindByID(tmp.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorInvestActivityRow(row, tmp)
                    End If
            End Select
            Dim rowcurrent As VendorDataset.VendorInvestActivityRow = tableVendorInvestActivity.FindByID(tmp.ID)
            If Not rowcurrent Is Nothing Then
                ' Children are loaded as FI, food, action, checklist and violation. The delete
                ' helpers clear them in the reverse order.
                Dim tableVendorInvestFI As VendorDataset.VendorInvestFIDataTable = CType(tableVendorInvestActivity.DataSet, VendorDataset).VendorInvestFI
                LoadVendorInvestFIList(tmp.VendorInvestFIList, tmp.VendorInvestFIDeletedList, tableVendorInvestFI)
                Dim tableVendorInvestFood As VendorDataset.VendorInvestFoodDataTable = CType(tableVendorInvestActivity.DataSet, VendorDataset).VendorInvestFood
                LoadVendorInvestFoodList(tmp.VendorInvestFoodList, tmp.VendorInvestFoodDeletedList, tableVendorInvestFood)
                Dim tableVendorInvestAction As VendorDataset.VendorInvestActionDataTable = CType(tableVendorInvestActivity.DataSet, VendorDataset).VendorInvestAction
                LoadVendorInvestActionList(tmp.VendorInvestActionList, tmp.VendorInvestActionDeletedList, tableVendorInvestAction)
                Dim tableComplianceBuyChecklist As VendorDataset.ComplianceBuyChecklistDataTable = CType(tableVendorInvestActivity.DataSet, VendorDataset).ComplianceBuyChecklist
                LoadComplianceBuyChecklistList(tmp.ComplianceBuyChecklistList, tmp.ComplianceBuyChecklistDeletedList, tableComplianceBuyChecklist)
                Dim tableVendorInvActViolation As VendorDataset.VendorInvActViolationDataTable = CType(tableVendorInvestActivity.DataSet, VendorDataset).VendorInvActViolation
                LoadVendorInvActViolationList(tmp.VendorInvActViolationList, tmp.VendorInvActViolationDeletedList, tableVendorInvActViolation)
            End If
        Next

        ' Activity deletions come last, after every listed activity and its children have been
        ' upserted.
        DeletetableVendorInvestActivityRow(VendorInvestActivityDeletedList, tableVendorInvestActivity)
    End Sub

    ''' <summary>
    ''' Builds FI objects, which carry only insert audit fields and no modify fields.
    ''' </summary>
    Private Sub LoadVendorInvestFI(ByVal rows() As VendorDataset.VendorInvestFIRow, ByVal VendorInvestFIList As ServiceList(Of VendorInvestFI))
        For Each row As VendorDataset.VendorInvestFIRow In rows
            Dim obj As VendorInvestFI = New VendorInvestFI()

            obj.ID = row.ID
            obj.VIAct_ID = row.VIAct_ID
            obj.TransactionNr = row.TransactionNr
            obj.ExpectedRedemptionAmt = row.ExpectedRedemptionAmt
            If row.IsOutcomeCdNull Then obj.OutcomeCd = String.Empty Else obj.OutcomeCd = row.OutcomeCd
            If row.IsCommentsNull Then obj.Comments = Nothing Else obj.Comments = row.Comments
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            ' A null ARFD4_ID column becomes a Nullable holding Guid.Empty, not an empty Nullable,
            ' so callers see HasValue true even when the column was null.
            If row.IsARFD4_IDNull Then obj.ARFD4_ID = New Nullable(Of Guid)(Guid.Empty) Else obj.ARFD4_ID = row.ARFD4_ID

            VendorInvestFIList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Only InsertDt is stamped, set to the current UTC time for new objects and copied otherwise,
    ''' because FI rows have no modify columns.
    ''' </summary>
    Private Sub UpdatetableVendorInvestFIRow(ByVal row As VendorDataset.VendorInvestFIRow, ByVal obj As VendorInvestFI)
        row.ID = obj.ID
        row.VIAct_ID = obj.VIAct_ID
        row.TransactionNr = obj.TransactionNr
        row.ExpectedRedemptionAmt = obj.ExpectedRedemptionAmt
        If Not String.IsNullOrEmpty(obj.OutcomeCd) Then row.OutcomeCd = obj.OutcomeCd Else row.SetOutcomeCdNull()
        If Not String.IsNullOrEmpty(obj.Comments) Then row.Comments = obj.Comments Else row.SetCommentsNull()
        row.InsertStfpID = obj.InsertStfpID
        If obj.isNew Then row.InsertDt = Date.UtcNow Else row.InsertDt = obj.InsertDt
        ' Both an empty Nullable and one holding Guid.Empty are written as a column null. This
        ' undoes the loader's substitution, so a null column round-trips as null.
        If obj.ARFD4_ID.HasValue Then
            ' Nullable Equals compares the held value when there is one, so this tests whether the
            ' stored Guid equals Guid.Empty.
            If Not obj.ARFD4_ID.Equals(Guid.Empty) Then
                row.ARFD4_ID = obj.ARFD4_ID.Value
            Else
                row.SetARFD4_IDNull()
            End If
        Else
            row.SetARFD4_IDNull()
        End If
    End Sub

    ''' <summary>
    ''' FI rows have no children, so each row whose ID is listed is deleted directly and unknown IDs
    ''' are ignored.
    ''' </summary>
    Private Sub DeletetableVendorInvestFIRow(ByVal VendorInvestFIList As ServiceList(Of VendorInvestFI), ByVal tableVendorInvestFI As VendorDataset.VendorInvestFIDataTable)
        For Each tmp As VendorInvestFI In VendorInvestFIList

            Dim row As VendorDataset.VendorInvestFIRow = tableVendorInvestFI.FindByID(tmp.ID)

            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes the FI rows handed over by a parent activity.
    ''' </summary>
    Private Sub DeletetableVendorInvestFIRow(ByVal rows() As VendorDataset.VendorInvestFIRow)
        For Each row As VendorDataset.VendorInvestFIRow In rows

            row.Delete()
        Next

    End Sub

    ' Convert Object To DataTable
    Private Sub LoadVendorInvestFIList(ByVal VendorInvestFIList As ServiceList(Of VendorInvestFI), _
         ByVal VendorInvestFIDeletedList As ServiceList(Of VendorInvestFI), _
         ByVal tableVendorInvestFI As VendorDataset.VendorInvestFIDataTable)
        ' A new FI object whose ID already has a row overwrites it, and a changed object without a
        ' row is dropped.
        For Each tmp As VendorInvestFI In VendorInvestFIList
            Select Case True
                Case tmp.isNew
                    Dim row As VendorDataset.VendorInvestFIRow = tableVendorInvestFI.FindByID(tmp.ID)

                    If row Is Nothing Then
                        row = CType(tableVendorInvestFI.NewRow(), VendorDataset.VendorInvestFIRow)
                        UpdatetableVendorInvestFIRow(row, tmp)
                        tableVendorInvestFI.AddVendorInvestFIRow(row)
                    Else
                        UpdatetableVendorInvestFIRow(row, tmp)
                    End If
                Case tmp.isChanged
                    Dim row As VendorDataset.VendorInvestFIRow = tableVendorInvestFI.FindByID(tmp.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorInvestFIRow(row, tmp)
                    End If
            End Select
            Dim rowcurrent As VendorDataset.VendorInvestFIRow = tableVendorInvestFI.FindByID(tmp.ID)
            If Not rowcurrent Is Nothing Then

            End If
        Next

        ' Removes the listed FI rows after all upserts, so a listed deletion wins over an upsert
        ' of the same ID.
        DeletetableVendorInvestFIRow(VendorInvestFIDeletedList, tableVendorInvestFI)
    End Sub

    ''' <summary>
    ''' Quantity columns are Short and are read as nullable values. ShelfPriceAmt is a nullable
    ''' Decimal, while DP_ID and the insert audit fields are read directly.
    ''' </summary>
    Private Sub LoadVendorInvestFood(ByVal rows() As VendorDataset.VendorInvestFoodRow, ByVal VendorInvestFoodList As ServiceList(Of VendorInvestFood))
        For Each row As VendorDataset.VendorInvestFoodRow In rows
            Dim obj As VendorInvestFood = New VendorInvestFood()

            obj.ID = row.ID
            obj.VIAct_ID = row.VIAct_ID
            If row.IsBeginQtyNull Then obj.BeginQty = New Nullable(Of Short)() Else obj.BeginQty = row.BeginQty
            If row.IsEndQtyNull Then obj.EndQty = New Nullable(Of Short)() Else obj.EndQty = row.EndQty
            If row.IsInvoiceQtyNull Then obj.InvoiceQty = New Nullable(Of Short)() Else obj.InvoiceQty = row.InvoiceQty
            If row.IsSoldQtyNull Then obj.SoldQty = New Nullable(Of Short)() Else obj.SoldQty = row.SoldQty
            If row.IsWICSoldQtyNull Then obj.WICSoldQty = New Nullable(Of Short)() Else obj.WICSoldQty = row.WICSoldQty
            If row.IsShelfPriceAmtNull Then obj.ShelfPriceAmt = New Nullable(Of Decimal)() Else obj.ShelfPriceAmt = row.ShelfPriceAmt
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            obj.DP_ID = row.DP_ID

            VendorInvestFoodList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Food rows, like FI rows, carry only insert audit fields. Each nullable quantity with no
    ''' value is written as a column null.
    ''' </summary>
    Private Sub UpdatetableVendorInvestFoodRow(ByVal row As VendorDataset.VendorInvestFoodRow, ByVal obj As VendorInvestFood)
        row.ID = obj.ID
        row.VIAct_ID = obj.VIAct_ID
        If obj.BeginQty.HasValue Then row.BeginQty = obj.BeginQty.Value Else row.SetBeginQtyNull()
        If obj.EndQty.HasValue Then row.EndQty = obj.EndQty.Value Else row.SetEndQtyNull()
        If obj.InvoiceQty.HasValue Then row.InvoiceQty = obj.InvoiceQty.Value Else row.SetInvoiceQtyNull()
        If obj.SoldQty.HasValue Then row.SoldQty = obj.SoldQty.Value Else row.SetSoldQtyNull()
        If obj.WICSoldQty.HasValue Then row.WICSoldQty = obj.WICSoldQty.Value Else row.SetWICSoldQtyNull()
        If obj.ShelfPriceAmt.HasValue Then row.ShelfPriceAmt = obj.ShelfPriceAmt.Value Else row.SetShelfPriceAmtNull()
        row.InsertStfpID = obj.InsertStfpID
        ' New objects get the current UTC time as InsertDt, and all others keep the date stored on
        ' the object.
        If obj.isNew Then row.InsertDt = Date.UtcNow Else row.InsertDt = obj.InsertDt
        row.DP_ID = obj.DP_ID
    End Sub

End Class
