' Maps between VendorDataset typed rows and business objects for vendor training methods,
' educational buys with their transactions and checklists, and routine monitoring records. The
' load methods read rows into new objects, and a parent loader pulls each parent's child rows
' through the dataset relations to fill the matching child lists. The list methods write the other
' way: each object flagged new or changed is copied into a row found by ID, or into a newly added
' row, and then the rows of the objects in the paired deleted list are deleted. Parent deletes
' remove child rows before the parent row. Educational buy syncing also pushes each buy's child
' lists into sibling tables of the same dataset.
Imports TALMEBEX
Imports System.Data
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.PublicationsManagement.BusinessObjects

Partial Public Class VendorConvertor

#Region "Update DB from BO"
    'Table VTrainingMethod

    Private Sub UpdatetableVTrainingMethodRow(ByVal row As VendorDataset.VTrainingMethodRow, ByVal obj As VTrainingMethod)

        ' Copies every field of the training-method object onto the row, key included, so the same
        ' routine serves both a freshly created row and one found by ID. This routine writes no
        ' modify stamp, only the insert date.
        row.ID = obj.ID
        row.VT_ID = obj.VT_ID
        row.DeliveryMethodCd = obj.DeliveryMethodCd
        row.InsertStfpID = obj.InsertStfpID
        ' InsertDt gets the current UTC time only for new objects; a loaded object keeps the date
        ' it was read with, so rewriting an existing row never moves its insert date.
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes the rows that match objects in a deleted list. An object whose ID has no row in the
    ''' table is skipped with no error, so a listed item that was never saved changes nothing.
    ''' </summary>
    Private Sub DeletetableVTrainingMethodRow(ByVal VTrainingMethodList As Base.BusinessObjects.ServiceList(Of VTrainingMethod), _
                                        ByVal tableVTrainingMethod As VendorDataset.VTrainingMethodDataTable)
        For Each obj As VTrainingMethod In VTrainingMethodList
            Dim row As VendorDataset.VTrainingMethodRow
            row = tableVTrainingMethod.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Overload that deletes rows already in hand, such as the child rows a parent returns. Per
    ''' standard DataRow behaviour, each row is marked deleted, or removed outright if it was added
    ''' and never accepted.
    ''' </summary>
    Private Sub DeletetableVTrainingMethodRow(ByVal rows As VendorDataset.VTrainingMethodRow())
        For Each row As VendorDataset.VTrainingMethodRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Writes the training-method list into the table, then applies the deleted list. Objects
    ''' flagged neither new nor changed are left alone, and this method itself sends nothing to the
    ''' database; it only edits rows in memory.
    ''' </summary>
    Private Sub LoadVTrainingMethodList(ByVal VTrainingMethodList As Base.BusinessObjects.ServiceList(Of VTrainingMethod), _
                                        ByVal VTrainingMethodDeletedList As Base.BusinessObjects.ServiceList(Of VTrainingMethod), _
                                        ByVal tableVTrainingMethod As VendorDataset.VTrainingMethodDataTable)
        For Each obj As VTrainingMethod In VTrainingMethodList
            ' Select Case True runs the first case whose flag is true, so an object that is both
            ' new and changed takes the new branch and has its InsertDt restamped.
            Select Case True
                Case obj.isNew
                    Dim row As VendorDataset.VTrainingMethodRow
                    row = tableVTrainingMethod.FindByID(obj.ID)
                    ' A new object whose ID already has a row overwrites that row instead of
                    ' adding a second one, since a second row with the same ID would clash with
                    ' the key FindByID searches.
                    If row Is Nothing Then
                        row = tableVTrainingMethod.NewRow
                        UpdatetableVTrainingMethodRow(row, obj)
                        ' The row is filled before it is added, so it enters the table with its
                        ' key and required columns already set.
                        tableVTrainingMethod.AddVTrainingMethodRow(row)
                    Else
                        UpdatetableVTrainingMethodRow(row, obj)
                    End If

                ' A changed object whose row is missing is dropped without error; only new objects
                ' create rows.
                Case obj.isChanged
                    Dim row As VendorDataset.VTrainingMethodRow
                    row = tableVTrainingMethod.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableVTrainingMethodRow(row, obj)
                    End If
            End Select


            Dim row1 As VendorDataset.VTrainingMethodRow
            row1 = tableVTrainingMethod.FindByID(obj.ID)

        Next
        ' Deletions run after all inserts and updates, so an object present in both lists ends
        ' with its row deleted.
        DeletetableVTrainingMethodRow(VTrainingMethodDeletedList, tableVTrainingMethod)
    End Sub

#End Region

#Region "Load DB to BO"
    'Table VendorEducationalBuy

    Private Sub LoadVendorEducationalBuy(ByVal rows As VendorDataset.VendorEducationalBuyRow(),
                                        ByVal VendorEducationalBuyList As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy))
        ' Builds one new object per row, copies the columns, then fills the object's transaction
        ' and checklist lists from the row's related child rows. Each object is appended to the
        ' given list, which is not cleared first.
        For Each row As VendorDataset.VendorEducationalBuyRow In rows
            Dim obj As New VendorEducationalBuy
            obj.ID = row.ID
            obj.Vend_ID = row.Vend_ID
            obj.RecordedDt = row.RecordedDt
            ' A null Comments column becomes Nothing, the same value the writer turns back into a
            ' null column.
            If row.IsCommentsNull Then
                obj.Comments = Nothing
            Else
                obj.Comments = row.Comments
            End If
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            obj.ModifyStfpID = row.ModifyStfpID
            obj.ModifyDt = row.ModifyDt
            ' Child rows come through this parent row's dataset relations, so only the
            ' transactions and checklists linked to this buy are loaded.
            LoadEducationalBuyTransaction(row.GetEducationalBuyTransactionRows, obj.EducationalBuyTransactionList)
            LoadEducationalBuyChecklist(row.GetEducationalBuyChecklistRows, obj.EducationalBuyChecklistList)
            VendorEducationalBuyList.Add(obj)
        Next
    End Sub

#End Region

#Region "Update DB from BO"

    ''' <summary>
    ''' Copies the buy onto the row. Comments that are Nothing or empty are both stored as null, so
    ''' an empty string does not survive a save and reload; it comes back as Nothing.
    ''' </summary>
    Private Sub UpdatetableVendorEducationalBuyRow(ByVal row As VendorDataset.VendorEducationalBuyRow, ByVal obj As VendorEducationalBuy)

        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.RecordedDt = obj.RecordedDt
        If Not String.IsNullOrEmpty(obj.Comments) Then
            row.Comments = obj.Comments
        Else
            row.SetCommentsNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' Timestamp rules, traced: a new object gets InsertDt and ModifyDt set to now; a changed,
        ' loaded object keeps its InsertDt and gets ModifyDt set to now; an object with neither
        ' flag keeps both dates as loaded. The staff IDs are copied as given in all three cases.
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
    ''' Deletes each listed buy together with its checklists and transactions. The child arrays are
    ''' taken from the parent row while it is still live, and the children are deleted first so that
    ''' no child row is left pointing at a deleted buy.
    ''' </summary>
    Private Sub DeletetableVendorEducationalBuyRow(ByVal VendorEducationalBuyList As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy), _
                                        ByVal tableVendorEducationalBuy As VendorDataset.VendorEducationalBuyDataTable)
        For Each obj As VendorEducationalBuy In VendorEducationalBuyList
            Dim row As VendorDataset.VendorEducationalBuyRow
            row = tableVendorEducationalBuy.FindByID(obj.ID)
            If row IsNot Nothing Then
                DeletetableEducationalBuyChecklistRow(row.GetEducationalBuyChecklistRows)
                DeletetableEducationalBuyTransactionRow(row.GetEducationalBuyTransactionRows)
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same child-first cascade as the list overload, for buy rows the caller already holds.
    ''' </summary>
    Private Sub DeletetableVendorEducationalBuyRow(ByVal rows As VendorDataset.VendorEducationalBuyRow())
        For Each row As VendorDataset.VendorEducationalBuyRow In rows
            DeletetableEducationalBuyChecklistRow(row.GetEducationalBuyChecklistRows)
            DeletetableEducationalBuyTransactionRow(row.GetEducationalBuyTransactionRows)
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Syncs the buy list into its table. For each buy whose row is present after that step, it
    ''' also syncs that buy's transactions and checklists, and it deletes the rows of the deleted
    ''' buys last.
    ''' </summary>
    Private Sub LoadVendorEducationalBuyList(ByVal VendorEducationalBuyList As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy), _
                                        ByVal VendorEducationalBuyDeletedList As Base.BusinessObjects.ServiceList(Of VendorEducationalBuy), _
                                        ByVal tableVendorEducationalBuy As VendorDataset.VendorEducationalBuyDataTable)
        For Each obj As VendorEducationalBuy In VendorEducationalBuyList
            Select Case True
                Case obj.isNew
                    Dim row As VendorDataset.VendorEducationalBuyRow
                    row = tableVendorEducationalBuy.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableVendorEducationalBuy.NewRow
                        UpdatetableVendorEducationalBuyRow(row, obj)
                        tableVendorEducationalBuy.AddVendorEducationalBuyRow(row)
                    Else
                        UpdatetableVendorEducationalBuyRow(row, obj)
                    End If

                Case obj.isChanged
                    Dim row As VendorDataset.VendorEducationalBuyRow
                    row = tableVendorEducationalBuy.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorEducationalBuyRow(row, obj)
                    End If
            End Select


            ' The row is looked up again after the Select Case because unchanged buys skip it, yet
            ' their child lists may still hold new, changed or deleted items that must be written.
            Dim row1 As VendorDataset.VendorEducationalBuyRow
            row1 = tableVendorEducationalBuy.FindByID(obj.ID)
            ' Children are written only when the parent row exists in the table, so a changed buy
            ' with no row has its child changes skipped as well.
            If row1 IsNot Nothing Then
                ' The child tables are taken from the dataset that owns the buy table, so this
                ' table must belong to a VendorDataset.
                Dim tableEducationalBuyTransaction As VendorDataset.EducationalBuyTransactionDataTable = CType(tableVendorEducationalBuy.DataSet, VendorDataset).EducationalBuyTransaction
                LoadEducationalBuyTransactionList(obj.EducationalBuyTransactionList, obj.EducationalBuyTransactionDeletedList, tableEducationalBuyTransaction)
                Dim tableEducationalBuyChecklist As VendorDataset.EducationalBuyChecklistDataTable = CType(tableVendorEducationalBuy.DataSet, VendorDataset).EducationalBuyChecklist
                LoadEducationalBuyChecklistList(obj.EducationalBuyChecklistList, obj.EducationalBuyChecklistDeletedList, tableEducationalBuyChecklist)
            End If

        Next
        ' Deleted buys are processed last and cascade to their child rows, which may include child
        ' rows written earlier in this same call.
        DeletetableVendorEducationalBuyRow(VendorEducationalBuyDeletedList, tableVendorEducationalBuy)
    End Sub

#Region "Update child table procedures"

#Region "EducationalBuyTransaction"

    ''' <summary>
    ''' Builds transaction objects from child rows. Each nullable column is checked with its IsNull
    ''' accessor before it is read, because reading a null typed column throws; a null becomes
    ''' Nothing on the object.
    ''' </summary>
    Private Sub LoadEducationalBuyTransaction(ByVal rows As VendorDataset.EducationalBuyTransactionRow(),
                                        ByVal EducationalBuyTransactionList As Base.BusinessObjects.ServiceList(Of EducationalBuyTransaction))
        For Each row As VendorDataset.EducationalBuyTransactionRow In rows
            Dim obj As New EducationalBuyTransaction
            obj.ID = row.ID
            obj.EdBuy_ID = row.EdBuy_ID
            obj.TransactionNr = row.TransactionNr
            If row.IsTransactionAmtNull Then
                obj.TransactionAmt = Nothing
            Else
                obj.TransactionAmt = row.TransactionAmt
            End If
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            ' A null ARFD4_ID is loaded as Guid.Empty rather than Nothing. The writer treats
            ' Guid.Empty as null, so the value round-trips from a null column to Guid.Empty and
            ' back to a null column.
            If row.IsARFD4_IDNull Then
                obj.ARFD4_ID = Guid.Empty
            Else
                obj.ARFD4_ID = row.ARFD4_ID
            End If
            If row.IsManualInNull Then
                obj.ManualIn = Nothing
            Else
                obj.ManualIn = row.ManualIn
            End If
            If row.IsCardNrNull Then
                obj.CardNr = Nothing
            Else
                obj.CardNr = row.CardNr
            End If
            If row.IsLocalTxnDtTimeNull Then
                obj.LocalTxnDtTime = Nothing
            Else
                obj.LocalTxnDtTime = row.LocalTxnDtTime
            End If
            If row.IsClaimAmtNull Then
                obj.ClaimAmt = Nothing
            Else
                obj.ClaimAmt = row.ClaimAmt
            End If
            If row.IsPaidAmtNull Then
                obj.PaidAmt = Nothing
            Else
                obj.PaidAmt = row.PaidAmt
            End If
            If row.IsDiscountAmtNull Then
                obj.DiscountAmt = Nothing
            Else
                obj.DiscountAmt = row.DiscountAmt
            End If
            EducationalBuyTransactionList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' Copies the transaction onto the row. Every nullable value that has no value sets its column
    ''' to null rather than writing a default.
    ''' </summary>
    Private Sub UpdatetableEducationalBuyTransactionRow(ByVal row As VendorDataset.EducationalBuyTransactionRow, ByVal obj As EducationalBuyTransaction)

        row.ID = obj.ID
        row.EdBuy_ID = obj.EdBuy_ID
        row.TransactionNr = obj.TransactionNr
        If obj.TransactionAmt.HasValue Then
            row.TransactionAmt = obj.TransactionAmt.Value
        Else
            row.SetTransactionAmtNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' A missing value and Guid.Empty both store null, which matches the loader's mapping of a
        ' null column to Guid.Empty.
        If obj.ARFD4_ID.HasValue AndAlso Not obj.ARFD4_ID.Equals(Guid.Empty) Then
            row.ARFD4_ID = obj.ARFD4_ID.Value
        Else
            row.SetARFD4_IDNull()
        End If
        If obj.ManualIn.HasValue Then
            row.ManualIn = obj.ManualIn.Value
        Else
            row.SetManualInNull()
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
    End Sub

    'This function is called within Update function of the parent table.
    Private Sub DeletetableEducationalBuyTransactionRow(ByVal EducationalBuyTransactionList As Base.BusinessObjects.ServiceList(Of EducationalBuyTransaction), _
                                        ByVal tableEducationalBuyTransaction As VendorDataset.EducationalBuyTransactionDataTable)
        ' IDs with no row in the table are skipped, so a deleted transaction that was never saved
        ' raises no error.
        For Each obj As EducationalBuyTransaction In EducationalBuyTransactionList
            Dim row As VendorDataset.EducationalBuyTransactionRow
            row = tableEducationalBuyTransaction.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    Private Sub DeletetableEducationalBuyTransactionRow(ByVal rows As VendorDataset.EducationalBuyTransactionRow())
        For Each row As VendorDataset.EducationalBuyTransactionRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the other list writers: new objects add a row or overwrite one
    ''' by ID, changed objects update only an existing row, unflagged objects are left as they are,
    ''' and the deleted list is applied last. It runs once for each parent buy, against the shared
    ''' transaction table.
    ''' </summary>
    Private Sub LoadEducationalBuyTransactionList(ByVal EducationalBuyTransactionList As Base.BusinessObjects.ServiceList(Of EducationalBuyTransaction), _
                                        ByVal EducationalBuyTransactionDeletedList As Base.BusinessObjects.ServiceList(Of EducationalBuyTransaction), _
                                        ByVal tableEducationalBuyTransaction As VendorDataset.EducationalBuyTransactionDataTable)
        For Each obj As EducationalBuyTransaction In EducationalBuyTransactionList
            Select Case True
                Case obj.isNew
                    Dim row As VendorDataset.EducationalBuyTransactionRow
                    row = tableEducationalBuyTransaction.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableEducationalBuyTransaction.NewRow
                        UpdatetableEducationalBuyTransactionRow(row, obj)
                        tableEducationalBuyTransaction.AddEducationalBuyTransactionRow(row)
                    Else
                        UpdatetableEducationalBuyTransactionRow(row, obj)
                    End If

                Case obj.isChanged
                    Dim row As VendorDataset.EducationalBuyTransactionRow
                    row = tableEducationalBuyTransaction.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableEducationalBuyTransactionRow(row, obj)
                    End If
            End Select


            Dim row1 As VendorDataset.EducationalBuyTransactionRow
            row1 = tableEducationalBuyTransaction.FindByID(obj.ID)

        Next
        ' Because deletion comes after the loop, a transaction present in both lists ends with its
        ' row deleted.
        DeletetableEducationalBuyTransactionRow(EducationalBuyTransactionDeletedList, tableEducationalBuyTransaction)
    End Sub
#End Region

#Region "EducationalBuyChecklist"

    ''' <summary>
    ''' Builds checklist objects from child rows. Only ChecklistIn is checked for null here; the
    ''' other columns are read directly.
    ''' </summary>
    Private Sub LoadEducationalBuyChecklist(ByVal rows As VendorDataset.EducationalBuyChecklistRow(),
                                        ByVal EducationalBuyChecklistList As Base.BusinessObjects.ServiceList(Of EducationalBuyChecklist))
        For Each row As VendorDataset.EducationalBuyChecklistRow In rows
            Dim obj As New EducationalBuyChecklist
            obj.ID = row.ID
            obj.EdBuy_ID = row.EdBuy_ID
            obj.ChecklistCd = row.ChecklistCd
            If row.IsChecklistInNull Then
                obj.ChecklistIn = Nothing
            Else
                obj.ChecklistIn = row.ChecklistIn
            End If
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            EducationalBuyChecklistList.Add(obj)
        Next
    End Sub

    ''' <summary>
    ''' A ChecklistIn with no value is stored as null. InsertDt follows the same new-versus-loaded
    ''' rule as the other tables, and this routine writes no modify date.
    ''' </summary>
    Private Sub UpdatetableEducationalBuyChecklistRow(ByVal row As VendorDataset.EducationalBuyChecklistRow, ByVal obj As EducationalBuyChecklist)

        row.ID = obj.ID
        row.EdBuy_ID = obj.EdBuy_ID
        row.ChecklistCd = obj.ChecklistCd
        If obj.ChecklistIn.HasValue Then
            row.ChecklistIn = obj.ChecklistIn.Value
        Else
            row.SetChecklistInNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub

    'This function is called within Update function of the parent table.
    Private Sub DeletetableEducationalBuyChecklistRow(ByVal EducationalBuyChecklistList As Base.BusinessObjects.ServiceList(Of EducationalBuyChecklist), _
                                        ByVal tableEducationalBuyChecklist As VendorDataset.EducationalBuyChecklistDataTable)
        For Each obj As EducationalBuyChecklist In EducationalBuyChecklistList
            Dim row As VendorDataset.EducationalBuyChecklistRow
            row = tableEducationalBuyChecklist.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    Private Sub DeletetableEducationalBuyChecklistRow(ByVal rows As VendorDataset.EducationalBuyChecklistRow())
        For Each row As VendorDataset.EducationalBuyChecklistRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Writes the checklist items of one buy. A new item whose ID matches an existing row
    ''' overwrites that row rather than adding a duplicate key.
    ''' </summary>
    Private Sub LoadEducationalBuyChecklistList(ByVal EducationalBuyChecklistList As Base.BusinessObjects.ServiceList(Of EducationalBuyChecklist), _
                                        ByVal EducationalBuyChecklistDeletedList As Base.BusinessObjects.ServiceList(Of EducationalBuyChecklist), _
                                        ByVal tableEducationalBuyChecklist As VendorDataset.EducationalBuyChecklistDataTable)
        For Each obj As EducationalBuyChecklist In EducationalBuyChecklistList
            Select Case True
                Case obj.isNew
                    Dim row As VendorDataset.EducationalBuyChecklistRow
                    row = tableEducationalBuyChecklist.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = tableEducationalBuyChecklist.NewRow
                        UpdatetableEducationalBuyChecklistRow(row, obj)
                        tableEducationalBuyChecklist.AddEducationalBuyChecklistRow(row)
                    Else
                        UpdatetableEducationalBuyChecklistRow(row, obj)
                    End If

                Case obj.isChanged
                    Dim row As VendorDataset.EducationalBuyChecklistRow
                    row = tableEducationalBuyChecklist.FindByID(obj.ID)
                    If row IsNot Nothing Then
                        UpdatetableEducationalBuyChecklistRow(row, obj)
                    End If
            End Select


            Dim row1 As VendorDataset.EducationalBuyChecklistRow
            row1 = tableEducationalBuyChecklist.FindByID(obj.ID)

        Next
        ' The deleted list is applied only after all adds and updates.
        DeletetableEducationalBuyChecklistRow(EducationalBuyChecklistDeletedList, tableEducationalBuyChecklist)
    End Sub
#End Region

#End Region
#End Region

#Region "Load DB to BO"
    'Table VendorRoutineMonitoring

    Private Sub LoadVendorRoutineMonitoring(ByVal rows As VendorDataset.VendorRoutineMonitoringRow(),
                                        ByVal VendorRoutineMonitoringList As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring))
        ' Builds monitoring objects from rows and fills their four child lists from the row's
        ' related action, checklist, violation and buy-transaction rows. The target list is
        ' appended to, not cleared.
        For Each row As VendorDataset.VendorRoutineMonitoringRow In rows
            Dim obj As New VendorRoutineMonitoring
            obj.ID = row.ID
            obj.Vend_ID = row.Vend_ID
            obj.RecordedDt = row.RecordedDt
            ' ComplianceIn and Comments are the only columns checked for null here; each null
            ' becomes Nothing.
            If row.IsComplianceInNull Then
                obj.ComplianceIn = Nothing
            Else
                obj.ComplianceIn = row.ComplianceIn
            End If
            If row.IsCommentsNull Then
                obj.Comments = Nothing
            Else
                obj.Comments = row.Comments
            End If
            obj.InsertStfpID = row.InsertStfpID
            obj.InsertDt = row.InsertDt
            obj.ModifyStfpID = row.ModifyStfpID
            obj.ModifyDt = row.ModifyDt
            LoadRoutineMonitoringAction(row.GetRoutineMonitoringActionRows, obj.RoutineMonitoringActionList)
            LoadRoutineMonitoringChecklist(row.GetRoutineMonitoringChecklistRows, obj.RoutineMonitoringChecklistList)
            LoadRoutineMonitoringViolation(row.GetRoutineMonitoringViolationRows, obj.RoutineMonitoringViolationList)
            LoadRoutineMonitoringBuyTransaction(row.GetRoutineMonitoringBuyTransactionRows, obj.RoutineMonitoringBuyTransactionList)
            VendorRoutineMonitoringList.Add(obj)
        Next
    End Sub

#End Region

#Region "Update DB from BO"

    ''' <summary>
    ''' Uses the same stamping rules as the buy writer: InsertDt is set to now only for new objects,
    ''' ModifyDt is set to now for new or changed ones, and otherwise both dates are kept as loaded.
    ''' </summary>
    Private Sub UpdatetableVendorRoutineMonitoringRow(ByVal row As VendorDataset.VendorRoutineMonitoringRow, ByVal obj As VendorRoutineMonitoring)

        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.RecordedDt = obj.RecordedDt
        If obj.ComplianceIn.HasValue Then
            row.ComplianceIn = obj.ComplianceIn.Value
        Else
            row.SetComplianceInNull()
        End If
        ' Empty comments and Nothing both become a null column, so an empty string reloads as
        ' Nothing.
        If Not String.IsNullOrEmpty(obj.Comments) Then
            row.Comments = obj.Comments
        Else
            row.SetCommentsNull()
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
    ''' Deletes each listed monitoring record together with all four of its child row sets. The
    ''' children go first, in buy-transaction, violation, checklist, action order, and each set is
    ''' fetched from the parent while it is still live.
    ''' </summary>
    Private Sub DeletetableVendorRoutineMonitoringRow(ByVal VendorRoutineMonitoringList As Base.BusinessObjects.ServiceList(Of VendorRoutineMonitoring), _
                                        ByVal tableVendorRoutineMonitoring As VendorDataset.VendorRoutineMonitoringDataTable)
        For Each obj As VendorRoutineMonitoring In VendorRoutineMonitoringList
            Dim row As VendorDataset.VendorRoutineMonitoringRow
            row = tableVendorRoutineMonitoring.FindByID(obj.ID)
            If row IsNot Nothing Then
                DeletetableRoutineMonitoringBuyTransactionRow(row.GetRoutineMonitoringBuyTransactionRows)
                DeletetableRoutineMonitoringViolationRow(row.GetRoutineMonitoringViolationRows)
                DeletetableRoutineMonitoringChecklistRow(row.GetRoutineMonitoringChecklistRows)
                DeletetableRoutineMonitoringActionRow(row.GetRoutineMonitoringActionRows)
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Row-array overload with the same child-first cascade, for monitoring rows the caller already
    ''' holds.
    ''' </summary>
    Private Sub DeletetableVendorRoutineMonitoringRow(ByVal rows As VendorDataset.VendorRoutineMonitoringRow())
        For Each row As VendorDataset.VendorRoutineMonitoringRow In rows
            DeletetableRoutineMonitoringBuyTransactionRow(row.GetRoutineMonitoringBuyTransactionRows)
            DeletetableRoutineMonitoringViolationRow(row.GetRoutineMonitoringViolationRows)
            DeletetableRoutineMonitoringChecklistRow(row.GetRoutineMonitoringChecklistRows)
            DeletetableRoutineMonitoringActionRow(row.GetRoutineMonitoringActionRows)

            row.Delete()
        Next
    End Sub

#End Region

End Class
