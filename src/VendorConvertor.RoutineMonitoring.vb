' Converts vendor routine monitoring business objects to and from the rows of a typed
' VendorDataset, in both directions. The Load...List methods handle the write direction: they walk
' a ServiceList, add or update the row with the same ID depending on each object's isNew and
' isChanged flags, and then delete the rows named by the companion deleted list.
' LoadVendorRoutineMonitoringList handles the parent records. For each parent that has a row after
' that step, it runs the same sync on the action, checklist, violation and buy transaction tables
' of the same dataset. The Load methods that take rows go the other way: they build objects from
' rows and turn database nulls into empty Nullables or Nothing. The Updatetable...Row helpers
' serve both the add and the update paths and set InsertDt to UTC now for new objects.
Imports System.Data
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.VendorManagement.Datasets.VendorDataset
Imports Transactions

Partial Public Class VendorConvertor
#Region "RoutineMonitoring"
    'VendorRoutineMonitoring  
    Private Sub LoadVendorRoutineMonitoringList(ByVal VendorRoutineMonitoringList As ServiceList(Of VendorRoutineMonitoring), _
                                                ByVal VendorRoutineMonitoringDeletedList As ServiceList(Of VendorRoutineMonitoring), _
                                                ByVal tableVendorRoutineMonitoring As VendorRoutineMonitoringDataTable)

        ' Each parent is written first, then its children, and parent deletions run only after the
        ' whole list is done.
        For Each obj As VendorRoutineMonitoring In VendorRoutineMonitoringList
            ' Select Case True takes the first flag that is true, so an object flagged both new
            ' and changed follows the new path. An object with neither flag leaves its row
            ' unchanged, but its children are still synced further down.
            Select Case True
                Case obj.isNew
                    ' The lookup comes before adding so that a new object whose ID is already in
                    ' the table is updated in place. Adding a second row with the same primary key
                    ' would raise a constraint error.
                    Dim row As VendorRoutineMonitoringRow = tableVendorRoutineMonitoring.FindByID(obj.ID)
                    If row Is Nothing Then
                        ' The fields are filled while the row is still detached, so the row enters
                        ' the table complete when it is added.
                        row = tableVendorRoutineMonitoring.NewRow
                        UpdatetableVendorRoutineMonitoringRow(row, obj)
                        tableVendorRoutineMonitoring.AddVendorRoutineMonitoringRow(row)
                    Else
                        UpdatetableVendorRoutineMonitoringRow(row, obj)
                    End If
                ' A changed object with no matching row is skipped; no row is created for it, and
                ' its children are skipped as well, because the lookup below finds nothing.
                Case obj.isChanged
                    Dim row As VendorRoutineMonitoringRow = tableVendorRoutineMonitoring.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorRoutineMonitoringRow(row, obj)
                    End If
            End Select

            ' The second lookup covers every outcome above: a row just added, a row updated, or a
            ' row left untouched. Example: a changed parent whose ID is missing from the table
            ' gets no row here, so none of its child lists are written.
            Dim foundRow As VendorRoutineMonitoringRow = tableVendorRoutineMonitoring.FindByID(obj.ID)
            If foundRow IsNot Nothing Then
                'RoutineMonitoringAction
                Dim tableRoutineMonitoringAction = CType(tableVendorRoutineMonitoring.DataSet, VendorDataset).RoutineMonitoringAction
                ' Children are synced against the whole child table, not filtered by the parent;
                ' each child object carries its own VRM_ID.
                LoadRoutineMonitoringActionList(obj.RoutineMonitoringActionList, obj.RoutineMonitoringActionDeletedList, tableRoutineMonitoringAction)
                'RoutineMonitoringChecklist
                Dim tableRoutineMonitoringChecklist = CType(tableVendorRoutineMonitoring.DataSet, VendorDataset).RoutineMonitoringChecklist
                LoadRoutineMonitoringChecklistList(obj.RoutineMonitoringChecklistList, obj.RoutineMonitoringChecklistDeletedList, tableRoutineMonitoringChecklist)
                'RoutineMonitoringViolation
                Dim tableRoutineMonitoringViolation = CType(tableVendorRoutineMonitoring.DataSet, VendorDataset).RoutineMonitoringViolation
                LoadRoutineMonitoringViolationList(obj.RoutineMonitoringViolationList, obj.RoutineMonitoringViolationDeletedList, tableRoutineMonitoringViolation)
                'RoutineMonitoringBuyTransaction
                Dim tableRoutineMonitoringBuyTransaction = CType(tableVendorRoutineMonitoring.DataSet, VendorDataset).RoutineMonitoringBuyTransaction
                LoadRoutineMonitoringBuyTransactionList(obj.RoutineMonitoringBuyTransactionList, obj.RoutineMonitoringBuyTransactionDeletedList, tableRoutineMonitoringBuyTransaction)

            End If

        Next
        ' Deleted parents are removed after every upsert. If an ID appears in both lists, its row
        ' is written first and then deleted. Child rows of a deleted parent are not removed by
        ' this method.
        DeletetableVendorRoutineMonitoringRow(VendorRoutineMonitoringDeletedList, tableVendorRoutineMonitoring)
    End Sub

    'RoutineMonitoringAction
    Private Sub LoadRoutineMonitoringAction(ByVal rows As RoutineMonitoringActionRow(), ByVal RoutineMonitoringActionList As ServiceList(Of RoutineMonitoringAction))
        ' Builds one object per row and appends it to the given list, which is not cleared first.
        ' Nullable columns are tested with their Is...Null method before being read, because a
        ' typed row throws when a null column is read directly.
        For Each row As RoutineMonitoringActionRow In rows
            Dim obj As New RoutineMonitoringAction
            obj.ID = row.ID
            obj.VRM_ID = row.VRM_ID
            obj.StartDt = row.StartDt
            obj.ExpectedEndDt = row.ExpectedEndDt
            ' A null column becomes a Nullable with no value, so the Updatetable method later
            ' writes it back as null.
            If row.IsActualEndDtNull Then
                obj.ActualEndDt = New Nullable(Of DateTime)
            Else
                obj.ActualEndDt = New Nullable(Of DateTime)(row.ActualEndDt)
            End If
            obj.ActionCd = row.ActionCd
            If row.IsRefFSDtNull Then
                obj.RefFSDt = New Nullable(Of DateTime)
            Else
                obj.RefFSDt = New Nullable(Of DateTime)(row.RefFSDt)
            End If
            If row.IsTicklerInNull Then
                obj.TicklerIn = New Nullable(Of Boolean)
            Else
                obj.TicklerIn = New Nullable(Of Boolean)(row.TicklerIn)
            End If
            obj.InsertStfpID = row.InsertStfpID
            ' InsertDt is copied as stored. The update helper reuses it for objects that are not
            ' new.
            obj.InsertDt = row.InsertDt
            If row.IsSASanctionsInNull Then
                obj.SASanctionsIn = New Nullable(Of Boolean)
            Else
                obj.SASanctionsIn = New Nullable(Of Boolean)(row.SASanctionsIn)
            End If
            RoutineMonitoringActionList.Add(obj)
        Next
    End Sub
    ''' <summary>
    ''' Copies every field of the object onto the row, ID included, so the caller must pass the row
    ''' that FindByID returned for that ID, or a fresh row. A Nullable with no value becomes a null
    ''' column through the matching Set...Null call.
    ''' </summary>
    Private Sub UpdatetableRoutineMonitoringActionRow(ByVal row As RoutineMonitoringActionRow, ByVal obj As RoutineMonitoringAction)
        row.ID = obj.ID
        row.VRM_ID = obj.VRM_ID
        row.StartDt = obj.StartDt
        row.ExpectedEndDt = obj.ExpectedEndDt
        If obj.ActualEndDt.HasValue Then
            row.ActualEndDt = obj.ActualEndDt.Value
        Else
            row.SetActualEndDtNull()
        End If
        row.ActionCd = obj.ActionCd
        If obj.RefFSDt.HasValue Then
            row.RefFSDt = obj.RefFSDt.Value
        Else
            row.SetRefFSDtNull()
        End If
        If obj.TicklerIn.HasValue Then
            row.TicklerIn = obj.TicklerIn.Value
        Else
            row.SetTicklerInNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New objects get the current UTC time instead of their own InsertDt. This happens on
        ' every write while isNew is set, including the case where a row with the same ID already
        ' exists, so the stored time is refreshed each time. Other objects keep the InsertDt they
        ' were loaded with.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' SASanctionsIn is written last, but the order of the assignments does not matter, since
        ' each one sets a separate column.
        If obj.SASanctionsIn.HasValue Then
            row.SASanctionsIn = obj.SASanctionsIn.Value
        Else
            row.SetSASanctionsInNull()
        End If
    End Sub
    ''' <summary>
    ''' Finds each listed object's row by ID and deletes it; IDs with no row are ignored.
    ''' DataRow.Delete removes a row that was only added since the last AcceptChanges outright, and
    ''' marks any other row as deleted so the change can be saved later.
    ''' </summary>
    Private Sub DeletetableRoutineMonitoringActionRow(ByVal RoutineMonitoringActionList As ServiceList(Of RoutineMonitoringAction), ByVal tableRoutineMonitoringAction As RoutineMonitoringActionDataTable)
        For Each obj As RoutineMonitoringAction In RoutineMonitoringActionList
            Dim row As RoutineMonitoringActionRow = tableRoutineMonitoringAction.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next


    End Sub
    ''' <summary>
    ''' This overload deletes exactly the rows it is given, with no lookup by ID.
    ''' </summary>
    Private Sub DeletetableRoutineMonitoringActionRow(ByVal rows As RoutineMonitoringActionRow())
        For Each row As RoutineMonitoringActionRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Uses the same add, update and delete pattern as the parent method, but actions have no child
    ''' tables to follow.
    ''' </summary>
    Private Sub LoadRoutineMonitoringActionList(ByVal RoutineMonitoringActionList As ServiceList(Of RoutineMonitoringAction), _
                                                ByVal RoutineMonitoringActionDeletedList As ServiceList(Of RoutineMonitoringAction), _
                                                ByVal tableRoutineMonitoringAction As RoutineMonitoringActionDataTable)

        For Each obj As RoutineMonitoringAction In RoutineMonitoringActionList
            ' As with parents, an object flagged both new and changed is treated as new, and an
            ' object with neither flag is left as it is.
            Select Case True
                Case obj.isNew
                    Dim row As RoutineMonitoringActionRow = tableRoutineMonitoringAction.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableRoutineMonitoringAction.NewRow
                        UpdatetableRoutineMonitoringActionRow(row, obj)
                        tableRoutineMonitoringAction.AddRoutineMonitoringActionRow(row)
                    Else
                        UpdatetableRoutineMonitoringActionRow(row, obj)
                    End If
                Case obj.isChanged
                    ' A changed action whose ID is not in the table is skipped and not added.
                    Dim row As RoutineMonitoringActionRow = tableRoutineMonitoringAction.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableRoutineMonitoringActionRow(row, obj)
                    End If
            End Select

        Next
        ' Deletions come after all adds and updates, so an ID that is in both lists ends up
        ' deleted.
        DeletetableRoutineMonitoringActionRow(RoutineMonitoringActionDeletedList, tableRoutineMonitoringAction)
    End Sub


    'RoutineMonitoringChecklist
    Private Sub LoadRoutineMonitoringChecklist(ByVal rows As RoutineMonitoringChecklistRow(), ByVal RoutineMonitoringChecklistList As ServiceList(Of RoutineMonitoringChecklist))
        ' Appends one checklist object per row. ChecklistIn is the only nullable column mapped
        ' here.
        For Each row As RoutineMonitoringChecklistRow In rows
            Dim obj As New RoutineMonitoringChecklist
            obj.ID = row.ID
            obj.VRM_ID = row.VRM_ID
            obj.ChecklistCd = row.ChecklistCd
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            If row.IsChecklistInNull Then
                obj.ChecklistIn = New Nullable(Of Boolean)
            Else
                obj.ChecklistIn = New Nullable(Of Boolean)(row.ChecklistIn)
            End If
            RoutineMonitoringChecklistList.Add(obj)
        Next
    End Sub
    Private Sub UpdatetableRoutineMonitoringChecklistRow(ByVal row As RoutineMonitoringChecklistRow, ByVal obj As RoutineMonitoringChecklist)
        row.ID = obj.ID
        row.VRM_ID = obj.VRM_ID
        row.ChecklistCd = obj.ChecklistCd
        row.InsertStfpID = obj.InsertStfpID
        ' New checklist objects are stamped with UTC now at write time; existing ones keep their
        ' loaded InsertDt.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' A ChecklistIn with no value is stored as a null column rather than as False.
        If obj.ChecklistIn.HasValue Then
            row.ChecklistIn = obj.ChecklistIn.Value
        Else
            row.SetChecklistInNull()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the row for each listed ID that is present and ignores the rest.
    ''' </summary>
    Private Sub DeletetableRoutineMonitoringChecklistRow(ByVal RoutineMonitoringChecklistList As ServiceList(Of RoutineMonitoringChecklist), ByVal tableRoutineMonitoringChecklist As RoutineMonitoringChecklistDataTable)
        For Each obj As RoutineMonitoringChecklist In RoutineMonitoringChecklistList
            Dim row As RoutineMonitoringChecklistRow = tableRoutineMonitoringChecklist.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    Private Sub DeletetableRoutineMonitoringChecklistRow(ByVal rows As RoutineMonitoringChecklistRow())
        For Each row As RoutineMonitoringChecklistRow In rows
            row.Delete()
        Next
    End Sub
    Private Sub LoadRoutineMonitoringChecklistList(ByVal RoutineMonitoringChecklistList As ServiceList(Of RoutineMonitoringChecklist), _
                                                ByVal RoutineMonitoringChecklistDeletedList As ServiceList(Of RoutineMonitoringChecklist), _
                                                ByVal tableRoutineMonitoringChecklist As RoutineMonitoringChecklistDataTable)

        ' Same sync as for actions: add or update by isNew, update only existing rows by
        ' isChanged, then delete.
        For Each obj As RoutineMonitoringChecklist In RoutineMonitoringChecklistList
            Select Case True
                Case obj.isNew
                    Dim row As RoutineMonitoringChecklistRow = tableRoutineMonitoringChecklist.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableRoutineMonitoringChecklist.NewRow
                        UpdatetableRoutineMonitoringChecklistRow(row, obj)
                        tableRoutineMonitoringChecklist.AddRoutineMonitoringChecklistRow(row)
                    Else
                        UpdatetableRoutineMonitoringChecklistRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As RoutineMonitoringChecklistRow = tableRoutineMonitoringChecklist.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableRoutineMonitoringChecklistRow(row, obj)
                    End If
            End Select

        Next
        ' Checklist deletions run after all checklist adds and updates.
        DeletetableRoutineMonitoringChecklistRow(RoutineMonitoringChecklistDeletedList, tableRoutineMonitoringChecklist)
    End Sub

    'RoutineMonitoringViolation
    Private Sub LoadRoutineMonitoringViolation(ByVal rows As RoutineMonitoringViolationRow(), ByVal RoutineMonitoringViolationList As ServiceList(Of RoutineMonitoringViolation))
        ' Appends one violation object per row. PtsEndDt and Details are the nullable columns.
        For Each row As RoutineMonitoringViolationRow In rows
            Dim obj As New RoutineMonitoringViolation
            obj.ID = row.ID
            obj.VRM_ID = row.VRM_ID
            obj.ViolationDt = row.ViolationDt
            obj.VVio_ID = row.VVio_ID
            obj.SanctionPts = row.SanctionPts
            If row.IsPtsEndDtNull Then
                obj.PtsEndDt = New Nullable(Of DateTime)
            Else
                obj.PtsEndDt = New Nullable(Of DateTime)(row.PtsEndDt)
            End If
            ' A null Details column becomes Nothing on the object, not an empty string.
            If row.IsDetailsNull Then
                obj.Details = Nothing
            Else
                obj.Details = row.Details
            End If
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            RoutineMonitoringViolationList.Add(obj)
        Next
    End Sub
    ''' <summary>
    ''' SanctionPts and ViolationDt are copied without a null check, so the object must always carry
    ''' values for them.
    ''' </summary>
    Private Sub UpdatetableRoutineMonitoringViolationRow(ByVal row As RoutineMonitoringViolationRow, ByVal obj As RoutineMonitoringViolation)
        row.ID = obj.ID
        row.VRM_ID = obj.VRM_ID
        row.ViolationDt = obj.ViolationDt
        row.VVio_ID = obj.VVio_ID
        row.SanctionPts = obj.SanctionPts
        If obj.PtsEndDt.HasValue Then
            row.PtsEndDt = obj.PtsEndDt.Value
        Else
            row.SetPtsEndDtNull()
        End If
        ' An empty Details is stored as null. Example: Details = "" calls SetDetailsNull, and
        ' loading that row back gives Details = Nothing, so an empty string does not survive the
        ' round trip.
        If Not String.IsNullOrEmpty(obj.Details) Then
            row.Details = obj.Details
        Else
            row.SetDetailsNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New violations are stamped with UTC now; existing ones keep their loaded InsertDt.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub
    ''' <summary>
    ''' Deletes the row for each listed ID that is found; missing IDs are ignored.
    ''' </summary>
    Private Sub DeletetableRoutineMonitoringViolationRow(ByVal RoutineMonitoringViolationList As ServiceList(Of RoutineMonitoringViolation), ByVal tableRoutineMonitoringViolation As RoutineMonitoringViolationDataTable)
        For Each obj As RoutineMonitoringViolation In RoutineMonitoringViolationList
            Dim row As RoutineMonitoringViolationRow = tableRoutineMonitoringViolation.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    Private Sub DeletetableRoutineMonitoringViolationRow(ByVal rows As RoutineMonitoringViolationRow())
        For Each row As RoutineMonitoringViolationRow In rows
            row.Delete()
        Next
    End Sub
    Private Sub LoadRoutineMonitoringViolationList(ByVal RoutineMonitoringViolationList As ServiceList(Of RoutineMonitoringViolation), _
                                                ByVal RoutineMonitoringViolationDeletedList As ServiceList(Of RoutineMonitoringViolation), _
                                                ByVal tableRoutineMonitoringViolation As RoutineMonitoringViolationDataTable)

        ' Same add, update and delete sync as the other child lists, applied to violations.
        For Each obj As RoutineMonitoringViolation In RoutineMonitoringViolationList
            Select Case True
                Case obj.isNew
                    Dim row As RoutineMonitoringViolationRow = tableRoutineMonitoringViolation.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableRoutineMonitoringViolation.NewRow
                        UpdatetableRoutineMonitoringViolationRow(row, obj)
                        tableRoutineMonitoringViolation.AddRoutineMonitoringViolationRow(row)
                    Else
                        UpdatetableRoutineMonitoringViolationRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As RoutineMonitoringViolationRow = tableRoutineMonitoringViolation.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableRoutineMonitoringViolationRow(row, obj)
                    End If
            End Select

        Next
        ' Violation deletions run last, after all adds and updates.
        DeletetableRoutineMonitoringViolationRow(RoutineMonitoringViolationDeletedList, tableRoutineMonitoringViolation)
    End Sub

    'RoutineMonitoringBuyTransaction
    Private Sub LoadRoutineMonitoringBuyTransaction(ByVal rows As RoutineMonitoringBuyTransactionRow(), ByVal RoutineMonitoringBuyTransactionList As ServiceList(Of RoutineMonitoringBuyTransaction))
        ' Appends one buy transaction object per row. Every column except ID, VRM_ID, InsertStfpID
        ' and InsertDt is tested for null before it is read.
        For Each row As RoutineMonitoringBuyTransactionRow In rows
            Dim obj As New RoutineMonitoringBuyTransaction
            obj.ID = row.ID
            obj.VRM_ID = row.VRM_ID
            If row.IsTransactionNrNull Then
                obj.TransactionNr = Nothing
            Else
                obj.TransactionNr = row.TransactionNr
            End If
            If row.IsManualInNull Then
                obj.ManualIn = New Nullable(Of Boolean)
            Else
                obj.ManualIn = New Nullable(Of Boolean)(row.ManualIn)
            End If
            ' A null ARFD4_ID is loaded as a Nullable that holds Guid.Empty, not as a Nullable
            ' with no value. Callers will see HasValue = True even when the column is null.
            If row.IsARFD4_IDNull Then
                obj.ARFD4_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                obj.ARFD4_ID = New Nullable(Of Guid)(row.ARFD4_ID)
            End If
            If row.IsCardNrNull Then
                obj.CardNr = New Nullable(Of Decimal)
            Else
                obj.CardNr = New Nullable(Of Decimal)(row.CardNr)
            End If
            If row.IsLocalTxnDtTimeNull Then
                ' The local transaction time is kept as a DateTimeOffset, so the offset stored in
                ' the row is carried over unchanged.
                obj.LocalTxnDtTime = New Nullable(Of DateTimeOffset)
            Else
                obj.LocalTxnDtTime = New Nullable(Of DateTimeOffset)(row.LocalTxnDtTime)
            End If
            If row.IsClaimAmtNull Then
                obj.ClaimAmt = New Nullable(Of Decimal)
            Else
                obj.ClaimAmt = New Nullable(Of Decimal)(row.ClaimAmt)
            End If
            If row.IsPaidAmtNull Then
                obj.PaidAmt = New Nullable(Of Decimal)
            Else
                obj.PaidAmt = New Nullable(Of Decimal)(row.PaidAmt)
            End If
            If row.IsDiscountAmtNull Then
                obj.DiscountAmt = New Nullable(Of Decimal)
            Else
                obj.DiscountAmt = New Nullable(Of Decimal)(row.DiscountAmt)
            End If
            If row.IsTransactionAmtNull Then
                obj.TransactionAmt = New Nullable(Of Decimal)
            Else
                obj.TransactionAmt = New Nullable(Of Decimal)(row.TransactionAmt)
            End If
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            RoutineMonitoringBuyTransactionList.Add(obj)
        Next
    End Sub
    ''' <summary>
    ''' Copies every field onto the row. Null columns are set from a Nullable with no value, and for
    ''' the strings TransactionNr and ARFD4_ID also from empty values.
    ''' </summary>
    Private Sub UpdatetableRoutineMonitoringBuyTransactionRow(ByVal row As RoutineMonitoringBuyTransactionRow, ByVal obj As RoutineMonitoringBuyTransaction)
        row.ID = obj.ID
        row.VRM_ID = obj.VRM_ID
        ' An empty TransactionNr is stored as null, the same rule as Details on violations.
        If Not String.IsNullOrEmpty(obj.TransactionNr) Then
            row.TransactionNr = obj.TransactionNr
        Else
            row.SetTransactionNrNull()
        End If
        If obj.ManualIn.HasValue Then
            row.ManualIn = obj.ManualIn.Value
        Else
            row.SetManualInNull()
        End If
        ' Both a missing value and Guid.Empty are written as null. This matches the load side,
        ' where a null column becomes Guid.Empty. Example: a row with a null ARFD4_ID loads as
        ' Guid.Empty, and writing that object back calls SetARFD4_IDNull, so the column stays
        ' null.
        If obj.ARFD4_ID.HasValue Then
            ' Nullable.Equals compares the wrapped Guid when a value is present, so this is true
            ' for any Guid other than Guid.Empty.
            If Not obj.ARFD4_ID.Equals(Guid.Empty) Then
                row.ARFD4_ID = obj.ARFD4_ID.Value
            Else
                row.SetARFD4_IDNull()
            End If
        Else
            row.SetARFD4_IDNull()
        End If
        If obj.CardNr.HasValue Then
            row.CardNr = obj.CardNr.Value
        Else
            row.SetCardNrNull()
        End If
        If obj.LocalTxnDtTime.HasValue Then
            row.LocalTxnDtTime = obj.LocalTxnDtTime.Value
        Else
            row.SetLocalTxnDtTimeNull()
        End If
        If obj.ClaimAmt.HasValue Then
            row.ClaimAmt = obj.ClaimAmt.Value
        Else
            row.SetClaimAmtNull()
        End If
        If obj.PaidAmt.HasValue Then
            row.PaidAmt = obj.PaidAmt.Value
        Else
            row.SetPaidAmtNull()
        End If
        If obj.DiscountAmt.HasValue Then
            row.DiscountAmt = obj.DiscountAmt.Value
        Else
            row.SetDiscountAmtNull()
        End If
        If obj.TransactionAmt.HasValue Then
            row.TransactionAmt = obj.TransactionAmt.Value
        Else
            row.SetTransactionAmtNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New buy transactions are stamped with UTC now; existing ones keep their loaded InsertDt.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub
    ''' <summary>
    ''' Deletes the row for each listed ID that is present in the table; absent IDs are ignored.
    ''' </summary>
    Private Sub DeletetableRoutineMonitoringBuyTransactionRow(ByVal RoutineMonitoringBuyTransactionList As ServiceList(Of RoutineMonitoringBuyTransaction), ByVal tableRoutineMonitoringBuyTransaction As RoutineMonitoringBuyTransactionDataTable)
        For Each obj As RoutineMonitoringBuyTransaction In RoutineMonitoringBuyTransactionList
            Dim row As RoutineMonitoringBuyTransactionRow = tableRoutineMonitoringBuyTransaction.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    Private Sub DeletetableRoutineMonitoringBuyTransactionRow(ByVal rows As RoutineMonitoringBuyTransactionRow())
        For Each row As RoutineMonitoringBuyTransactionRow In rows
            row.Delete()
        Next
    End Sub
    Private Sub LoadRoutineMonitoringBuyTransactionList(ByVal RoutineMonitoringBuyTransactionList As ServiceList(Of RoutineMonitoringBuyTransaction), _
                                                ByVal RoutineMonitoringBuyTransactionDeletedList As ServiceList(Of RoutineMonitoringBuyTransaction), _
                                                ByVal tableRoutineMonitoringBuyTransaction As RoutineMonitoringBuyTransactionDataTable)

        ' Same add, update and delete sync as the other child lists. When called from the parent
        ' method, the table passed in is the BuyTransaction table of the same dataset.
        For Each obj As RoutineMonitoringBuyTransaction In RoutineMonitoringBuyTransactionList
            Select Case True
                Case obj.isNew
                    Dim row As RoutineMonitoringBuyTransactionRow = tableRoutineMonitoringBuyTransaction.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableRoutineMonitoringBuyTransaction.NewRow
                        UpdatetableRoutineMonitoringBuyTransactionRow(row, obj)
                        tableRoutineMonitoringBuyTransaction.AddRoutineMonitoringBuyTransactionRow(row)
                    Else
                        UpdatetableRoutineMonitoringBuyTransactionRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As RoutineMonitoringBuyTransactionRow = tableRoutineMonitoringBuyTransaction.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableRoutineMonitoringBuyTransactionRow(row, obj)
                    End If
            End Select

        Next
        ' Buy transaction deletions run after all adds and updates, so an ID listed in both ends
        ' up deleted.
        DeletetableRoutineMonitoringBuyTransactionRow(RoutineMonitoringBuyTransactionDeletedList, tableRoutineMonitoringBuyTransaction)
    End Sub

#End Region

End Class
