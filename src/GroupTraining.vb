' Converts in both directions between a typed GroupTrainingDataset and a serializable
' GroupTrainingDatasetEntity graph of vendor, training, training-content and training-method
' objects. Reading turns each non-deleted table row into a new object, and nests content and
' method objects under their training through the dataset's child-row accessors. Writing covers
' only training and its children: each object's isNew and isChanged flags decide whether a row is
' added, updated or left alone, and rows whose IDs appear in the deleted lists are then removed,
' children before parents. Both public methods replace Entity first, and the private helpers read
' it from there.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports System.Runtime.Serialization
''' <summary>
''' Translates object values into Vendor Management data objects, and vice versa.
''' </summary>
Public Class GroupTrainingConvertor

#Region " Properties "

	''' <summary>
	''' Its implicit backing field _entity is shared by every private helper, so the helpers only
	''' work after one of the public methods has set it; after a call it still holds the last entity
	''' read or written.
	''' </summary>
	Public Overridable Property Entity As GroupTrainingDatasetEntity

#End Region

#Region " Constructor "

	''' <summary>
	''' Initializes a new instance of the convertor class.
	''' </summary>
	Public Sub New()
	End Sub

#End Region

#Region " Methods "

	''' <summary>
	''' Builds a fresh entity each call, filling TVendorList from the TVendor table, then
	''' TrainingList from the Training table with content and method children nested; the deleted
	''' lists stay empty.
	''' </summary>
	Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As GroupTrainingDataset) As GroupTrainingDatasetEntity
		_entity = New GroupTrainingDatasetEntity
		Dim tableTVendor As GroupTrainingDataset.TVendorDataTable = thisDataset.TVendor
		LoadTVendor(tableTVendor)

		Dim tableTraining As GroupTrainingDataset.TrainingDataTable = thisDataset.Training
		LoadTraining(tableTraining)
		Return _entity
	End Function

	''' <summary>
	''' Writes only the Training, TrainingContent and TrainingMethod tables; vendor objects in the
	''' entity are not pushed back into the dataset.
	''' </summary>
	Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As GroupTrainingDataset, ByVal entity As GroupTrainingDatasetEntity)
		_entity = entity
		Dim tableTraining As GroupTrainingDataset.TrainingDataTable = thisDataset.Training
		LoadTrainingList(tableTraining)
	End Sub

	Private Sub LoadTVendor(ByVal tableTVendor As GroupTrainingDataset.TVendorDataTable)
		For Each row As GroupTrainingDataset.TVendorRow In tableTVendor.Rows
			' Fields of a row in the Deleted state cannot be read through the current version, so
			' such rows are skipped rather than copied.
			If row.RowState = DataRowState.Deleted Then Continue For
			Dim thisTVendor As New TVendor
			thisTVendor.ID = row.ID
			thisTVendor.LA_ID = row.LA_ID
			thisTVendor.FFVendorID = row.FFVendorID
			thisTVendor.StoreName = row.StoreName
			_entity.TVendorList.Add(thisTVendor)
		Next
	End Sub

	Private Sub LoadTraining(ByVal tableTraining As GroupTrainingDataset.TrainingDataTable)
		For Each row As GroupTrainingDataset.TrainingRow In tableTraining.Rows
			If row.RowState = DataRowState.Deleted Then Continue For
			Dim thisTraining As New Training
			thisTraining.ID = row.ID
			thisTraining.Vend_ID = row.Vend_ID
			thisTraining.RecordedDt = row.RecordedDt
			' A database null becomes an empty Nullable here, or Nothing for the string columns
			' below, so callers test HasValue or Nothing instead of catching a null-column
			' exception.
			If row.IsInteractiveInNull Then thisTraining.InteractiveIn = Nothing Else thisTraining.InteractiveIn = row.InteractiveIn
			If row.IsAnnualInNull Then thisTraining.AnnualIn = Nothing Else thisTraining.AnnualIn = row.AnnualIn
			If row.IsPlannedDtNull Then thisTraining.PlannedDt = Nothing Else thisTraining.PlannedDt = row.PlannedDt
			thisTraining.TrainReasonCd = row.TrainReasonCd
			If row.IsOtherReasonNull Then thisTraining.OtherReason = Nothing Else thisTraining.OtherReason = row.OtherReason
			If row.IsCompletedDtNull Then thisTraining.CompletedDt = Nothing Else thisTraining.CompletedDt = row.CompletedDt
			If row.IsTrainCommentNull Then thisTraining.TrainComment = Nothing Else thisTraining.TrainComment = row.TrainComment
			If row.IsAttendNrNull Then thisTraining.AttendNr = Nothing Else thisTraining.AttendNr = row.AttendNr
			If row.IsTicklerInNull Then thisTraining.TicklerIn = Nothing Else thisTraining.TicklerIn = row.TicklerIn
			thisTraining.InsertStfpID = row.InsertStfpID
			thisTraining.InsertDt = row.InsertDt
			thisTraining.ModifyStfpID = row.ModifyStfpID
			thisTraining.ModifyDt = row.ModifyDt
			' Children come from the dataset's child-row accessors for this row, not from a scan
			' by ID, and are appended to the lists the new Training already owns.
			LoadTrainingContent(row.GetTrainingContentRows(), thisTraining.TrainingContentList)
			LoadTrainingMethod(row.GetTrainingMethodRows(), thisTraining.TrainingMethodList)

			_entity.TrainingList.Add(thisTraining)
		Next
	End Sub

	''' <summary>
	''' Copies every field from the object onto an existing or newly created row; the caller decides
	''' which row and when it joins the table.
	''' </summary>
	Private Sub UpdatetableTrainingRow(ByVal row As GroupTrainingDataset.TrainingRow, ByVal obj As Training)
		row.ID = obj.ID
		row.Vend_ID = obj.Vend_ID
		row.RecordedDt = obj.RecordedDt
		If obj.InteractiveIn.HasValue Then row.InteractiveIn = obj.InteractiveIn.Value Else row.SetInteractiveInNull()
		If obj.AnnualIn.HasValue Then row.AnnualIn = obj.AnnualIn.Value Else row.SetAnnualInNull()
		If obj.PlannedDt.HasValue Then row.PlannedDt = obj.PlannedDt.Value Else row.SetPlannedDtNull()
		row.TrainReasonCd = obj.TrainReasonCd
		' Both Nothing and an empty string are stored as a database null, so "" written here reads
		' back as Nothing through LoadTraining.
		If Not String.IsNullOrEmpty(obj.OtherReason) Then row.OtherReason = obj.OtherReason Else row.SetOtherReasonNull()
		If obj.CompletedDt.HasValue Then row.CompletedDt = obj.CompletedDt.Value Else row.SetCompletedDtNull()
		If Not String.IsNullOrEmpty(obj.TrainComment) Then row.TrainComment = obj.TrainComment Else row.SetTrainCommentNull()
		If obj.AttendNr.HasValue Then row.AttendNr = obj.AttendNr.Value Else row.SetAttendNrNull()
		If obj.TicklerIn.HasValue Then row.TicklerIn = obj.TicklerIn.Value Else row.SetTicklerInNull()
		row.InsertStfpID = obj.InsertStfpID
		' A new object is stamped with the current UTC time, so any InsertDt it carried is
		' discarded; existing objects keep theirs.
		If obj.isNew Then row.InsertDt = DateTime.UtcNow Else row.InsertDt = obj.InsertDt
		row.ModifyStfpID = obj.ModifyStfpID
		' New objects also get a fresh ModifyDt, so after a first save InsertDt and ModifyDt are
		' both near the save time; an unchanged object keeps its stored ModifyDt.
		If obj.isChanged Or obj.isNew Then
			row.ModifyDt = DateTime.UtcNow
		Else
			row.ModifyDt = obj.ModifyDt
		End If
	End Sub

	''' <summary>
	''' Looks up each deleted object by ID; IDs with no row in the table are ignored, so repeating a
	''' deletion has no effect.
	''' </summary>
	Private Sub DeletetableTrainingRow(ByVal TrainingList As ServiceList(Of Training), ByVal tableTraining As GroupTrainingDataset.TrainingDataTable)
		For Each obj As Training In TrainingList
			Dim row As GroupTrainingDataset.TrainingRow = tableTraining.FindByID(obj.ID)
			If row IsNot Nothing Then
				' Method and content rows are deleted while the parent row is still current, so
				' they can still be reached through its child-row accessors.
				DeletetableTrainingMethodRow(row.GetTrainingMethodRows())
				DeletetableTrainingContentRow(row.GetTrainingContentRows())
				row.Delete()
			End If
		Next
	End Sub
	''' <summary>
	''' This overload deletes given training rows with their children and is not reached from
	''' LoadTrainingList, which uses the list overload.
	''' </summary>
	Private Sub DeletetableTrainingRow(ByVal rows() As GroupTrainingDataset.TrainingRow)
		For Each row As GroupTrainingDataset.TrainingRow In rows
			DeletetableTrainingMethodRow(row.GetTrainingMethodRows())
			DeletetableTrainingContentRow(row.GetTrainingContentRows())
			row.Delete()
		Next
	End Sub
	Private Sub LoadTrainingList(ByVal tableTraining As GroupTrainingDataset.TrainingDataTable)
		For Each obj As Training In _entity.TrainingList
			' Select Case True takes the first true case, so an object flagged both new and
			' changed follows the isNew branch only; one with neither flag leaves its row
			' untouched.
			Select Case True
				Case obj.isNew
					Dim row As GroupTrainingDataset.TrainingRow = tableTraining.FindByID(obj.ID)
					' A new object whose ID is already in the table updates that row in place
					' instead of adding a second row with the same key.
					If row Is Nothing Then
						row = tableTraining.NewRow()
						UpdatetableTrainingRow(row, obj)
						tableTraining.AddTrainingRow(row)
					Else
						UpdatetableTrainingRow(row, obj)
					End If
				' A changed object with no matching row is not inserted; it is dropped from this
				' write.
				Case obj.isChanged
					Dim row As GroupTrainingDataset.TrainingRow = tableTraining.FindByID(obj.ID)
					If row IsNot Nothing Then
						UpdatetableTrainingRow(row, obj)
					End If
			End Select
			' Children are synced only when a row for this training exists after the branch above,
			' so a changed training missing from the table has its content and method changes
			' skipped as well.
			If tableTraining.FindByID(obj.ID) IsNot Nothing Then
				' The child tables are reached through the parent table's DataSet, which the CType
				' assumes is a GroupTrainingDataset.
				Dim tableTrainingContent As GroupTrainingDataset.TrainingContentDataTable = CType(tableTraining.DataSet, GroupTrainingDataset).TrainingContent
				LoadTrainingContentList(obj.TrainingContentList, obj.TrainingContentDeletedList, tableTrainingContent)

				Dim tableTrainingMethod As GroupTrainingDataset.TrainingMethodDataTable = CType(tableTraining.DataSet, GroupTrainingDataset).TrainingMethod
				LoadTrainingMethodList(obj.TrainingMethodList, obj.TrainingMethodDeletedList, tableTrainingMethod)
			End If
		Next

		' Deletions run after all adds and updates, so a training listed in both TrainingList and
		' TrainingDeletedList ends up deleted, with its children.
		DeletetableTrainingRow(_entity.TrainingDeletedList, tableTraining)
	End Sub

	''' <summary>
	''' Deleted rows are not filtered here as they are in LoadTraining; rows come already selected
	''' by the parent's relation.
	''' </summary>
	Private Sub LoadTrainingContent(ByVal rows() As GroupTrainingDataset.TrainingContentRow, ByVal TrainingContentList As ServiceList(Of TrainingContent))
		For Each row As GroupTrainingDataset.TrainingContentRow In rows
			Dim obj As New TrainingContent
			obj.ID = row.ID
			obj.VT_ID = row.VT_ID
			obj.ContentCd = row.ContentCd
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			TrainingContentList.Add(obj)
		Next
	End Sub
	''' <summary>
	''' Content rows carry only an insert stamp; as for Training, a new object gets the current UTC
	''' time instead of its own InsertDt.
	''' </summary>
	Private Sub UpdatetableTrainingContentRow(ByVal row As GroupTrainingDataset.TrainingContentRow, ByVal obj As TrainingContent)
		row.ID = obj.ID
		row.VT_ID = obj.VT_ID
		row.ContentCd = obj.ContentCd
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then row.InsertDt = DateTime.UtcNow Else row.InsertDt = obj.InsertDt
	End Sub
	''' <summary>
	''' Missing IDs are skipped, so a content object can sit in the deleted list even if it never
	''' reached the table.
	''' </summary>
	Private Sub DeletetableTrainingContentRow(ByVal TrainingContentList As ServiceList(Of TrainingContent), ByVal tableTrainingContent As GroupTrainingDataset.TrainingContentDataTable)
		For Each obj As TrainingContent In TrainingContentList
			Dim row As GroupTrainingDataset.TrainingContentRow = tableTrainingContent.FindByID(obj.ID)
			If row IsNot Nothing Then row.Delete()
		Next
	End Sub
	Private Sub DeletetableTrainingContentRow(ByVal rows() As GroupTrainingDataset.TrainingContentRow)
		For Each row As GroupTrainingDataset.TrainingContentRow In rows
			row.Delete()
		Next
	End Sub
	''' <summary>
	''' Follows the same add, update, then delete order as LoadTrainingList, but scoped to one
	''' training's content list and its deleted list.
	''' </summary>
	Private Sub LoadTrainingContentList(ByVal TrainingContentList As ServiceList(Of TrainingContent), ByVal TrainingContentDeletedList As ServiceList(Of TrainingContent), ByVal tableTrainingContent As GroupTrainingDataset.TrainingContentDataTable)
		For Each obj As TrainingContent In TrainingContentList
			Select Case True
				Case obj.isNew
					Dim row As GroupTrainingDataset.TrainingContentRow = tableTrainingContent.FindByID(obj.ID)
					If row Is Nothing Then
						row = tableTrainingContent.NewRow()
						UpdatetableTrainingContentRow(row, obj)
						tableTrainingContent.AddTrainingContentRow(row)
					Else
						UpdatetableTrainingContentRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As GroupTrainingDataset.TrainingContentRow = tableTrainingContent.FindByID(obj.ID)
					If row IsNot Nothing Then UpdatetableTrainingContentRow(row, obj)
			End Select
			tableTrainingContent.FindByID(obj.ID)
		Next
		' Removing deleted content last means an ID present in both lists is added or updated and
		' then deleted.
		DeletetableTrainingContentRow(TrainingContentDeletedList, tableTrainingContent)
	End Sub

	''' <summary>
	''' Mirrors LoadTrainingContent for delivery-method rows, copying DeliveryMethodCd in place of
	''' ContentCd.
	''' </summary>
	Private Sub LoadTrainingMethod(ByVal rows() As GroupTrainingDataset.TrainingMethodRow, ByVal TrainingMethodList As ServiceList(Of TrainingMethod))
		For Each row As GroupTrainingDataset.TrainingMethodRow In rows
			Dim obj As New TrainingMethod
			obj.ID = row.ID
			obj.VT_ID = row.VT_ID
			obj.DeliveryMethodCd = row.DeliveryMethodCd
			obj.InsertStfpID = row.InsertStfpID
			obj.InsertDt = row.InsertDt
			TrainingMethodList.Add(obj)
		Next
	End Sub
	''' <summary>
	''' As with content, a new method object is stamped with the current UTC time and an existing
	''' one keeps its stored InsertDt.
	''' </summary>
	Private Sub UpdatetableTrainingMethodRow(ByVal row As GroupTrainingDataset.TrainingMethodRow, ByVal obj As TrainingMethod)
		row.ID = obj.ID
		row.VT_ID = obj.VT_ID
		row.DeliveryMethodCd = obj.DeliveryMethodCd
		row.InsertStfpID = obj.InsertStfpID
		If obj.isNew Then row.InsertDt = DateTime.UtcNow Else row.InsertDt = obj.InsertDt
	End Sub
	Private Sub DeletetableTrainingMethodRow(ByVal TrainingMethodList As ServiceList(Of TrainingMethod), ByVal tableTrainingMethod As GroupTrainingDataset.TrainingMethodDataTable)
		For Each obj As TrainingMethod In TrainingMethodList
			Dim row As GroupTrainingDataset.TrainingMethodRow = tableTrainingMethod.FindByID(obj.ID)
			If row IsNot Nothing Then row.Delete()
		Next
	End Sub
	Private Sub DeletetableTrainingMethodRow(ByVal rows() As GroupTrainingDataset.TrainingMethodRow)
		For Each row As GroupTrainingDataset.TrainingMethodRow In rows
			row.Delete()
		Next
	End Sub
	''' <summary>
	''' Same pattern as LoadTrainingContentList: new objects are added or matched by ID, changed
	''' ones update an existing row only, and deleted ones are removed last.
	''' </summary>
	Private Sub LoadTrainingMethodList(ByVal TrainingMethodList As ServiceList(Of TrainingMethod), ByVal TrainingMethodDeletedList As ServiceList(Of TrainingMethod), ByVal tableTrainingMethod As GroupTrainingDataset.TrainingMethodDataTable)
		For Each obj As TrainingMethod In TrainingMethodList
			Select Case True
				Case obj.isNew
					Dim row As GroupTrainingDataset.TrainingMethodRow = tableTrainingMethod.FindByID(obj.ID)
					If row Is Nothing Then
						row = tableTrainingMethod.NewRow()
						UpdatetableTrainingMethodRow(row, obj)
						tableTrainingMethod.AddTrainingMethodRow(row)
					Else
						UpdatetableTrainingMethodRow(row, obj)
					End If
				Case obj.isChanged
					Dim row As GroupTrainingDataset.TrainingMethodRow = tableTrainingMethod.FindByID(obj.ID)
					If row IsNot Nothing Then UpdatetableTrainingMethodRow(row, obj)
			End Select
			tableTrainingMethod.FindByID(obj.ID)
		Next
		DeletetableTrainingMethodRow(TrainingMethodDeletedList, tableTrainingMethod)
	End Sub


#End Region

End Class
''' <summary>
''' Represents a complete view of the Vendor Management data, suitable for serializing.
''' </summary>
<DataContract()> Public Class GroupTrainingDatasetEntity

#Region " Properties "

	''' <summary>
	''' SessionID is carried through serialization but neither read nor set by the convertor.
	''' </summary>
	<DataMember()> Public Overridable Property SessionID As Guid
	<DataMember()> Public Overridable Property TVendorList As New ServiceList(Of TVendor)
	''' <summary>
	''' Filled by no shown load path, and LoadCollectionIntoDataset does not read it, so vendor
	''' deletions are not applied to the dataset.
	''' </summary>
	<DataMember()> Public Overridable Property TVendorDeletedList As New ServiceList(Of TVendor)
	<DataMember()> Public Overridable Property TrainingList As New ServiceList(Of Training)
	''' <summary>
	''' Only the IDs of these objects matter when writing: each one found in the Training table is
	''' deleted together with its content and method rows.
	''' </summary>
	<DataMember()> Public Overridable Property TrainingDeletedList As New ServiceList(Of Training)
#End Region

End Class
''' <summary>
''' Represents the Training information.
''' </summary>
<DataContract()> Public Class Training
	Inherits WICBusinessObject

#Region " Properties "

	<DataMember()> Public Overridable Property ID As Guid
	<DataMember()> Public Overridable Property Vend_ID As Guid
	<DataMember()> Public Overridable Property RecordedDt As DateTime
	''' <summary>
	''' The Nullable properties map to nullable columns, with no value meaning a database null in
	''' both directions.
	''' </summary>
	<DataMember()> Public Overridable Property InteractiveIn As Nullable(Of Boolean)
	<DataMember()> Public Overridable Property AnnualIn As Nullable(Of Boolean)
	<DataMember()> Public Overridable Property PlannedDt As Nullable(Of DateTime)
	<DataMember()> Public Overridable Property TrainReasonCd As String
	<DataMember()> Public Overridable Property OtherReason As String
	<DataMember()> Public Overridable Property CompletedDt As Nullable(Of DateTime)
	<DataMember()> Public Overridable Property TrainComment As String
	<DataMember()> Public Overridable Property AttendNr As Nullable(Of Int16)
	<DataMember()> Public Overridable Property TicklerIn As Nullable(Of Boolean)
	<DataMember()> Public Overridable Property InsertStfpID As Guid
	<DataMember()> Public Overridable Property InsertDt As DateTime
	<DataMember()> Public Overridable Property ModifyStfpID As Guid
	<DataMember()> Public Overridable Property ModifyDt As DateTime
	<DataMember()> Public Overridable Property TrainingContentList As New ServiceList(Of TrainingContent)
	''' <summary>
	''' Objects placed here are deleted from TrainingContent by ID after the content list is
	''' written, and only if the parent training has a row.
	''' </summary>
	<DataMember()> Public Overridable Property TrainingContentDeletedList As New ServiceList(Of TrainingContent)
	<DataMember()> Public Overridable Property TrainingMethodList As New ServiceList(Of TrainingMethod)
	<DataMember()> Public Overridable Property TrainingMethodDeletedList As New ServiceList(Of TrainingMethod)
#End Region

End Class
''' <summary>
''' A content code attached to one training; the convertor copies VT_ID as is and never sets it from
''' the parent Training.
''' </summary>
<DataContract()> Public Class TrainingContent
	Inherits WICBusinessObject

#Region " Properties "

	<DataMember()> Public Overridable Property ID As Guid
	<DataMember()> Public Overridable Property VT_ID As Guid
	<DataMember()> Public Overridable Property ContentCd As String
	<DataMember()> Public Overridable Property InsertStfpID As Guid
	<DataMember()> Public Overridable Property InsertDt As DateTime

#End Region

End Class
''' <summary>
''' A delivery-method code attached to one training, converted like TrainingContent, with VT_ID
''' likewise copied unchanged.
''' </summary>
<DataContract()> Public Class TrainingMethod
	Inherits WICBusinessObject

#Region " Properties "

	<DataMember()> Public Overridable Property ID As Guid
	<DataMember()> Public Overridable Property VT_ID As Guid
	<DataMember()> Public Overridable Property DeliveryMethodCd As String
	<DataMember()> Public Overridable Property InsertStfpID As Guid
	<DataMember()> Public Overridable Property InsertDt As DateTime

#End Region

End Class
