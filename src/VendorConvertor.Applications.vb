' Converts between the typed VendorDataset tables and the service-layer objects for a vendor
' application and its four kinds of child record: selection criteria checklist items, ineligible
' reasons, milestones and limiting criteria checklist items. The Load methods read rows into
' ServiceList collections, and LoadVendorApplication reaches each child table through the row's
' relation accessors. The Load...List methods go the other way: they write new and changed objects
' into their tables through the Updatetable...Row copiers, then delete the rows for objects in the
' matching deleted list. Database nulls become String.Empty or Nothing on the way in and nulls
' again on the way out, and insert and modify times are stamped in UTC on write.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.VendorManagement.DataAccess

Partial Public Class VendorConvertor


#Region " table VendorApplication "

	''' <summary>
	''' Builds one VendorApplication per row, in row order, and appends it to the caller's list
	''' without clearing the list first, so an empty array leaves the list as it was. The child
	''' lists are filled from the row's related rows, so the dataset must already hold those child
	''' tables for the object to be complete.
	''' </summary>
	Private Sub LoadVendorApplication(ByVal rows As VendorDataset.VendorApplicationRow(), ByVal VendorApplicationList As ServiceList(Of VendorApplication))
		For Each row As VendorDataset.VendorApplicationRow In rows

			Dim obj As New VendorApplication
			obj.ID = row.ID
			obj.Vend_ID = row.Vend_ID
			obj.RecordedDt = row.RecordedDt
			' A null exception code becomes String.Empty, while a null comment becomes Nothing.
			' UpdatetableVendorApplicationRow treats both empty and Nothing as null, so either
			' form goes back to the database as a null.
			If row.IsSelectionExceptionCdNull Then
				obj.SelectionExceptionCd = String.Empty
			Else
				obj.SelectionExceptionCd = row.SelectionExceptionCd
			End If
			If row.IsSelectionCommentNull Then
				obj.SelectionComment = Nothing
			Else
				obj.SelectionComment = row.SelectionComment
			End If
			' Each date column maps to a nullable property, and Nothing means no value. The update
			' copier tests that case with HasValue.
			If row.IsIneligibleDtNull Then
				obj.IneligibleDt = Nothing 
			Else
				obj.IneligibleDt = row.IneligibleDt
			End If
			If row.IsLimitingExceptionCdNull Then
				obj.LimitingExceptionCd = String.Empty
			Else
				obj.LimitingExceptionCd = row.LimitingExceptionCd
			End If
			If row.IsLimitingCommentNull Then
				obj.LimitingComment = Nothing
			Else
				obj.LimitingComment = row.LimitingComment
			End If
			If row.IsPriceSurveyDtNull Then
				obj.PriceSurveyDt = Nothing 
			Else
				obj.PriceSurveyDt = row.PriceSurveyDt
			End If
			' The audit columns are copied without null checks, so the dataset must not hold nulls
			' in them.
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt
			If row.IsContractStartDtNull Then
				obj.ContractStartDt = Nothing 
			Else
				obj.ContractStartDt = row.ContractStartDt
			End If
			If row.IsContractEndDtNull Then
				obj.ContractEndDt = Nothing 
			Else
				obj.ContractEndDt = row.ContractEndDt
			End If
			If row.IsAuthorizationDtNull Then
				obj.AuthorizationDt = Nothing 
			Else
				obj.AuthorizationDt = row.AuthorizationDt
			End If

			' Each child list is loaded only from rows reached through this application's
			' relations, so children of other applications never end up in its lists.
			LoadSelectionCriteriaChecklist(row.GetSelectionCriteriaChecklistRows, obj.SelectionCriteriaChecklistList)
			LoadVendorIneligibleReason(row.GetVendorIneligibleReasonRows, obj.VendorIneligibleReasonList)
			LoadApplicationMilestone(row.GetApplicationMilestoneRows, obj.ApplicationMilestoneList)
			LoadLimitingCriteriaChecklist(row.GetLimitingCriteriaChecklistRows, obj.LimitingCriteriaChecklistList)

			VendorApplicationList.Add(obj)
		Next
	End Sub

	''' <summary>
	''' Copies every property of the object into the row, turning empty strings and valueless dates
	''' into column nulls. It serves both freshly created rows that are not yet in the table and
	''' rows already stored there.
	''' </summary>
	Private Sub UpdatetableVendorApplicationRow(ByVal row As VendorDataset.VendorApplicationRow, ByVal obj As VendorApplication)
		row.ID = obj.ID
		row.Vend_ID = obj.Vend_ID
		row.RecordedDt = obj.RecordedDt
		' IsNullOrEmpty makes both "" and Nothing store as null. For example, SelectionExceptionCd
		' = "" saves as null and reloads through LoadVendorApplication as String.Empty.
		If Not String.IsNullOrEmpty(obj.SelectionExceptionCd) Then
			row.SelectionExceptionCd = obj.SelectionExceptionCd
		Else
			row.SetSelectionExceptionCdNull()
		End If
		If Not String.IsNullOrEmpty(obj.SelectionComment) Then
			row.SelectionComment = obj.SelectionComment
		Else
			row.SetSelectionCommentNull()
		End If
		If obj.IneligibleDt.HasValue Then
			row.IneligibleDt = obj.IneligibleDt
		Else
			row.SetIneligibleDtNull()
		End If
		If Not String.IsNullOrEmpty(obj.LimitingExceptionCd) Then
			row.LimitingExceptionCd = obj.LimitingExceptionCd
		Else
			row.SetLimitingExceptionCdNull()
		End If
		If Not String.IsNullOrEmpty(obj.LimitingComment) Then
			row.LimitingComment = obj.LimitingComment
		Else
			row.SetLimitingCommentNull()
		End If
		If obj.PriceSurveyDt.HasValue Then
			row.PriceSurveyDt = obj.PriceSurveyDt
		Else
			row.SetPriceSurveyDtNull()
		End If
		row.InsertStfpID = obj.InsertStfpID
		' A new object gets the current UTC time as InsertDt, and any InsertDt it already carried
		' is discarded. An existing object keeps its recorded value.
		If obj.isNew Then
			row.InsertDt = System.DateTime.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
		row.ModifyStfpID = obj.ModifyStfpID
		' ModifyDt is refreshed for both new and changed objects. Only an existing, unchanged
		' object has its own ModifyDt written back.
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = System.DateTime.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If
		If obj.ContractStartDt.HasValue Then
			row.ContractStartDt = obj.ContractStartDt
		Else
			row.SetContractStartDtNull()
		End If
		If obj.ContractEndDt.HasValue Then
			row.ContractEndDt = obj.ContractEndDt
		Else
			row.SetContractEndDtNull()
		End If
		If obj.AuthorizationDt.HasValue Then
			row.AuthorizationDt = obj.AuthorizationDt
		Else
			row.SetAuthorizationDtNull()
		End If
	End Sub

	''' <summary>
	''' Deletes the row for each object in a deleted list. An object whose ID has no row in the
	''' table is skipped, so deleting twice, or deleting something never added, does nothing.
	''' </summary>
	Private Sub DeletetableVendorApplicationRow(ByVal VendorApplicationList As ServiceList(Of VendorApplication), ByVal tableVendorApplication As VendorDataset.VendorApplicationDataTable)
		For Each obj As VendorApplication In VendorApplicationList
			Dim row As VendorDataset.VendorApplicationRow = tableVendorApplication.FindByID(obj.ID)
			If row IsNot Nothing Then
				' The four sets of child rows are deleted before the parent row, so no child row
				' is left pointing at a parent that is already marked deleted.
				DeletetableLimitingCriteriaChecklistRow(row.GetLimitingCriteriaChecklistRows)
				DeletetableApplicationMilestoneRow(row.GetApplicationMilestoneRows)
				DeletetableVendorIneligibleReasonRow(row.GetVendorIneligibleReasonRows)
				DeletetableSelectionCriteriaChecklistRow(row.GetSelectionCriteriaChecklistRows)
				' DataRow.Delete drops a row that was only added since the last AcceptChanges. Any
				' other row is marked Deleted, so its removal can be sent to the database later.
				row.Delete()
			End If
		Next
	End Sub

	''' <summary>
	''' This overload takes rows already in hand and deletes each one with its child rows, in the
	''' same child-first order as the list overload.
	''' </summary>
	Private Sub DeletetableVendorApplicationRow(ByVal rows As VendorDataset.VendorApplicationRow())
		For Each row As VendorDataset.VendorApplicationRow In rows
			DeletetableLimitingCriteriaChecklistRow(row.GetLimitingCriteriaChecklistRows)
			DeletetableApplicationMilestoneRow(row.GetApplicationMilestoneRows)
			DeletetableVendorIneligibleReasonRow(row.GetVendorIneligibleReasonRows)
			DeletetableSelectionCriteriaChecklistRow(row.GetSelectionCriteriaChecklistRows)
			row.Delete()
		Next
	End Sub

	''' <summary>
	''' Writes the in-memory application list back to the table, then synchronizes each
	''' application's children, then applies deletions. An object that is neither new nor changed is
	''' not rewritten, but its children are still synchronized when its row exists.
	''' </summary>
	Private Sub LoadVendorApplicationList(ByVal VendorApplicationList As ServiceList(Of VendorApplication), ByVal VendorApplicationDeletedList As ServiceList(Of VendorApplication), ByVal tableVendorApplication As VendorDataset.VendorApplicationDataTable)
		For Each obj As VendorApplication In VendorApplicationList
			' Select Case True runs only the first true case, so an object flagged both new and
			' changed follows the isNew path.
			Select Case True
				Case obj.isNew
					' If a new object's ID is already in the table, that row is updated instead of
					' a second row with the same ID being added.
					Dim row As VendorDataset.VendorApplicationRow = tableVendorApplication.FindByID(obj.ID)
					If row Is Nothing Then
						' The row is filled before it is added, so its key and other columns are
						' already set when the table receives it.
						row = CType(tableVendorApplication.NewRow, VendorDataset.VendorApplicationRow)
						UpdatetableVendorApplicationRow(row, obj)
						tableVendorApplication.AddVendorApplicationRow(row)
					Else
						UpdatetableVendorApplicationRow(row, obj)
					End If
				' A changed object with no matching row is skipped rather than inserted, so its
				' changes are not written to this table.
				Case obj.isChanged
					Dim row As VendorDataset.VendorApplicationRow = tableVendorApplication.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVendorApplicationRow(row, obj)
					End If
			End Select

			' Children are synchronized only when the parent row exists after the step above. For
			' example, a changed application absent from the table has all four child lists
			' ignored.
			If tableVendorApplication.FindByID(obj.ID) IsNot Nothing Then
				' The child tables come from the VendorDataset that owns the application table, so
				' the table passed in must belong to a VendorDataset or the cast fails.
				Dim tableSelectionCriteriaChecklist As VendorDataset.SelectionCriteriaChecklistDataTable = CType(tableVendorApplication.DataSet, VendorDataset).SelectionCriteriaChecklist
				LoadSelectionCriteriaChecklistList(obj.SelectionCriteriaChecklistList, obj.SelectionCriteriaChecklistDeletedList, tableSelectionCriteriaChecklist)
				Dim tableVendorIneligibleReason As VendorDataset.VendorIneligibleReasonDataTable = CType(tableVendorApplication.DataSet, VendorDataset).VendorIneligibleReason
				LoadVendorIneligibleReasonList(obj.VendorIneligibleReasonList, obj.VendorIneligibleReasonDeletedList, tableVendorIneligibleReason)
				Dim tableApplicationMilestone As VendorDataset.ApplicationMilestoneDataTable = CType(tableVendorApplication.DataSet, VendorDataset).ApplicationMilestone
				LoadApplicationMilestoneList(obj.ApplicationMilestoneList, obj.ApplicationMilestoneDeletedList, tableApplicationMilestone)
				Dim tableLimitingCriteriaChecklist As VendorDataset.LimitingCriteriaChecklistDataTable = CType(tableVendorApplication.DataSet, VendorDataset).LimitingCriteriaChecklist
				LoadLimitingCriteriaChecklistList(obj.LimitingCriteriaChecklistList, obj.LimitingCriteriaChecklistDeletedList, tableLimitingCriteriaChecklist)
			End If
		Next

		' Deletions run after all inserts and updates, so an object in both the working list and
		' the deleted list ends with its row deleted.
		DeletetableVendorApplicationRow(VendorApplicationDeletedList, tableVendorApplication)

	End Sub

#End Region

#Region " table SelectionCriteriaChecklist "

	''' <summary>
	''' Follows the same row-to-object pattern as LoadVendorApplication but has no child tables. A
	''' null ChecklistIn becomes a valueless nullable, and the audit columns are copied directly.
	''' </summary>
	Private Sub LoadSelectionCriteriaChecklist(ByVal rows As VendorDataset.SelectionCriteriaChecklistRow(), ByVal SelectionCriteriaChecklistList As ServiceList(Of SelectionCriteriaChecklist))
		For Each row As VendorDataset.SelectionCriteriaChecklistRow In rows

			Dim obj As New SelectionCriteriaChecklist
			obj.ID = row.ID
			obj.VApp_ID = row.VApp_ID
			obj.ChecklistCd = row.ChecklistCd
			If row.IsChecklistInNull Then
				obj.ChecklistIn = Nothing 
			Else
				obj.ChecklistIn = row.ChecklistIn
			End If
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt


			SelectionCriteriaChecklistList.Add(obj)
		Next
	End Sub

	''' <summary>
	''' Mirrors the application copier. A valueless ChecklistIn stores as null, InsertDt is stamped
	''' only for new objects, and ModifyDt is stamped for new or changed ones.
	''' </summary>
	Private Sub UpdatetableSelectionCriteriaChecklistRow(ByVal row As VendorDataset.SelectionCriteriaChecklistRow, ByVal obj As SelectionCriteriaChecklist)
		row.ID = obj.ID
		row.VApp_ID = obj.VApp_ID
		row.ChecklistCd = obj.ChecklistCd
		If obj.ChecklistIn.HasValue Then
			row.ChecklistIn = obj.ChecklistIn
		Else
			row.SetChecklistInNull()
		End If
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then
			row.InsertDt = System.DateTime.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
		row.ModifyStfpID = obj.ModifyStfpID
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = System.DateTime.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If
	End Sub

	''' <summary>
	''' Deletes the row for each object in the list by ID and skips IDs that are not in the table.
	''' </summary>
	Private Sub DeletetableSelectionCriteriaChecklistRow(ByVal SelectionCriteriaChecklistList As ServiceList(Of SelectionCriteriaChecklist), ByVal tableSelectionCriteriaChecklist As VendorDataset.SelectionCriteriaChecklistDataTable)
		For Each obj As SelectionCriteriaChecklist In SelectionCriteriaChecklistList
			Dim row As VendorDataset.SelectionCriteriaChecklistRow = tableSelectionCriteriaChecklist.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next
	End Sub

	''' <summary>
	''' Deletes every row it is given. The application delete methods call it with the rows related
	''' to one application.
	''' </summary>
	Private Sub DeletetableSelectionCriteriaChecklistRow(ByVal rows As VendorDataset.SelectionCriteriaChecklistRow())
		For Each row As VendorDataset.SelectionCriteriaChecklistRow In rows
			row.Delete()
		Next
	End Sub

	''' <summary>
	''' Applies the same sequence as LoadVendorApplicationList to a single table. A new object is
	''' added, or overwrites an existing row with the same ID; a changed object updates only an
	''' existing row; the deleted list is applied last.
	''' </summary>
	Private Sub LoadSelectionCriteriaChecklistList(ByVal SelectionCriteriaChecklistList As ServiceList(Of SelectionCriteriaChecklist), ByVal SelectionCriteriaChecklistDeletedList As ServiceList(Of SelectionCriteriaChecklist), ByVal tableSelectionCriteriaChecklist As VendorDataset.SelectionCriteriaChecklistDataTable)
		For Each obj As SelectionCriteriaChecklist In SelectionCriteriaChecklistList
			Select Case True
				Case obj.isNew
					Dim row As VendorDataset.SelectionCriteriaChecklistRow = tableSelectionCriteriaChecklist.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableSelectionCriteriaChecklist.NewRow, VendorDataset.SelectionCriteriaChecklistRow)
						UpdatetableSelectionCriteriaChecklistRow(row, obj)
						tableSelectionCriteriaChecklist.AddSelectionCriteriaChecklistRow(row)
					Else
						UpdatetableSelectionCriteriaChecklistRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VendorDataset.SelectionCriteriaChecklistRow = tableSelectionCriteriaChecklist.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableSelectionCriteriaChecklistRow(row, obj)
					End If
			End Select


			tableSelectionCriteriaChecklist.FindByID(obj.ID)

		Next

		DeletetableSelectionCriteriaChecklistRow(SelectionCriteriaChecklistDeletedList, tableSelectionCriteriaChecklist)

	End Sub

#End Region

#Region " table VendorIneligibleReason "

	''' <summary>
	''' Builds one VendorIneligibleReason per row and appends it to the list. A null ChecklistIn
	''' maps to a valueless nullable, and the audit columns must be non-null.
	''' </summary>
	Private Sub LoadVendorIneligibleReason(ByVal rows As VendorDataset.VendorIneligibleReasonRow(), ByVal VendorIneligibleReasonList As ServiceList(Of VendorIneligibleReason))
		For Each row As VendorDataset.VendorIneligibleReasonRow In rows

			Dim obj As New VendorIneligibleReason
			obj.ID = row.ID
			obj.VApp_ID = row.VApp_ID
			obj.IneligibleReasonCd = row.IneligibleReasonCd
			If row.IsChecklistInNull Then
				obj.ChecklistIn = Nothing 
			Else
				obj.ChecklistIn = row.ChecklistIn
			End If
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt


			VendorIneligibleReasonList.Add(obj)
		Next
	End Sub

	''' <summary>
	''' Writes an ineligible reason back to its row, storing a valueless ChecklistIn as null. It
	''' uses the same UTC rules as the other copiers: InsertDt only when new, ModifyDt when new or
	''' changed.
	''' </summary>
	Private Sub UpdatetableVendorIneligibleReasonRow(ByVal row As VendorDataset.VendorIneligibleReasonRow, ByVal obj As VendorIneligibleReason)
		row.ID = obj.ID
		row.VApp_ID = obj.VApp_ID
		row.IneligibleReasonCd = obj.IneligibleReasonCd
		If obj.ChecklistIn.HasValue Then
			row.ChecklistIn = obj.ChecklistIn
		Else
			row.SetChecklistInNull()
		End If
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then
			row.InsertDt = System.DateTime.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
		row.ModifyStfpID = obj.ModifyStfpID
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = System.DateTime.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If
	End Sub

	''' <summary>
	''' Deletes the rows for objects in the deleted list, skipping any ID the table does not
	''' contain.
	''' </summary>
	Private Sub DeletetableVendorIneligibleReasonRow(ByVal VendorIneligibleReasonList As ServiceList(Of VendorIneligibleReason), ByVal tableVendorIneligibleReason As VendorDataset.VendorIneligibleReasonDataTable)
		For Each obj As VendorIneligibleReason In VendorIneligibleReasonList
			Dim row As VendorDataset.VendorIneligibleReasonRow = tableVendorIneligibleReason.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next
	End Sub

	''' <summary>
	''' Deletes each given row unconditionally. It is used while removing a whole application
	''' together with its children.
	''' </summary>
	Private Sub DeletetableVendorIneligibleReasonRow(ByVal rows As VendorDataset.VendorIneligibleReasonRow())
		For Each row As VendorDataset.VendorIneligibleReasonRow In rows
			row.Delete()
		Next
	End Sub

	''' <summary>
	''' Upserts ineligible reasons and then deletes the rows in the deleted list. Objects that are
	''' neither new nor changed leave their rows untouched.
	''' </summary>
	Private Sub LoadVendorIneligibleReasonList(ByVal VendorIneligibleReasonList As ServiceList(Of VendorIneligibleReason), ByVal VendorIneligibleReasonDeletedList As ServiceList(Of VendorIneligibleReason), ByVal tableVendorIneligibleReason As VendorDataset.VendorIneligibleReasonDataTable)
		For Each obj As VendorIneligibleReason In VendorIneligibleReasonList
			Select Case True
				Case obj.isNew
					Dim row As VendorDataset.VendorIneligibleReasonRow = tableVendorIneligibleReason.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableVendorIneligibleReason.NewRow, VendorDataset.VendorIneligibleReasonRow)
						UpdatetableVendorIneligibleReasonRow(row, obj)
						tableVendorIneligibleReason.AddVendorIneligibleReasonRow(row)
					Else
						UpdatetableVendorIneligibleReasonRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VendorDataset.VendorIneligibleReasonRow = tableVendorIneligibleReason.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVendorIneligibleReasonRow(row, obj)
					End If
			End Select


			tableVendorIneligibleReason.FindByID(obj.ID)

		Next

		DeletetableVendorIneligibleReasonRow(VendorIneligibleReasonDeletedList, tableVendorIneligibleReason)

	End Sub

#End Region

#Region " table ApplicationMilestone "

	''' <summary>
	''' Builds milestones from rows. DueDt, ActualDt and TicklerIn are each null-checked on their
	''' own, so any combination of them may be missing on the object.
	''' </summary>
	Private Sub LoadApplicationMilestone(ByVal rows As VendorDataset.ApplicationMilestoneRow(), ByVal ApplicationMilestoneList As ServiceList(Of ApplicationMilestone))
		For Each row As VendorDataset.ApplicationMilestoneRow In rows

			Dim obj As New ApplicationMilestone
			obj.ID = row.ID
			obj.VApp_ID = row.VApp_ID
			obj.MilestoneCd = row.MilestoneCd
			If row.IsDueDtNull Then
				obj.DueDt = Nothing 
			Else
				obj.DueDt = row.DueDt
			End If
			If row.IsActualDtNull Then
				obj.ActualDt = Nothing 
			Else
				obj.ActualDt = row.ActualDt
			End If
			If row.IsTicklerInNull Then
				obj.TicklerIn = Nothing 
			Else
				obj.TicklerIn = row.TicklerIn
			End If
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt


			ApplicationMilestoneList.Add(obj)
		Next
	End Sub

	''' <summary>
	''' Writes a milestone back to its row. Each of the three optional values becomes a column null
	''' when it has no value, and the audit stamping matches the other copiers.
	''' </summary>
	Private Sub UpdatetableApplicationMilestoneRow(ByVal row As VendorDataset.ApplicationMilestoneRow, ByVal obj As ApplicationMilestone)
		row.ID = obj.ID
		row.VApp_ID = obj.VApp_ID
		row.MilestoneCd = obj.MilestoneCd
		If obj.DueDt.HasValue Then
			row.DueDt = obj.DueDt
		Else
			row.SetDueDtNull()
		End If
		If obj.ActualDt.HasValue Then
			row.ActualDt = obj.ActualDt
		Else
			row.SetActualDtNull()
		End If
		If obj.TicklerIn.HasValue Then
			row.TicklerIn = obj.TicklerIn
		Else
			row.SetTicklerInNull()
		End If
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then
			row.InsertDt = System.DateTime.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
		row.ModifyStfpID = obj.ModifyStfpID
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = System.DateTime.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If
	End Sub

	''' <summary>
	''' Deletes the rows for milestone objects in the deleted list, ignoring IDs that have no row.
	''' </summary>
	Private Sub DeletetableApplicationMilestoneRow(ByVal ApplicationMilestoneList As ServiceList(Of ApplicationMilestone), ByVal tableApplicationMilestone As VendorDataset.ApplicationMilestoneDataTable)
		For Each obj As ApplicationMilestone In ApplicationMilestoneList
			Dim row As VendorDataset.ApplicationMilestoneRow = tableApplicationMilestone.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next
	End Sub

	''' <summary>
	''' Deletes every milestone row passed in, whether or not it has been saved. Rows added since
	''' the last AcceptChanges disappear instead of being marked Deleted.
	''' </summary>
	Private Sub DeletetableApplicationMilestoneRow(ByVal rows As VendorDataset.ApplicationMilestoneRow())
		For Each row As VendorDataset.ApplicationMilestoneRow In rows
			row.Delete()
		Next
	End Sub

	''' <summary>
	''' Upserts milestones in list order and then applies the deleted list. A new milestone whose ID
	''' already has a row overwrites it, and a changed milestone without a row is skipped.
	''' </summary>
	Private Sub LoadApplicationMilestoneList(ByVal ApplicationMilestoneList As ServiceList(Of ApplicationMilestone), ByVal ApplicationMilestoneDeletedList As ServiceList(Of ApplicationMilestone), ByVal tableApplicationMilestone As VendorDataset.ApplicationMilestoneDataTable)
		For Each obj As ApplicationMilestone In ApplicationMilestoneList
			Select Case True
				Case obj.isNew
					Dim row As VendorDataset.ApplicationMilestoneRow = tableApplicationMilestone.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableApplicationMilestone.NewRow, VendorDataset.ApplicationMilestoneRow)
						UpdatetableApplicationMilestoneRow(row, obj)
						tableApplicationMilestone.AddApplicationMilestoneRow(row)
					Else
						UpdatetableApplicationMilestoneRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VendorDataset.ApplicationMilestoneRow = tableApplicationMilestone.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableApplicationMilestoneRow(row, obj)
					End If
			End Select


			tableApplicationMilestone.FindByID(obj.ID)

		Next

		DeletetableApplicationMilestoneRow(ApplicationMilestoneDeletedList, tableApplicationMilestone)

	End Sub

#End Region

#Region " table LimitingCriteriaChecklist "

	''' <summary>
	''' Builds limiting criteria checklist objects the same way as the selection checklist. A null
	''' ChecklistIn becomes a valueless nullable, and the audit columns are copied directly.
	''' </summary>
	Private Sub LoadLimitingCriteriaChecklist(ByVal rows As VendorDataset.LimitingCriteriaChecklistRow(), ByVal LimitingCriteriaChecklistList As ServiceList(Of LimitingCriteriaChecklist))
		For Each row As VendorDataset.LimitingCriteriaChecklistRow In rows

			Dim obj As New LimitingCriteriaChecklist
			obj.ID = row.ID
			obj.VApp_ID = row.VApp_ID
			obj.ChecklistCd = row.ChecklistCd
			If row.IsChecklistInNull Then
				obj.ChecklistIn = Nothing 
			Else
				obj.ChecklistIn = row.ChecklistIn
			End If
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt


			LimitingCriteriaChecklistList.Add(obj)
		Next
	End Sub

	''' <summary>
	''' Copies a limiting checklist object into its row, storing a valueless ChecklistIn as null. It
	''' stamps InsertDt for new objects and ModifyDt for new or changed ones, in UTC.
	''' </summary>
	Private Sub UpdatetableLimitingCriteriaChecklistRow(ByVal row As VendorDataset.LimitingCriteriaChecklistRow, ByVal obj As LimitingCriteriaChecklist)
		row.ID = obj.ID
		row.VApp_ID = obj.VApp_ID
		row.ChecklistCd = obj.ChecklistCd
		If obj.ChecklistIn.HasValue Then
			row.ChecklistIn = obj.ChecklistIn
		Else
			row.SetChecklistInNull()
		End If
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then
			row.InsertDt = System.DateTime.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
		row.ModifyStfpID = obj.ModifyStfpID
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = System.DateTime.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If
	End Sub

#End Region

End Class
