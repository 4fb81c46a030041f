' Converts vendor business objects to and from rows of the typed vendor dataset, for contacts, PG
' factors, event logs, trainings and the content and method records under each training. The
' row-to-object readers append a new object per row to a service list. Each Updatetable method
' copies one object onto one row. Each List method adds or refreshes rows for new or changed
' objects, then deletes the rows named in its deleted list. Trainings also read, sync and delete
' their two child collections. Optional strings that are empty or Nothing become database nulls,
' and nulls load back as String.Empty, Nothing or Guid.Empty.
Option Strict On
Option Explicit On
Option Infer On

Imports TALMEBEX.Services.VendorManagement.Datasets.VendorDataset
Imports TALMEBEX.Services.Base.BusinessObjects

Partial Public Class VendorConvertor

#Region "VendorContact"
	''' <summary>
	''' Copies every contact field onto the row. A string that is Nothing or empty becomes a column
	''' null rather than an empty string, so a FirstName of "" leaves FirstName null and loads back
	''' without a value. The audit columns are not copied blindly: the timestamps depend on the
	''' object's new and changed flags.
	''' </summary>
	Private Sub UpdatetableVendorContactRow(ByVal row As VendorContactRow, ByVal obj As VendorContact)
		' ID is written even on a row that was found by this ID, so on existing rows the key is
		' rewritten with the same value.
		row.ID = obj.ID
		row.Vend_ID = obj.Vend_ID
		If Not String.IsNullOrEmpty(obj.FirstName) Then
			row.FirstName = obj.FirstName
		Else
			row.SetFirstNameNull()
		End If
		If Not String.IsNullOrEmpty(obj.LastName) Then
			row.LastName = obj.LastName
		Else
			row.SetLastNameNull()
		End If
		If Not String.IsNullOrEmpty(obj.ContactTypeCd) Then
			row.ContactTypeCd = obj.ContactTypeCd
		Else
			row.SetContactTypeCdNull()
		End If
		If Not String.IsNullOrEmpty(obj.ContactTitle) Then
			row.ContactTitle = obj.ContactTitle
		Else
			row.SetContactTitleNull()
		End If
		If Not String.IsNullOrEmpty(obj.BusPhoneNr) Then
			row.BusPhoneNr = obj.BusPhoneNr
		Else
			row.SetBusPhoneNrNull()
		End If
		If Not String.IsNullOrEmpty(obj.BusPhoneAreaCd) Then
			row.BusPhoneAreaCd = obj.BusPhoneAreaCd
		Else
			row.SetBusPhoneAreaCdNull()
		End If
		If Not String.IsNullOrEmpty(obj.BusFaxNr) Then
			row.BusFaxNr = obj.BusFaxNr
		Else
			row.SetBusFaxNrNull()
		End If
		If Not String.IsNullOrEmpty(obj.BusFaxAreaCd) Then
			row.BusFaxAreaCd = obj.BusFaxAreaCd
		Else
			row.SetBusFaxAreaCdNull()
		End If
		If Not String.IsNullOrEmpty(obj.EmailAddress) Then
			row.EmailAddress = obj.EmailAddress
		Else
			row.SetEmailAddressNull()
		End If
		If Not String.IsNullOrEmpty(obj.AddressTypeCd) Then
            row.AddressTypeCd = obj.AddressTypeCd
		Else
			row.SetAddressTypeCdNull()
        End If
		row.InsertStfpID = obj.InsertStfpID
		' A new object gets the current UTC time as its insert time and obj.InsertDt is ignored.
		' Otherwise the stored insert time is kept.
		If obj.isNew Then
			row.InsertDt = Date.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
		row.ModifyStfpID = obj.ModifyStfpID
		' New objects count as modified too, so a freshly added row gets both InsertDt and
		' ModifyDt from UtcNow. These are two separate reads of the clock, so the two values can
		' differ slightly.
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = Date.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If

	End Sub

	''' <summary>
	''' Deletes the table row for each object in the list, and skips any ID that has no row. In
	''' ADO.NET, deleting a row still in the Added state removes it outright, while any other row is
	''' marked Deleted for the next database update.
	''' </summary>
	Private Sub DeletetableVendorContactRow(ByVal VendorContactList As ServiceList(Of VendorContact),
											ByVal tableVendorContact As VendorContactDataTable)

		For Each obj As VendorContact In VendorContactList
			Dim row As VendorContactRow = tableVendorContact.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next

	End Sub

	''' <summary>
	''' Overload for rows already in hand, such as child rows taken from a relation. Each row is
	''' deleted without a key lookup.
	''' </summary>
	Private Sub DeletetableVendorContactRow(ByVal rows As VendorContactRow())

		For Each row As VendorContactRow In rows
			row.Delete()
		Next

	End Sub

	''' <summary>
	''' Pushes a contact list into the table: adds or refreshes rows for new or changed objects,
	''' then deletes the rows of the deleted list.
	''' </summary>
	Private Sub LoadVendorContactList(ByVal VendorContactList As ServiceList(Of VendorContact),
									  ByVal VendorContactDeletedList As ServiceList(Of VendorContact),
									  ByVal tableVendorContact As VendorContactDataTable)

		For Each obj As VendorContact In VendorContactList
			' Select Case True runs only the first case whose expression is True. An object
			' flagged both new and changed takes the new branch, and one with neither flag leaves
			' its row untouched.
			Select Case True
				Case obj.isNew
					Dim row As VendorContactRow = tableVendorContact.FindByID(obj.ID)
					' A new object whose ID already has a row, for example one added by an earlier
					' pass, updates that row instead of adding a second row with the same key.
					If row Is Nothing Then
						' NewRow gives a detached row with the table's schema. It is filled before
						' AddVendorContactRow, so it enters the table with its key and columns
						' already set.
						row = CType(tableVendorContact.NewRow, VendorContactRow)
						UpdatetableVendorContactRow(row, obj)
						tableVendorContact.AddVendorContactRow(row)
					Else
						UpdatetableVendorContactRow(row, obj)
					End If
				Case obj.isChanged
					' A changed object with no matching row is not inserted; its edits are dropped
					' from the table.
					Dim row As VendorContactRow = tableVendorContact.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVendorContactRow(row, obj)
					End If
			End Select

			Dim rowVendorContact As VendorContactRow = tableVendorContact.FindByID(obj.ID)
			If rowVendorContact IsNot Nothing Then
			End If

		Next

		' Deletions run after all upserts, so an ID present in both the list and the deleted list
		' ends up deleted.
		DeletetableVendorContactRow(VendorContactDeletedList, tableVendorContact)

	End Sub	
#End Region

#Region "VendorPGFactors"
	''' <summary>
	''' Builds one object per row and appends it to the list, which is not cleared first. Null code
	''' columns load as String.Empty, null NumOfRegisters and SqFootage load as Nothing, and a null
	''' PG_ID loads as Guid.Empty.
	''' </summary>
	Private Sub LoadVendorPGFactors(ByVal rows As VendorPGFactorsRow(),
								  ByVal VendorPGFactorsList As ServiceList(Of VendorPGFactors))

		For Each row As VendorPGFactorsRow In rows
			Dim obj As New VendorPGFactors
			obj.ID = row.ID
			obj.RecordedDt = row.RecordedDt
			obj.Vend_ID = row.Vend_ID
			If row.IsPGStoreTypeCdNull Then
				obj.PGStoreTypeCd = String.Empty
			Else
				obj.PGStoreTypeCd = row.PGStoreTypeCd
			End If
			obj.PharmacyIn = row.PharmacyIn
			If row.IsStructureCdNull Then
				obj.StructureCd = String.Empty
			Else
				obj.StructureCd = row.StructureCd
			End If
			If row.IsNumOfRegistersNull Then
				obj.NumOfRegisters = Nothing
			Else
				obj.NumOfRegisters = row.NumOfRegisters
			End If
			If row.IsSqFootageNull Then
				obj.SqFootage = Nothing
			Else
				obj.SqFootage = row.SqFootage
			End If
			If row.IsGeographicCdNull Then
				obj.GeographicCd = String.Empty
			Else
				obj.GeographicCd = row.GeographicCd
			End If
			' A null PG_ID loads as Guid.Empty rather than Nothing. UpdatetableVendorPGFactorsRow
			' writes Guid.Empty back as a null, so the column round-trips unchanged.
			If row.IsPG_IDNull Then
				obj.PG_ID = Guid.Empty
			Else
				obj.PG_ID = row.PG_ID
			End If
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt
			obj.WIC50Percent = row.WIC50Percent
			VendorPGFactorsList.Add(obj)
		Next

	End Sub

	''' <summary>
	''' Same mapping and audit stamping as the contact update, plus the nullable numeric fields. A
	''' missing NumOfRegisters or SqFootage becomes a column null rather than zero.
	''' </summary>
	Private Sub UpdatetableVendorPGFactorsRow(ByVal row As VendorPGFactorsRow, ByVal obj As VendorPGFactors)
		row.ID = obj.ID
		row.RecordedDt = obj.RecordedDt
		row.Vend_ID = obj.Vend_ID
		If Not String.IsNullOrEmpty(obj.PGStoreTypeCd) Then
			row.PGStoreTypeCd = obj.PGStoreTypeCd
		Else
			row.SetPGStoreTypeCdNull()
		End If
		row.PharmacyIn = obj.PharmacyIn
		If Not String.IsNullOrEmpty(obj.StructureCd) Then
			row.StructureCd = obj.StructureCd
		Else
			row.SetStructureCdNull()
		End If
		If obj.NumOfRegisters.HasValue Then
			row.NumOfRegisters = obj.NumOfRegisters.Value
		Else
			row.SetNumOfRegistersNull()
		End If
		If obj.SqFootage.HasValue Then
			row.SqFootage = obj.SqFootage.Value
		Else
			row.SetSqFootageNull()
		End If
		If Not String.IsNullOrEmpty(obj.GeographicCd) Then
			row.GeographicCd = obj.GeographicCd
		Else
			row.SetGeographicCdNull()
		End If
		' Both Nothing and Guid.Empty produce a null column. So a PG_ID read in as Guid.Empty from
		' a null row is saved as null again.
		If obj.PG_ID.HasValue AndAlso Not obj.PG_ID.Equals(Guid.Empty) Then
			row.PG_ID = obj.PG_ID.Value
		Else
			row.SetPG_IDNull()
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
		row.WIC50Percent = obj.WIC50Percent
	End Sub

	''' <summary>
	''' Deletes the row for each object in the list whose ID is present in the table; IDs without a
	''' row are skipped.
	''' </summary>
	Private Sub DeletetableVendorPGFactorsRow(ByVal VendorPGFactorsList As ServiceList(Of VendorPGFactors),
											ByVal tableVendorPGFactors As VendorPGFactorsDataTable)

		For Each obj As VendorPGFactors In VendorPGFactorsList
			Dim row As VendorPGFactorsRow = tableVendorPGFactors.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next

	End Sub

	Private Sub DeletetableVendorPGFactorsRow(ByVal rows As VendorPGFactorsRow())

		For Each row As VendorPGFactorsRow In rows
			row.Delete()
		Next

	End Sub

	''' <summary>
	''' Same add, refresh and delete flow as the contact list, applied to the PG factors table.
	''' </summary>
	Private Sub LoadVendorPGFactorsList(ByVal VendorPGFactorsList As ServiceList(Of VendorPGFactors),
										ByVal VendorPGFactorsDeletedList As ServiceList(Of VendorPGFactors),
										ByVal tableVendorPGFactors As VendorPGFactorsDataTable)

		For Each obj As VendorPGFactors In VendorPGFactorsList
			Select Case True
				Case obj.isNew
					Dim row As VendorPGFactorsRow = tableVendorPGFactors.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableVendorPGFactors.NewRow, VendorPGFactorsRow)
						UpdatetableVendorPGFactorsRow(row, obj)
						tableVendorPGFactors.AddVendorPGFactorsRow(row)
					Else
						UpdatetableVendorPGFactorsRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VendorPGFactorsRow = tableVendorPGFactors.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVendorPGFactorsRow(row, obj)
					End If
			End Select

			Dim rowVendorPGFactors As VendorPGFactorsRow = tableVendorPGFactors.FindByID(obj.ID)
			If rowVendorPGFactors IsNot Nothing Then
			End If

		Next

		DeletetableVendorPGFactorsRow(VendorPGFactorsDeletedList, tableVendorPGFactors)

	End Sub	
#End Region

#Region "VendorEventLog"
	''' <summary>
	''' EffectiveDt and MethodOfContactCd are copied without a null test, while null SubjectCd and
	''' Comment are tested. A null SubjectCd becomes String.Empty but a null Comment becomes
	''' Nothing; the update method saves both back as null.
	''' </summary>
	Private Sub LoadVendorEventLog(ByVal rows As VendorEventLogRow(),
								ByVal VendorEventLogList As ServiceList(Of VendorEventLog))

		For Each row As VendorEventLogRow In rows
			Dim obj As New VendorEventLog
			obj.ID = row.ID
			obj.Vend_ID = row.Vend_ID
			obj.EffectiveDt = row.EffectiveDt
			obj.MethodOfContactCd = row.MethodOfContactCd
			If row.IsSubjectCdNull Then
				obj.SubjectCd = String.Empty
			Else
				obj.SubjectCd = row.SubjectCd
			End If
			If row.IsCommentNull Then
				obj.Comment = Nothing
			Else
				obj.Comment = row.Comment
			End If
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt
			VendorEventLogList.Add(obj)
		Next

	End Sub

	''' <summary>
	''' MethodOfContactCd is copied as is, even when empty. Only SubjectCd and Comment are turned
	''' into nulls. The timestamps follow the same new and changed rules as the other updates.
	''' </summary>
	Private Sub UpdatetableVendorEventLogRow(ByVal row As VendorEventLogRow, ByVal obj As VendorEventLog)
		row.ID = obj.ID
		row.Vend_ID = obj.Vend_ID
		row.EffectiveDt = obj.EffectiveDt
		row.MethodOfContactCd = obj.MethodOfContactCd
		If Not String.IsNullOrEmpty(obj.SubjectCd) Then
			row.SubjectCd = obj.SubjectCd
		Else
			row.SetSubjectCdNull()
		End If
		If Not String.IsNullOrEmpty(obj.Comment) Then
			row.Comment = obj.Comment
		Else
			row.SetCommentNull()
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
	End Sub

	''' <summary>
	''' Looks up each object of the deleted list by ID and deletes the row if it is present.
	''' </summary>
	Private Sub DeletetableVendorEventLogRow(ByVal VendorEventLogList As ServiceList(Of VendorEventLog),
											 ByVal tableVendorEventLog As VendorEventLogDataTable)

		For Each obj As VendorEventLog In VendorEventLogList
			Dim row As VendorEventLogRow = tableVendorEventLog.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next

	End Sub

	Private Sub DeletetableVendorEventLogRow(ByVal rows As VendorEventLogRow())

		For Each row As VendorEventLogRow In rows
			row.Delete()
		Next

	End Sub

	''' <summary>
	''' Same add, refresh and delete flow as the contact list, applied to the event log table.
	''' </summary>
	Private Sub LoadVendorEventLogList(ByVal VendorEventLogList As ServiceList(Of VendorEventLog),
									   ByVal VendorEventLogDeletedList As ServiceList(Of VendorEventLog),
									   ByVal tableVendorEventLog As VendorEventLogDataTable)

		For Each obj As VendorEventLog In VendorEventLogList
			Select Case True
				Case obj.isNew
					Dim row As VendorEventLogRow = tableVendorEventLog.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableVendorEventLog.NewRow, VendorEventLogRow)
						UpdatetableVendorEventLogRow(row, obj)
						tableVendorEventLog.AddVendorEventLogRow(row)
					Else
						UpdatetableVendorEventLogRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VendorEventLogRow = tableVendorEventLog.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVendorEventLogRow(row, obj)
					End If
			End Select

			Dim rowVendorEventLog As VendorEventLogRow = tableVendorEventLog.FindByID(obj.ID)
			If rowVendorEventLog IsNot Nothing Then
			End If

		Next

		DeletetableVendorEventLogRow(VendorEventLogDeletedList, tableVendorEventLog)

	End Sub	
#End Region

#Region "VendorTraining"
	''' <summary>
	''' Besides the training's own columns, fills the object's content and method lists from the
	''' child rows of this training row. Null PlannedDt, CompletedDt and AttendNr load as Nothing.
	''' </summary>
	Private Sub LoadVendorTraining(ByVal rows As VendorTrainingRow(),
								   ByVal VendorTrainingList As ServiceList(Of VendorTraining))

		For Each row As VendorTrainingRow In rows
			Dim obj As New VendorTraining
			obj.ID = row.ID
			obj.Vend_ID = row.Vend_ID
			obj.RecordedDt = row.RecordedDt
			obj.InteractiveIn = row.InteractiveIn
			obj.AnnualIn = row.AnnualIn
			If row.IsPlannedDtNull Then
				obj.PlannedDt = Nothing
			Else
				obj.PlannedDt = row.PlannedDt
			End If
			obj.TrainReasonCd = row.TrainReasonCd
			If row.IsOtherReasonNull Then
				obj.OtherReason = Nothing
			Else
				obj.OtherReason = row.OtherReason
			End If
			If row.IsCompletedDtNull Then
				obj.CompletedDt = Nothing
			Else
				obj.CompletedDt = row.CompletedDt
			End If
			If row.IsTrainCommentNull Then
				obj.TrainComment = Nothing
			Else
				obj.TrainComment = row.TrainComment
			End If
			If row.IsAttendNrNull Then
				obj.AttendNr = Nothing
			Else
				obj.AttendNr = row.AttendNr
			End If
			obj.TicklerIn = row.TicklerIn
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			obj.ModifyStfpID = row.ModifyStfpID
			obj.ModifyDt = row.ModifyDt

			' Child rows come through the dataset relation of this row, so each training's lists
			' hold only the rows linked to it.
			LoadVTrainingContent(row.GetVTrainingContentRows, obj.VTrainingContentList)
			LoadVTrainingMethod(row.GetVTrainingMethodRows, obj.VTrainingMethodList)
			VendorTrainingList.Add(obj)
		Next

	End Sub

	''' <summary>
	''' Updates only the training row itself. Its content and method rows are synced separately by
	''' LoadVendorTrainingList.
	''' </summary>
	Private Sub UpdatetableVendorTrainingRow(ByVal row As VendorTrainingRow, ByVal obj As VendorTraining)
		row.ID = obj.ID
		row.Vend_ID = obj.Vend_ID
		row.RecordedDt = obj.RecordedDt
		row.InteractiveIn = obj.InteractiveIn
		row.AnnualIn = obj.AnnualIn
		' HasValue separates a missing date from a real one. Without a value the column is set to
		' null rather than to a default date.
		If obj.PlannedDt.HasValue Then
			row.PlannedDt = obj.PlannedDt.Value
		Else
			row.SetPlannedDtNull()
		End If
		row.TrainReasonCd = obj.TrainReasonCd
		If Not String.IsNullOrEmpty(obj.OtherReason) Then
			row.OtherReason = obj.OtherReason
		Else
			row.SetOtherReasonNull()
		End If
		If obj.CompletedDt.HasValue Then
			row.CompletedDt = obj.CompletedDt.Value
		Else
			row.SetCompletedDtNull()
		End If
		If Not String.IsNullOrEmpty(obj.TrainComment) Then
			row.TrainComment = obj.TrainComment
		Else
			row.SetTrainCommentNull()
		End If
		If obj.AttendNr.HasValue Then
			row.AttendNr = obj.AttendNr.Value
		Else
			row.SetAttendNrNull()
		End If
		row.TicklerIn = obj.TicklerIn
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
	End Sub

	''' <summary>
	''' Deletes each listed training that is still in the table together with its child rows.
	''' </summary>
	Private Sub DeletetableVendorTrainingRow(ByVal VendorTrainingList As ServiceList(Of VendorTraining),
											 ByVal tableVendorTraining As VendorTrainingDataTable)

		For Each obj As VendorTraining In VendorTrainingList
			Dim row As VendorTrainingRow = tableVendorTraining.FindByID(obj.ID)
			If row IsNot Nothing Then
				' The method and content rows are fetched and deleted while the parent row is
				' still current, and then the parent is deleted. This marks the children deleted
				' directly instead of depending on how the relation treats a deleted parent.
				DeletetableVTrainingMethodRow(row.GetVTrainingMethodRows)
				DeletetableVTrainingContentRow(row.GetVTrainingContentRows)
				row.Delete()
			End If
		Next

	End Sub

	''' <summary>
	''' Same child-first deletion for rows already in hand, with no key lookup.
	''' </summary>
	Private Sub DeletetableVendorTrainingRow(ByVal rows As VendorTrainingRow())

		For Each row As VendorTrainingRow In rows
			DeletetableVTrainingMethodRow(row.GetVTrainingMethodRows)
			DeletetableVTrainingContentRow(row.GetVTrainingContentRows)
			row.Delete()
		Next

	End Sub

	''' <summary>
	''' Syncs trainings and, for each training that has a row, its two child collections. Deleted
	''' trainings are removed last.
	''' </summary>
	Private Sub LoadVendorTrainingList(ByVal VendorTrainingList As ServiceList(Of VendorTraining),
									   ByVal VendorTrainingDeletedList As ServiceList(Of VendorTraining),
									   ByVal tableVendorTraining As VendorTrainingDataTable)

		For Each obj As VendorTraining In VendorTrainingList
			Select Case True
				Case obj.isNew
					Dim row As VendorTrainingRow = tableVendorTraining.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableVendorTraining.NewRow, VendorTrainingRow)
						UpdatetableVendorTrainingRow(row, obj)
						tableVendorTraining.AddVendorTrainingRow(row)
					Else
						UpdatetableVendorTrainingRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VendorTrainingRow = tableVendorTraining.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVendorTrainingRow(row, obj)
					End If
			End Select
			' Here goes the code to load the table of detailed entities
			If Not tableVendorTraining.FindByID(obj.ID) Is Nothing Then
				' The child tables are reached through the parent table's DataSet. This requires
				' tableVendorTraining to belong to a VendorDataset, and a table not attached to
				' one fails here.
				Dim tableVTrainingContent As VTrainingContentDataTable = CType(tableVendorTraining.DataSet, VendorDataset).VTrainingContent
				' Runs after the parent row has been added or refreshed, so the training's row
				' already exists when its children are written. Each child list's own deleted list
				' is handled inside the child sync. A changed training with no row is skipped, and
				' so are its children.
				LoadVTrainingContentList(obj.VTrainingContentList, obj.VTrainingContentDeletedList, tableVTrainingContent)
				Dim tableVTrainingMethod As VTrainingMethodDataTable = CType(tableVendorTraining.DataSet, VendorDataset).VTrainingMethod
				LoadVTrainingMethodList(obj.VTrainingMethodList, obj.VTrainingMethodDeletedList, tableVTrainingMethod)
			End If

		Next

		' Trainings in the deleted list go last, each with its method and content rows, after all
		' adds and refreshes.
		DeletetableVendorTrainingRow(VendorTrainingDeletedList, tableVendorTraining)

	End Sub	
#End Region

#Region "VTrainingContent"
	''' <summary>
	''' Reads only ID, VT_ID, ContentCd and the insert audit fields, because content rows carry no
	''' modify columns. Each object is appended to the given list.
	''' </summary>
	Private Sub LoadVTrainingContent(ByVal rows As VTrainingContentRow(),
								  ByVal VTrainingContentList As ServiceList(Of VTrainingContent))

		For Each row As VTrainingContentRow In rows
			Dim obj As New VTrainingContent
			obj.ID = row.ID
			obj.VT_ID = row.VT_ID
			obj.ContentCd = row.ContentCd
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			VTrainingContentList.Add(obj)
		Next

	End Sub

	''' <summary>
	''' Stamps only the insert time: UtcNow for a new object, otherwise the stored value. The
	''' changed flag is not consulted here.
	''' </summary>
	Private Sub UpdatetableVTrainingContentRow(ByVal row As VTrainingContentRow, ByVal obj As VTrainingContent)
		row.ID = obj.ID
		row.VT_ID = obj.VT_ID
		row.ContentCd = obj.ContentCd
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then
			row.InsertDt = Date.UtcNow
		Else
			row.InsertDt = obj.InsertDt
		End If
	End Sub

	''' <summary>
	''' Deletes the row for each listed content object whose ID is present in the table.
	''' </summary>
	Private Sub DeletetableVTrainingContentRow(ByVal VTrainingContentList As ServiceList(Of VTrainingContent),
											   ByVal tableVTrainingContent As VTrainingContentDataTable)

		For Each obj As VTrainingContent In VTrainingContentList
			Dim row As VTrainingContentRow = tableVTrainingContent.FindByID(obj.ID)
			If row IsNot Nothing Then
				row.Delete()
			End If
		Next

	End Sub

	''' <summary>
	''' Deletes the given content rows, such as the child rows of a training being removed.
	''' </summary>
	Private Sub DeletetableVTrainingContentRow(ByVal rows As VTrainingContentRow())

		For Each row As VTrainingContentRow In rows
			row.Delete()
		Next

	End Sub

	''' <summary>
	''' Same add, refresh and delete flow as the parent lists. VT_ID is taken from each object and
	''' is not checked against the training whose list is being synced.
	''' </summary>
	Private Sub LoadVTrainingContentList(ByVal VTrainingContentList As ServiceList(Of VTrainingContent),
										 ByVal VTrainingContentDeletedList As ServiceList(Of VTrainingContent),
										 ByVal tableVTrainingContent As VTrainingContentDataTable)

		For Each obj As VTrainingContent In VTrainingContentList
			Select Case True
				Case obj.isNew
					Dim row As VTrainingContentRow = tableVTrainingContent.FindByID(obj.ID)
					If row Is Nothing Then
						row = CType(tableVTrainingContent.NewRow, VTrainingContentRow)
						UpdatetableVTrainingContentRow(row, obj)
						tableVTrainingContent.AddVTrainingContentRow(row)
					Else
						UpdatetableVTrainingContentRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As VTrainingContentRow = tableVTrainingContent.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableVTrainingContentRow(row, obj)
					End If
			End Select

			Dim rowVTrainingContent As VTrainingContentRow = tableVTrainingContent.FindByID(obj.ID)
			If rowVTrainingContent IsNot Nothing Then
			End If

		Next

		DeletetableVTrainingContentRow(VTrainingContentDeletedList, tableVTrainingContent)

	End Sub	
#End Region

#Region "VTrainingMethod"
	''' <summary>
	''' Mirrors LoadVTrainingContent for delivery methods: ID, VT_ID, DeliveryMethodCd and the
	''' insert audit fields are copied into a new object per row.
	''' </summary>
	Private Sub LoadVTrainingMethod(ByVal rows As VTrainingMethodRow(),
								  ByVal VTrainingMethodList As ServiceList(Of VTrainingMethod))

		For Each row As VTrainingMethodRow In rows
			Dim obj As New VTrainingMethod
			obj.ID = row.ID
			obj.VT_ID = row.VT_ID
			obj.DeliveryMethodCd = row.DeliveryMethodCd
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			VTrainingMethodList.Add(obj)
		Next

	End Sub
#End Region
End Class
