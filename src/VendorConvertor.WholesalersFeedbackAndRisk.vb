' Converts vendor wholesaler, violation summary, feedback and risk data between typed
' VendorDataset rows and ServiceList business-object lists, in both directions. The Load methods
' that take row arrays create one new object per row and append it, turning database nulls into
' Guid.Empty, Nothing or String.Empty. The Load...List methods go the other way: they use each
' object's isNew and isChanged flags to add or update rows matched by primary key ID, then mark
' the rows of the matching deleted list for deletion. The Updatetable...Row methods copy one
' object onto one row and stamp insert and modify times in UTC. Feedback is the only parent here,
' and its loading, saving and deleting cascade into its action and violation child rows.
Imports TALMEBEX.Services.Base.DataAccessLayer
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Common

Partial Public Class VendorConvertor
    ''' <summary>
    ''' Appends to the list without clearing it, so calling twice for the same rows yields duplicate
    ''' objects; an empty array adds nothing.
    ''' </summary>
    Private Sub LoadVendorWholesaler(ByVal rows As VendorDataset.VendorWholesalerRow(), ByVal VendorWholesalerList As ServiceList(Of VendorWholesaler))
        For Each row As VendorDataset.VendorWholesalerRow In rows
            Dim VendorWholesaler As New VendorWholesaler
            VendorWholesaler.ID = row.ID
            VendorWholesaler.Vend_ID = row.Vend_ID
            ' A null Wholesaler_ID becomes Guid.Empty, and UpdatetableVendorWholesalerRow turns
            ' Guid.Empty back into DBNull, so a null column stays null after a load and save round
            ' trip.
            If (row.IsWholesaler_IDNull = True) Then
                VendorWholesaler.Wholesaler_ID = System.Guid.Empty
            Else
                VendorWholesaler.Wholesaler_ID = row.Wholesaler_ID
            End If
            VendorWholesaler.FormulaIn = row.FormulaIn
            VendorWholesaler.InsertStfpID = row.InsertStfpID
            VendorWholesaler.InsertDt = row.InsertDt
            VendorWholesalerList.Add(VendorWholesaler)
        Next
    End Sub
    ''' <summary>
    ''' Overwrites every column, including the key ID, so the same method serves a detached new row
    ''' and a row already in the table.
    ''' </summary>
    Private Sub UpdatetableVendorWholesalerRow(ByVal row As VendorDataset.VendorWholesalerRow, ByVal obj As VendorWholesaler)
        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        ' Either no value or Guid.Empty is stored as DBNull; for example an object loaded from a
        ' null column carries Guid.Empty and writes null again.
        If (obj.Wholesaler_ID.HasValue AndAlso Not obj.Wholesaler_ID.Equals(System.Guid.Empty)) Then
            row.Wholesaler_ID = obj.Wholesaler_ID.Value
        Else
            row.SetWholesaler_IDNull()
        End If

        row.FormulaIn = obj.FormulaIn
        row.InsertStfpID = obj.InsertStfpID
        ' A new object is stamped with the current UTC time and any InsertDt it holds is ignored;
        ' the object itself is not updated, so its InsertDt differs from the row's after this
        ' call.
        If (obj.isNew) Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub
    ''' <summary>
    ''' Rows are found by primary key, and objects with no matching row are skipped. DataRow.Delete
    ''' removes an Added row at once and marks any other row as Deleted.
    ''' </summary>
    Private Sub DeletetableVendorWholesalerRow(ByVal VendorWholesalerList As ServiceList(Of VendorWholesaler), ByVal tableVendorWholesaler As VendorDataset.VendorWholesalerDataTable)
        For Each VendorWholesaler As VendorWholesaler In VendorWholesalerList
            Dim row As VendorDataset.VendorWholesalerRow = tableVendorWholesaler.FindByID(VendorWholesaler.ID)
            If (Not row Is Nothing) Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Deletes each given row directly, with no key lookup and no table argument.
    ''' </summary>
    Private Sub DeletetableVendorWholesalerRow(ByVal rows As VendorDataset.VendorWholesalerRow())
        For Each row As VendorDataset.VendorWholesalerRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Select Case True runs only the first Case that is true, so an object flagged both new and
    ''' changed takes the isNew branch only. Objects with neither flag leave their row untouched,
    ''' and a changed object with no row is skipped.
    ''' </summary>
    Private Sub LoadVendorWholesalerList(ByVal VendorWholesalerList As ServiceList(Of VendorWholesaler), ByVal VendorWholesalerDeletedList As ServiceList(Of VendorWholesaler), ByVal tableVendorWholesaler As VendorDataset.VendorWholesalerDataTable)
        For Each VendorWholesaler As VendorWholesaler In VendorWholesalerList
            Select Case True
                Case VendorWholesaler.isNew
                    ' A new object whose ID already has a row updates that row rather than adding
                    ' a second one, because adding a row with a duplicate primary key would raise
                    ' a constraint error.
                    Dim row As VendorDataset.VendorWholesalerRow = tableVendorWholesaler.FindByID(VendorWholesaler.ID)
                    If (row Is Nothing) Then
                        ' The row is filled before it is added, so its key and required columns
                        ' already hold values when the table checks constraints during the Add.
                        row = tableVendorWholesaler.NewRow
                        Me.UpdatetableVendorWholesalerRow(row, VendorWholesaler)
                        tableVendorWholesaler.AddVendorWholesalerRow(row)
                    Else
                        Me.UpdatetableVendorWholesalerRow(row, VendorWholesaler)
                    End If

                Case VendorWholesaler.isChanged
                    Dim row As VendorDataset.VendorWholesalerRow = tableVendorWholesaler.FindByID(VendorWholesaler.ID)
                    If (Not row Is Nothing) Then
                        Me.UpdatetableVendorWholesalerRow(row, VendorWholesaler)

                    End If
            End Select
            tableVendorWholesaler.FindByID(VendorWholesaler.ID)
        Next
        ' Deletions run after all adds and updates, so an object whose ID appears in both lists
        ' ends with its row deleted.
        Me.DeletetableVendorWholesalerRow(VendorWholesalerDeletedList, tableVendorWholesaler)
    End Sub
    ''' <summary>
    ''' Every column of this row type is nullable. A null VendID becomes Guid.Empty, and the other
    ''' four become Nothing, which in VB is the default value of the property's type.
    ''' </summary>
    Private Sub LoadVendorViolationSummary(ByVal rows As VendorDataset.VendorViolationSummaryRow(), ByVal VendorViolationSummaryList As ServiceList(Of VendorViolationSummary))
        For Each row As VendorDataset.VendorViolationSummaryRow In rows
            Dim VendorViolationSummary As New VendorViolationSummary
            If (row.IsVendIDNull = True) Then
                VendorViolationSummary.VendID = System.Guid.Empty
            Else
                VendorViolationSummary.VendID = row.VendID
            End If
            If (row.IsViolationDateNull = True) Then
                VendorViolationSummary.ViolationDate = Nothing
            Else
                VendorViolationSummary.ViolationDate = row.ViolationDate
            End If
            If (row.IsViolationTypeNull = True) Then
                VendorViolationSummary.ViolationType = Nothing
            Else
                VendorViolationSummary.ViolationType = row.ViolationType
            End If
            If (row.IsViolationPointNull = True) Then
                VendorViolationSummary.ViolationPoint = Nothing
            Else
                VendorViolationSummary.ViolationPoint = row.ViolationPoint
            End If
            If (row.IsOriginNull = True) Then
                VendorViolationSummary.Origin = Nothing
            Else
                VendorViolationSummary.Origin = row.Origin
            End If

            VendorViolationSummaryList.Add(VendorViolationSummary)
        Next
    End Sub
    ''' <summary>
    ''' Each feedback object also gets its action and violation child rows, read through the dataset
    ''' relations, so the result is a two-level tree.
    ''' </summary>
    Private Sub LoadVendorFeedback(ByVal rows As VendorDataset.VendorFeedbackRow(), ByVal VendorFeedbackList As ServiceList(Of VendorFeedback))
        For Each row As VendorDataset.VendorFeedbackRow In rows
            Dim VendorFeedback As New VendorFeedback
            VendorFeedback.ID = row.ID
            VendorFeedback.Vend_ID = row.Vend_ID
            VendorFeedback.RecordedDt = row.RecordedDt
            VendorFeedback.ComplaintTypeCd = row.ComplaintTypeCd
            ' A null ComplaintSourceCd becomes String.Empty while a null Comment becomes Nothing.
            ' UpdatetableVendorFeedbackRow tests both with IsNullOrEmpty, so either form writes
            ' DBNull back, and an empty string entered by a user is also stored as null.
            If (row.IsComplaintSourceCdNull = True) Then
                VendorFeedback.ComplaintSourceCd = String.Empty
            Else
                VendorFeedback.ComplaintSourceCd = row.ComplaintSourceCd
            End If
            If (row.IsCommentNull = True) Then
                VendorFeedback.Comment = Nothing
            Else
                VendorFeedback.Comment = row.Comment
            End If
            If (row.IsClosedDtNull = True) Then
                VendorFeedback.ClosedDt = Nothing
            Else
                VendorFeedback.ClosedDt = row.ClosedDt
            End If
            VendorFeedback.TicklerIn = row.TicklerIn
            VendorFeedback.InsertStfpID = row.InsertStfpID
            VendorFeedback.InsertDt = row.InsertDt
            VendorFeedback.ModifyStfpID = row.ModifyStfpID
            VendorFeedback.ModifyDt = row.ModifyDt
            Me.LoadVendorFeedbackAction(row.GetVendorFeedbackActionRows(), VendorFeedback.VendorFeedbackActionList)
            Me.LoadVendorFeedbackViolation(row.GetVendorFeedbackViolationRows(), VendorFeedback.VendorFeedbackViolationList)
            VendorFeedbackList.Add(VendorFeedback)
        Next
    End Sub
    ''' <summary>
    ''' Copies the object onto the row, mapping empty strings and absent nullable values to DBNull.
    ''' Called only from LoadVendorFeedbackList.
    ''' </summary>
    Private Sub UpdatetableVendorFeedbackRow(ByVal row As VendorDataset.VendorFeedbackRow, ByVal obj As VendorFeedback)
        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.RecordedDt = obj.RecordedDt
        row.ComplaintTypeCd = obj.ComplaintTypeCd
        If (CBool(Not String.IsNullOrEmpty(obj.ComplaintSourceCd))) Then
            row.ComplaintSourceCd = obj.ComplaintSourceCd
        Else
            row.SetComplaintSourceCdNull()
        End If
        If (CBool(Not String.IsNullOrEmpty(obj.Comment))) Then
            row.Comment = obj.Comment
        Else
            row.SetCommentNull()
        End If
        ' ClosedDt is nullable, so no value clears the column instead of writing a default date.
        If (obj.ClosedDt.HasValue) Then
            row.ClosedDt = obj.ClosedDt.Value
        Else
            row.SetClosedDtNull()
        End If
        row.TicklerIn = obj.TicklerIn
        row.InsertStfpID = obj.InsertStfpID
        If (obj.isNew) Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' New or changed objects get the current UTC time as ModifyDt, while other objects keep
        ' their stored one. ModifyStfpID is always copied from the object as given.
        If (obj.isChanged = True Or obj.isNew = True) Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub
    ''' <summary>
    ''' For each row found, the violation rows and then the action rows are collected through the
    ''' relations and deleted before the parent. This way the parent delete does not depend on the
    ''' relation's delete rule, and the children are read while the parent row is still current.
    ''' </summary>
    Private Sub DeletetableVendorFeedbackRow(ByVal VendorFeedbackList As ServiceList(Of VendorFeedback), ByVal tableVendorFeedback As VendorDataset.VendorFeedbackDataTable)
        For Each VendorFeedback As VendorFeedback In VendorFeedbackList
            Dim row As VendorDataset.VendorFeedbackRow = tableVendorFeedback.FindByID(VendorFeedback.ID)
            If (Not row Is Nothing) Then
                Me.DeletetableVendorFeedbackViolationRow(row.GetVendorFeedbackViolationRows)
                Me.DeletetableVendorFeedbackActionRow(row.GetVendorFeedbackActionRows)
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same child-first order as the list overload, applied to rows that have already been found.
    ''' </summary>
    Private Sub DeletetableVendorFeedbackRow(ByVal rows As VendorDataset.VendorFeedbackRow())
        For Each row As VendorDataset.VendorFeedbackRow In rows
            Me.DeletetableVendorFeedbackViolationRow(row.GetVendorFeedbackViolationRows)
            Me.DeletetableVendorFeedbackActionRow(row.GetVendorFeedbackActionRows)
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Works like the other list loaders, but after each parent it also pushes that feedback's own
    ''' action and violation lists, including their deleted lists.
    ''' </summary>
    Private Sub LoadVendorFeedbackList(ByVal VendorFeedbackList As ServiceList(Of VendorFeedback), ByVal VendorFeedbackDeletedList As ServiceList(Of VendorFeedback), ByVal tableVendorFeedback As VendorDataset.VendorFeedbackDataTable)
        For Each VendorFeedback As VendorFeedback In VendorFeedbackList
            Select Case True
                Case VendorFeedback.isNew
                    Dim row As VendorDataset.VendorFeedbackRow = tableVendorFeedback.FindByID(VendorFeedback.ID)
                    If (row Is Nothing) Then
                        row = tableVendorFeedback.NewRow
                        Me.UpdatetableVendorFeedbackRow(row, VendorFeedback)
                        tableVendorFeedback.AddVendorFeedbackRow(row)
                    Else
                        Me.UpdatetableVendorFeedbackRow(row, VendorFeedback)
                    End If

                Case VendorFeedback.isChanged
                    Dim row As VendorDataset.VendorFeedbackRow = tableVendorFeedback.FindByID(VendorFeedback.ID)
                    If (Not row Is Nothing) Then
                        Me.UpdatetableVendorFeedbackRow(row, VendorFeedback)

                    End If
            End Select
            ' Children are synced only when the parent has a row in the table. A changed feedback
            ' whose row is missing therefore skips its actions and violations as well, so no child
            ' rows are added without a parent.
            If (tableVendorFeedback.FindByID(VendorFeedback.ID) IsNot Nothing) Then
                ' The child tables are reached through the DataSet that owns tableVendorFeedback,
                ' so the table must belong to a VendorDataset. If the DataSet is Nothing, the cast
                ' gives Nothing and the member access throws.
                Me.LoadVendorFeedbackActionList(VendorFeedback.VendorFeedbackActionList, VendorFeedback.VendorFeedbackActionDeletedList, CType(tableVendorFeedback.DataSet, VendorDataset).VendorFeedbackAction)
                Me.LoadVendorFeedbackViolationList(VendorFeedback.VendorFeedbackViolationList, VendorFeedback.VendorFeedbackViolationDeletedList, CType(tableVendorFeedback.DataSet, VendorDataset).VendorFeedbackViolation)

            End If
        Next
        ' Parent deletions run last, and they also delete the remaining child rows of those
        ' parents, including any rows just added above for the same feedback.
        Me.DeletetableVendorFeedbackRow(VendorFeedbackDeletedList, tableVendorFeedback)
    End Sub
    ''' <summary>
    ''' Builds one action object per child row and appends it to the list supplied by
    ''' LoadVendorFeedback.
    ''' </summary>
    Private Sub LoadVendorFeedbackAction(ByVal rows As VendorDataset.VendorFeedbackActionRow(), ByVal VendorFeedbackActionList As ServiceList(Of VendorFeedbackAction))
        For Each row As VendorDataset.VendorFeedbackActionRow In rows
            Dim VendorFeedbackAction As New VendorFeedbackAction
            VendorFeedbackAction.ID = row.ID
            VendorFeedbackAction.VFeed_ID = row.VFeed_ID
            ' StartDt, ExpectedEndDt, ActionCd and TicklerIn are read without null checks; a typed
            ' row throws when a null column is read this way, so these columns must hold values.
            VendorFeedbackAction.StartDt = row.StartDt
            VendorFeedbackAction.ExpectedEndDt = row.ExpectedEndDt
            If (row.IsActualEndDtNull = True) Then
                VendorFeedbackAction.ActualEndDt = Nothing
            Else
                VendorFeedbackAction.ActualEndDt = row.ActualEndDt
            End If
            VendorFeedbackAction.ActionCd = row.ActionCd
            If (row.IsRefFSDtNull = True) Then
                VendorFeedbackAction.RefFSDt = Nothing
            Else
                VendorFeedbackAction.RefFSDt = row.RefFSDt
            End If
            VendorFeedbackAction.TicklerIn = row.TicklerIn
            VendorFeedbackAction.InsertStfpID = row.InsertStfpID
            VendorFeedbackAction.InsertDt = row.InsertDt
            ' SASanctionsIn is nullable on the object, so a null column becomes no value, and
            ' UpdatetableVendorFeedbackActionRow writes DBNull back for it.
            If (row.IsSASanctionsInNull = True) Then
                VendorFeedbackAction.SASanctionsIn = Nothing
            Else
                VendorFeedbackAction.SASanctionsIn = row.SASanctionsIn
            End If

            VendorFeedbackActionList.Add(VendorFeedbackAction)
        Next
    End Sub
    ''' <summary>
    ''' ActualEndDt, RefFSDt and SASanctionsIn map no value to DBNull; the other columns are copied
    ''' as they are.
    ''' </summary>
    Private Sub UpdatetableVendorFeedbackActionRow(ByVal row As VendorDataset.VendorFeedbackActionRow, ByVal obj As VendorFeedbackAction)
        row.ID = obj.ID
        row.VFeed_ID = obj.VFeed_ID
        row.StartDt = obj.StartDt
        row.ExpectedEndDt = obj.ExpectedEndDt
        If (obj.ActualEndDt.HasValue) Then
            row.ActualEndDt = obj.ActualEndDt.Value
        Else
            row.SetActualEndDtNull()
        End If
        row.ActionCd = obj.ActionCd
        If (obj.RefFSDt.HasValue) Then
            row.RefFSDt = obj.RefFSDt.Value
        Else
            row.SetRefFSDtNull()
        End If
        row.TicklerIn = obj.TicklerIn
        row.InsertStfpID = obj.InsertStfpID
        ' Same insert-stamp rule as the other row writers: new objects get the current UTC time
        ' and existing ones keep their loaded InsertDt.
        If (obj.isNew) Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        If (obj.SASanctionsIn.HasValue) Then
            row.SASanctionsIn = obj.SASanctionsIn.Value
        Else
            row.SetSASanctionsInNull()
        End If
    End Sub
    ''' <summary>
    ''' Deletes by primary key lookup and skips objects whose row is not in the table.
    ''' </summary>
    Private Sub DeletetableVendorFeedbackActionRow(ByVal VendorFeedbackActionList As ServiceList(Of VendorFeedbackAction), ByVal tableVendorFeedbackAction As VendorDataset.VendorFeedbackActionDataTable)
        For Each VendorFeedbackAction As VendorFeedbackAction In VendorFeedbackActionList
            Dim row As VendorDataset.VendorFeedbackActionRow = tableVendorFeedbackAction.FindByID(VendorFeedbackAction.ID)
            If (Not row Is Nothing) Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Used by the feedback delete cascade with the rows returned by GetVendorFeedbackActionRows.
    ''' </summary>
    Private Sub DeletetableVendorFeedbackActionRow(ByVal rows As VendorDataset.VendorFeedbackActionRow())
        For Each row As VendorDataset.VendorFeedbackActionRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Same add-or-update by ID and trailing deletion as the other list loaders; reached only
    ''' through LoadVendorFeedbackList, after the parent row is known to exist.
    ''' </summary>
    Private Sub LoadVendorFeedbackActionList(ByVal VendorFeedbackActionList As ServiceList(Of VendorFeedbackAction), ByVal VendorFeedbackActionDeletedList As ServiceList(Of VendorFeedbackAction), ByVal tableVendorFeedbackAction As VendorDataset.VendorFeedbackActionDataTable)
        For Each VendorFeedbackAction As VendorFeedbackAction In VendorFeedbackActionList
            Select Case True
                Case VendorFeedbackAction.isNew
                    Dim row As VendorDataset.VendorFeedbackActionRow = tableVendorFeedbackAction.FindByID(VendorFeedbackAction.ID)
                    If (row Is Nothing) Then
                        row = tableVendorFeedbackAction.NewRow
                        Me.UpdatetableVendorFeedbackActionRow(row, VendorFeedbackAction)
                        tableVendorFeedbackAction.AddVendorFeedbackActionRow(row)
                    Else
                        Me.UpdatetableVendorFeedbackActionRow(row, VendorFeedbackAction)
                    End If

                Case VendorFeedbackAction.isChanged
                    Dim row As VendorDataset.VendorFeedbackActionRow = tableVendorFeedbackAction.FindByID(VendorFeedbackAction.ID)
                    If (Not row Is Nothing) Then
                        Me.UpdatetableVendorFeedbackActionRow(row, VendorFeedbackAction)

                    End If
            End Select
            tableVendorFeedbackAction.FindByID(VendorFeedbackAction.ID)
        Next
        Me.DeletetableVendorFeedbackActionRow(VendorFeedbackActionDeletedList, tableVendorFeedbackAction)
    End Sub
    ''' <summary>
    ''' Builds one violation object per child row. ViolationDt, VVio_ID and SanctionPts are read
    ''' without null checks, so those columns must hold values.
    ''' </summary>
    Private Sub LoadVendorFeedbackViolation(ByVal rows As VendorDataset.VendorFeedbackViolationRow(), ByVal VendorFeedbackViolationList As ServiceList(Of VendorFeedbackViolation))
        For Each row As VendorDataset.VendorFeedbackViolationRow In rows
            Dim VendorFeedbackViolation As New VendorFeedbackViolation
            VendorFeedbackViolation.ID = row.ID
            VendorFeedbackViolation.VFeed_ID = row.VFeed_ID
            VendorFeedbackViolation.ViolationDt = row.ViolationDt
            VendorFeedbackViolation.VVio_ID = row.VVio_ID
            VendorFeedbackViolation.SanctionPts = row.SanctionPts
            ' PtsEndDt and Details are the only nullable columns here; both become Nothing when
            ' null.
            If (row.IsPtsEndDtNull = True) Then
                VendorFeedbackViolation.PtsEndDt = Nothing
            Else
                VendorFeedbackViolation.PtsEndDt = row.PtsEndDt
            End If
            If (row.IsDetailsNull = True) Then
                VendorFeedbackViolation.Details = Nothing
            Else
                VendorFeedbackViolation.Details = row.Details
            End If
            VendorFeedbackViolation.InsertStfpID = row.InsertStfpID
            VendorFeedbackViolation.InsertDt = row.InsertDt

            VendorFeedbackViolationList.Add(VendorFeedbackViolation)
        Next
    End Sub
    ''' <summary>
    ''' PtsEndDt with no value and Details that are empty or Nothing are written as DBNull.
    ''' </summary>
    Private Sub UpdatetableVendorFeedbackViolationRow(ByVal row As VendorDataset.VendorFeedbackViolationRow, ByVal obj As VendorFeedbackViolation)
        row.ID = obj.ID
        row.VFeed_ID = obj.VFeed_ID
        row.ViolationDt = obj.ViolationDt
        row.VVio_ID = obj.VVio_ID
        row.SanctionPts = obj.SanctionPts
        If (obj.PtsEndDt.HasValue) Then
            row.PtsEndDt = obj.PtsEndDt.Value
        Else
            row.SetPtsEndDtNull()
        End If
        If (CBool(Not String.IsNullOrEmpty(obj.Details))) Then
            row.Details = obj.Details
        Else
            row.SetDetailsNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' Only InsertDt is stamped; this row type has no modify columns.
        If (obj.isNew) Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub
    ''' <summary>
    ''' Deletes by primary key lookup and skips objects whose row is not in the table.
    ''' </summary>
    Private Sub DeletetableVendorFeedbackViolationRow(ByVal VendorFeedbackViolationList As ServiceList(Of VendorFeedbackViolation), ByVal tableVendorFeedbackViolation As VendorDataset.VendorFeedbackViolationDataTable)
        For Each VendorFeedbackViolation As VendorFeedbackViolation In VendorFeedbackViolationList
            Dim row As VendorDataset.VendorFeedbackViolationRow = tableVendorFeedbackViolation.FindByID(VendorFeedbackViolation.ID)
            If (Not row Is Nothing) Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Used by the feedback delete cascade with the rows returned by
    ''' GetVendorFeedbackViolationRows.
    ''' </summary>
    Private Sub DeletetableVendorFeedbackViolationRow(ByVal rows As VendorDataset.VendorFeedbackViolationRow())
        For Each row As VendorDataset.VendorFeedbackViolationRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Same flag-driven add or update as the other list loaders, followed by deletion of the rows
    ''' in the violation deleted list.
    ''' </summary>
    Private Sub LoadVendorFeedbackViolationList(ByVal VendorFeedbackViolationList As ServiceList(Of VendorFeedbackViolation), ByVal VendorFeedbackViolationDeletedList As ServiceList(Of VendorFeedbackViolation), ByVal tableVendorFeedbackViolation As VendorDataset.VendorFeedbackViolationDataTable)
        For Each VendorFeedbackViolation As VendorFeedbackViolation In VendorFeedbackViolationList
            Select Case True
                Case VendorFeedbackViolation.isNew
                    Dim row As VendorDataset.VendorFeedbackViolationRow = tableVendorFeedbackViolation.FindByID(VendorFeedbackViolation.ID)
                    If (row Is Nothing) Then
                        row = tableVendorFeedbackViolation.NewRow
                        Me.UpdatetableVendorFeedbackViolationRow(row, VendorFeedbackViolation)
                        tableVendorFeedbackViolation.AddVendorFeedbackViolationRow(row)
                    Else
                        Me.UpdatetableVendorFeedbackViolationRow(row, VendorFeedbackViolation)
                    End If

                Case VendorFeedbackViolation.isChanged
                    Dim row As VendorDataset.VendorFeedbackViolationRow = tableVendorFeedbackViolation.FindByID(VendorFeedbackViolation.ID)
                    If (Not row Is Nothing) Then
                        Me.UpdatetableVendorFeedbackViolationRow(row, VendorFeedbackViolation)

                    End If
            End Select
            tableVendorFeedbackViolation.FindByID(VendorFeedbackViolation.ID)
        Next
        Me.DeletetableVendorFeedbackViolationRow(VendorFeedbackViolationDeletedList, tableVendorFeedbackViolation)
    End Sub
    ''' <summary>
    ''' Only VInv_ID is checked for null, and it becomes Guid.Empty. EndDt and the other columns are
    ''' read directly, so they must hold values.
    ''' </summary>
    Private Sub LoadVendorRisk(ByVal rows As VendorDataset.VendorRiskRow(), ByVal VendorRiskList As ServiceList(Of VendorRisk))
        For Each row As VendorDataset.VendorRiskRow In rows
            Dim VendorRisk As New VendorRisk
            VendorRisk.ID = row.ID
            VendorRisk.Vend_ID = row.Vend_ID
            VendorRisk.EffectiveDt = row.EffectiveDt
            VendorRisk.EndDt = row.EndDt
            VendorRisk.VRT_ID = row.VRT_ID
            If (row.IsVInv_IDNull = True) Then
                VendorRisk.VInv_ID = System.Guid.Empty
            Else
                VendorRisk.VInv_ID = row.VInv_ID
            End If
            VendorRisk.InsertStfpID = row.InsertStfpID
            VendorRisk.InsertDt = row.InsertDt
            VendorRisk.ModifyStfpID = row.ModifyStfpID
            VendorRisk.ModifyDt = row.ModifyDt

            VendorRiskList.Add(VendorRisk)
        Next
    End Sub
    ''' <summary>
    ''' Writes risk fields, mapping VInv_ID with no value or Guid.Empty to DBNull and stamping
    ''' insert and modify times the same way as UpdatetableVendorFeedbackRow.
    ''' </summary>
    Private Sub UpdatetableVendorRiskRow(ByVal row As VendorDataset.VendorRiskRow, ByVal obj As VendorRisk)
        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.EffectiveDt = obj.EffectiveDt
        row.EndDt = obj.EndDt
        row.VRT_ID = obj.VRT_ID
        If (obj.VInv_ID.HasValue AndAlso Not obj.VInv_ID.Equals(System.Guid.Empty)) Then
            row.VInv_ID = obj.VInv_ID.Value
        Else
            row.SetVInv_IDNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        If (obj.isNew) Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' New or changed objects get the current UTC time as ModifyDt; any other object keeps its
        ' loaded value.
        If (obj.isChanged = True Or obj.isNew = True) Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub
    ''' <summary>
    ''' Deletes by primary key lookup and skips objects whose row is not in the table.
    ''' </summary>
    Private Sub DeletetableVendorRiskRow(ByVal VendorRiskList As ServiceList(Of VendorRisk), ByVal tableVendorRisk As VendorDataset.VendorRiskDataTable)
        For Each VendorRisk As VendorRisk In VendorRiskList
            Dim row As VendorDataset.VendorRiskRow = tableVendorRisk.FindByID(VendorRisk.ID)
            If (Not row Is Nothing) Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Deletes each given row directly, with no lookup.
    ''' </summary>
    Private Sub DeletetableVendorRiskRow(ByVal rows As VendorDataset.VendorRiskRow())
        For Each row As VendorDataset.VendorRiskRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Same add-or-update by ID as the wholesaler loader: a new object with an existing row updates
    ''' it, and a changed object with no row is skipped.
    ''' </summary>
    Private Sub LoadVendorRiskList(ByVal VendorRiskList As ServiceList(Of VendorRisk), ByVal VendorRiskDeletedList As ServiceList(Of VendorRisk), ByVal tableVendorRisk As VendorDataset.VendorRiskDataTable)
        For Each VendorRisk As VendorRisk In VendorRiskList
            Select Case True
                Case VendorRisk.isNew
                    Dim row As VendorDataset.VendorRiskRow = tableVendorRisk.FindByID(VendorRisk.ID)
                    If (row Is Nothing) Then
                        row = tableVendorRisk.NewRow
                        Me.UpdatetableVendorRiskRow(row, VendorRisk)
                        tableVendorRisk.AddVendorRiskRow(row)
                    Else
                        Me.UpdatetableVendorRiskRow(row, VendorRisk)
                    End If

                Case VendorRisk.isChanged
                    Dim row As VendorDataset.VendorRiskRow = tableVendorRisk.FindByID(VendorRisk.ID)
                    If (Not row Is Nothing) Then
                        Me.UpdatetableVendorRiskRow(row, VendorRisk)

                    End If
            End Select
            tableVendorRisk.FindByID(VendorRisk.ID)
        Next
        ' Rows of the deleted list are removed after all adds and updates, so an ID present in
        ' both lists ends up deleted.
        Me.DeletetableVendorRiskRow(VendorRiskDeletedList, tableVendorRisk)
    End Sub
End Class
