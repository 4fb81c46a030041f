' Moves vendor investigation data between typed DataSet rows and ServiceList domain collections,
' for food, action, checklist, violation, appeal and contact records. The record kinds repeat one
' pattern. A Load method turns an array of rows into new domain objects. An Updatetable...Row
' method copies one object onto a row. A Load...List method pushes a whole collection into its
' table by adding new objects and updating changed ones, then deleting the rows named by a
' separate deleted list. Nullable columns are bridged by pairing the typed row's Is...Null test
' with its Set...Null call, and new objects get their insert time, plus a modify time for appeals,
' stamped in UTC.
Imports TALMEBEX.Services.VendorManagement.Datasets.VendorDataset
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.Data.SqlClient


Partial Public Class VendorConvertor

#Region " class for VendorInvestFood "

    ''' <summary>
    ''' Each object is matched to its row by primary key through FindByID, and objects with no row
    ''' in the table are skipped. DataRow.Delete drops a row added since the last AcceptChanges at
    ''' once, but only marks a loaded row as Deleted, so a later adapter update can remove it from
    ''' the database.
    ''' </summary>
    Private Sub DeletetableVendorInvestFoodRow(ByVal VendorInvestFoodList As ServiceList(Of VendorInvestFood), ByVal tableVendorInvestFood As VendorInvestFoodDataTable)
        Dim d As VendorInvestFood
        For Each d In VendorInvestFoodList
            Dim row As VendorInvestFoodRow = tableVendorInvestFood.FindByID(d.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each row in the array directly, with no key lookup. Looping over the caller's array
    ''' rather than the table's Rows collection means rows that vanish from the table on Delete do
    ''' not disturb the loop.
    ''' </summary>
    Private Sub DeletetableVendorInvestFoodRow(ByVal rows As VendorInvestFoodRow())
        Dim row As VendorInvestFoodRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Process a collection of VendorInvestFood Domain Objects
    ''' </summary>
    ''' <param name="VendorInvestFoodList">Reference to VendorInvestFood domain object collection</param>
    ''' <param name="tableVendorInvestFood">TypedTable of VendorInvestFood</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvestFoodList(ByVal VendorInvestFoodList As ServiceList(Of VendorInvestFood), ByVal VendorInvestFoodDeletedList As ServiceList(Of VendorInvestFood), ByVal tableVendorInvestFood As VendorInvestFoodDataTable)
        Dim d As VendorInvestFood
        For Each d In VendorInvestFoodList
            ' Select Case True runs only the first case that is true. An object flagged both new
            ' and changed takes the new branch, and an object with neither flag is left untouched.
            Select Case True
                Case d.isNew
                    ' A new object whose ID already has a row is written onto that row. Adding a
                    ' second row under the same key would collide with the existing one.
                    Dim row As VendorInvestFoodRow = tableVendorInvestFood.FindByID(d.ID)
                    If row Is Nothing Then
                        ' The detached row is filled before it is added, so the table checks its
                        ' constraints against the finished values rather than an empty row.
                        row = tableVendorInvestFood.NewRow
                        UpdatetableVendorInvestFoodRow(row, d)
                        tableVendorInvestFood.AddVendorInvestFoodRow(row)
                    Else
                        UpdatetableVendorInvestFoodRow(row, d)
                    End If
                Case d.isChanged
                    ' A changed object with no matching row is skipped silently; no row is created
                    ' for it.
                    Dim row As VendorInvestFoodRow = tableVendorInvestFood.FindByID(d.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorInvestFoodRow(row, d)
                    End If
                Case Else
            End Select
            Dim dr As VendorInvestFoodRow = tableVendorInvestFood.FindByID(d.ID)
        Next

        ' Deletes run after the add and update pass. A row added in this pass for an ID that also
        ' appears in the deleted list is therefore removed again.
        DeletetableVendorInvestFoodRow(VendorInvestFoodDeletedList, tableVendorInvestFood)

    End Sub

#End Region

#Region " Load collection objects from table rows (datarowarray) "


    ''' <summary>
    ''' Get a collection of VendorInvestAction business objects
    ''' </summary>
    ''' <param name="rows">The source datarows</param>
    ''' <param name="VendorInvestActionList">Reference to the VendorInvestAction business object collection</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvestAction(ByVal rows As VendorInvestActionRow(), ByVal VendorInvestActionList As ServiceList(Of VendorInvestAction))
        Dim d As VendorInvestActionRow
        For Each d In rows
            ' The caller's list is appended to, not cleared first. Loading the same rows twice
            ' gives two objects per row.
            Dim DomainObject As New VendorInvestAction
            ' ID, VIAct_ID, StartDt, ExpectedEndDt, ActionCd, TicklerIn and the insert fields are
            ' read without a null test, so the row must hold a value in those columns.
            DomainObject.ID = d.ID
            DomainObject.VIAct_ID = d.VIAct_ID
            DomainObject.StartDt = d.StartDt
            DomainObject.ExpectedEndDt = d.ExpectedEndDt
            ' The typed row's property for a column cannot be read while that column holds DBNull,
            ' so each nullable column is tested with Is...Null first. On a null, Nothing is
            ' assigned, which leaves the object's nullable field without a value.
            If d.IsActualEndDtNull Then
                DomainObject.ActualEndDt = Nothing
            Else
                DomainObject.ActualEndDt = d.ActualEndDt
            End If
            DomainObject.ActionCd = d.ActionCd
            If d.IsRefFSDtNull Then
                DomainObject.RefFSDt = Nothing
            Else
                DomainObject.RefFSDt = d.RefFSDt
            End If
            DomainObject.TicklerIn = d.TicklerIn
            DomainObject.InsertStfpID = d.InsertStfpID
            DomainObject.InsertDt = d.InsertDt
            If d.IsSASanctionsInNull Then
                DomainObject.SASanctionsIn = Nothing
            Else
                DomainObject.SASanctionsIn = d.SASanctionsIn
            End If
            VendorInvestActionList.Add(DomainObject)
        Next
    End Sub

#End Region

#Region " class for VendorInvestAction "

    ''' <summary>
    ''' Apply the Domain object values to the datarow
    ''' </summary>
    ''' <param name="row">The target datarow</param>
    ''' <param name="obj">The source domain object</param>
    ''' <remarks></remarks>
    Private Sub UpdatetableVendorInvestActionRow(ByVal row As VendorInvestActionRow, ByVal obj As VendorInvestAction)
        ' Every mapped column is overwritten, including ID. When the row was found by this same
        ' ID, the key stays unchanged.
        row.ID = obj.ID
        row.VIAct_ID = obj.VIAct_ID
        row.StartDt = obj.StartDt
        row.ExpectedEndDt = obj.ExpectedEndDt
        ' The nullable fields mirror LoadVendorInvestAction: a present value is written as is, and
        ' a missing one becomes DBNull through Set...Null, so a null column survives a load and
        ' save unchanged.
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
        row.TicklerIn = obj.TicklerIn
        row.InsertStfpID = obj.InsertStfpID
        ' A new object is stamped with the current UTC time, and any InsertDt it carries is
        ' ignored. An existing object keeps the insert time it was loaded with.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        If obj.SASanctionsIn.HasValue Then
            row.SASanctionsIn = obj.SASanctionsIn.Value
        Else
            row.SetSASanctionsInNull()
        End If

    End Sub

    ''' <summary>
    ''' Uses the same key lookup as the food delete: only objects whose ID has a row in the action
    ''' table cause a delete.
    ''' </summary>
    Private Sub DeletetableVendorInvestActionRow(ByVal VendorInvestActionList As ServiceList(Of VendorInvestAction), ByVal tableVendorInvestAction As VendorInvestActionDataTable)
        Dim d As VendorInvestAction
        For Each d In VendorInvestActionList
            Dim row As VendorInvestActionRow = tableVendorInvestAction.FindByID(d.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given action row directly, with no lookup by ID.
    ''' </summary>
    Private Sub DeletetableVendorInvestActionRow(ByVal rows As VendorInvestActionRow())
        Dim row As VendorInvestActionRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Process a collection of VendorInvestAction Domain Objects
    ''' </summary>
    ''' <param name="VendorInvestActionList">Reference to VendorInvestAction domain object collection</param>
    ''' <param name="tableVendorInvestAction">TypedTable of VendorInvestAction</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvestActionList(ByVal VendorInvestActionList As ServiceList(Of VendorInvestAction), ByVal VendorInvestActionDeletedList As ServiceList(Of VendorInvestAction), ByVal tableVendorInvestAction As VendorInvestActionDataTable)
        Dim d As VendorInvestAction
        For Each d In VendorInvestActionList
            ' A new object adds a row, or updates one already present under its ID. A changed
            ' object updates only a row that exists. Objects that are neither new nor changed are
            ' not written.
            Select Case True
                Case d.isNew
                    Dim row As VendorInvestActionRow = tableVendorInvestAction.FindByID(d.ID)
                    If row Is Nothing Then
                        row = tableVendorInvestAction.NewRow
                        UpdatetableVendorInvestActionRow(row, d)
                        tableVendorInvestAction.AddVendorInvestActionRow(row)
                    Else
                        UpdatetableVendorInvestActionRow(row, d)
                    End If
                Case d.isChanged
                    Dim row As VendorInvestActionRow = tableVendorInvestAction.FindByID(d.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorInvestActionRow(row, d)
                    End If
                Case Else
            End Select
            Dim dr As VendorInvestActionRow = tableVendorInvestAction.FindByID(d.ID)
        Next

        ' The deleted list is applied last, after every add and update in the loop above.
        DeletetableVendorInvestActionRow(VendorInvestActionDeletedList, tableVendorInvestAction)

    End Sub

#End Region

#Region " Load collection objects from table rows (datarowarray) "


    ''' <summary>
    ''' Get a collection of ComplianceBuyChecklist business objects
    ''' </summary>
    ''' <param name="rows">The source datarows</param>
    ''' <param name="ComplianceBuyChecklistList">Reference to the ComplianceBuyChecklist business object collection</param>
    ''' <remarks></remarks>
    Private Sub LoadComplianceBuyChecklist(ByVal rows As ComplianceBuyChecklistRow(), ByVal ComplianceBuyChecklistList As ServiceList(Of ComplianceBuyChecklist))
        Dim d As ComplianceBuyChecklistRow
        For Each d In rows
            ' Builds one checklist object per row and appends it to the caller's list without
            ' clearing the list.
            Dim DomainObject As New ComplianceBuyChecklist
            DomainObject.ID = d.ID
            DomainObject.VIAct_ID = d.VIAct_ID
            DomainObject.ChecklistCd = d.ChecklistCd
            ' ChecklistIn is the only column here tested for null. A null leaves the object's
            ' nullable ChecklistIn without a value, and the other columns must hold values.
            If d.IsChecklistInNull Then
                DomainObject.ChecklistIn = Nothing
            Else
                DomainObject.ChecklistIn = d.ChecklistIn
            End If
            DomainObject.InsertStfpID = d.InsertStfpID
            DomainObject.InsertDt = d.InsertDt
            ComplianceBuyChecklistList.Add(DomainObject)
        Next
    End Sub

#End Region

#Region " class for ComplianceBuyChecklist "

    ''' <summary>
    ''' Apply the Domain object values to the datarow
    ''' </summary>
    ''' <param name="row">The target datarow</param>
    ''' <param name="obj">The source domain object</param>
    ''' <remarks></remarks>
    Private Sub UpdatetableComplianceBuyChecklistRow(ByVal row As ComplianceBuyChecklistRow, ByVal obj As ComplianceBuyChecklist)
        row.ID = obj.ID
        row.VIAct_ID = obj.VIAct_ID
        row.ChecklistCd = obj.ChecklistCd
        ' This mirrors the ChecklistIn null test in LoadComplianceBuyChecklist: a missing value is
        ' written back as DBNull.
        If obj.ChecklistIn.HasValue Then
            row.ChecklistIn = obj.ChecklistIn.Value
        Else
            row.SetChecklistInNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' For a new object, InsertDt is set to UTC now and the method returns early. Any statement
        ' added after the final InsertDt assignment would run only for existing objects.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
            Exit Sub
        End If
        row.InsertDt = obj.InsertDt

    End Sub

    ''' <summary>
    ''' Deletes the checklist rows whose IDs appear in the list. IDs with no row in the table are
    ''' ignored.
    ''' </summary>
    Private Sub DeletetableComplianceBuyChecklistRow(ByVal ComplianceBuyChecklistList As ServiceList(Of ComplianceBuyChecklist), ByVal tableComplianceBuyChecklist As ComplianceBuyChecklistDataTable)
        Dim d As ComplianceBuyChecklist
        For Each d In ComplianceBuyChecklistList
            Dim row As ComplianceBuyChecklistRow = tableComplianceBuyChecklist.FindByID(d.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each checklist row in the array without looking it up.
    ''' </summary>
    Private Sub DeletetableComplianceBuyChecklistRow(ByVal rows As ComplianceBuyChecklistRow())
        Dim row As ComplianceBuyChecklistRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Process a collection of ComplianceBuyChecklist Domain Objects
    ''' </summary>
    ''' <param name="ComplianceBuyChecklistList">Reference to ComplianceBuyChecklist domain object collection</param>
    ''' <param name="tableComplianceBuyChecklist">TypedTable of ComplianceBuyChecklist</param>
    ''' <remarks></remarks>
    Private Sub LoadComplianceBuyChecklistList(ByVal ComplianceBuyChecklistList As ServiceList(Of ComplianceBuyChecklist), ByVal ComplianceBuyChecklistDeletedList As ServiceList(Of ComplianceBuyChecklist), ByVal tableComplianceBuyChecklist As ComplianceBuyChecklistDataTable)
        Dim d As ComplianceBuyChecklist
        For Each d In ComplianceBuyChecklistList
            ' The first true case wins, so new takes precedence over changed. A changed object
            ' whose row is missing is skipped.
            Select Case True
                Case d.isNew
                    Dim row As ComplianceBuyChecklistRow = tableComplianceBuyChecklist.FindByID(d.ID)
                    If row Is Nothing Then
                        row = tableComplianceBuyChecklist.NewRow
                        UpdatetableComplianceBuyChecklistRow(row, d)
                        tableComplianceBuyChecklist.AddComplianceBuyChecklistRow(row)
                    Else
                        UpdatetableComplianceBuyChecklistRow(row, d)
                    End If
                Case d.isChanged
                    Dim row As ComplianceBuyChecklistRow = tableComplianceBuyChecklist.FindByID(d.ID)
                    If row IsNot Nothing Then
                        UpdatetableComplianceBuyChecklistRow(row, d)
                    End If
                Case Else
            End Select
            Dim dr As ComplianceBuyChecklistRow = tableComplianceBuyChecklist.FindByID(d.ID)
        Next

        ' Checklist rows for objects in the deleted list are removed only after all adds and
        ' updates.
        DeletetableComplianceBuyChecklistRow(ComplianceBuyChecklistDeletedList, tableComplianceBuyChecklist)

    End Sub

#End Region

#Region " Load collection objects from table rows (datarowarray) "


    ''' <summary>
    ''' Get a collection of VendorInvActViolation business objects
    ''' </summary>
    ''' <param name="rows">The source datarows</param>
    ''' <param name="VendorInvActViolationList">Reference to the VendorInvActViolation business object collection</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvActViolation(ByVal rows As VendorInvActViolationRow(), ByVal VendorInvActViolationList As ServiceList(Of VendorInvActViolation))
        Dim d As VendorInvActViolationRow
        For Each d In rows
            ' Builds one violation object per row and appends it to the caller's list.
            Dim DomainObject As New VendorInvActViolation
            DomainObject.ID = d.ID
            DomainObject.VIAct_ID = d.VIAct_ID
            DomainObject.ViolationDt = d.ViolationDt
            DomainObject.VVio_ID = d.VVio_ID
            ' ViolationDt, VVio_ID and SanctionPts are read without a null test, so the row must
            ' hold values there.
            DomainObject.SanctionPts = d.SanctionPts
            If d.IsPtsEndDtNull Then
                DomainObject.PtsEndDt = Nothing
            Else
                DomainObject.PtsEndDt = d.PtsEndDt
            End If
            ' A null Details column becomes Nothing on the object, not an empty string.
            If d.IsDetailsNull Then
                DomainObject.Details = Nothing
            Else
                DomainObject.Details = d.Details
            End If
            DomainObject.InsertStfpID = d.InsertStfpID
            DomainObject.InsertDt = d.InsertDt
            ' Each of the three ...In flags is nullable on its own. A null column leaves the
            ' object's nullable field without a value.
            If d.IsPatternEstablishedInNull Then
                DomainObject.PatternEstablishedIn = Nothing
            Else
                DomainObject.PatternEstablishedIn = d.PatternEstablishedIn
            End If
            If d.IsNotificationSentInNull Then
                DomainObject.NotificationSentIn = Nothing
            Else
                DomainObject.NotificationSentIn = d.NotificationSentIn
            End If
            If d.IsDocumentedNonNotificationInNull Then
                DomainObject.DocumentedNonNotificationIn = Nothing
            Else
                DomainObject.DocumentedNonNotificationIn = d.DocumentedNonNotificationIn
            End If
            VendorInvActViolationList.Add(DomainObject)
        Next
    End Sub

#End Region

#Region " class for VendorInvActViolation "

    ''' <summary>
    ''' Apply the Domain object values to the datarow
    ''' </summary>
    ''' <param name="row">The target datarow</param>
    ''' <param name="obj">The source domain object</param>
    ''' <remarks></remarks>
    Private Sub UpdatetableVendorInvActViolationRow(ByVal row As VendorInvActViolationRow, ByVal obj As VendorInvActViolation)
        row.ID = obj.ID
        row.VIAct_ID = obj.VIAct_ID
        row.ViolationDt = obj.ViolationDt
        row.VVio_ID = obj.VVio_ID
        row.SanctionPts = obj.SanctionPts
        ' A PtsEndDt without a value is stored as DBNull, matching the null test on load.
        If obj.PtsEndDt.HasValue Then
            row.PtsEndDt = obj.PtsEndDt.Value
        Else
            row.SetPtsEndDtNull()
        End If
        ' Both Nothing and an empty string are written as DBNull. For example, Details set to ""
        ' is saved as null and comes back as Nothing from LoadVendorInvActViolation.
        If String.IsNullOrEmpty(obj.Details) = False Then
            row.Details = obj.Details
        Else
            row.SetDetailsNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New violations get the current UTC insert time, while existing ones keep the time they
        ' were loaded with.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' Each flag is written or set to DBNull on its own, so any mix of present and missing
        ' flags is kept.
        If obj.PatternEstablishedIn.HasValue Then
            row.PatternEstablishedIn = obj.PatternEstablishedIn.Value
        Else
            row.SetPatternEstablishedInNull()
        End If
        If obj.NotificationSentIn.HasValue Then
            row.NotificationSentIn = obj.NotificationSentIn.Value
        Else
            row.SetNotificationSentInNull()
        End If
        If obj.DocumentedNonNotificationIn.HasValue Then
            row.DocumentedNonNotificationIn = obj.DocumentedNonNotificationIn.Value
        Else
            row.SetDocumentedNonNotificationInNull()
        End If

    End Sub

    ''' <summary>
    ''' Removes the violation rows found by the IDs in the list, and skips IDs that have no row.
    ''' </summary>
    Private Sub DeletetableVendorInvActViolationRow(ByVal VendorInvActViolationList As ServiceList(Of VendorInvActViolation), ByVal tableVendorInvActViolation As VendorInvActViolationDataTable)
        Dim d As VendorInvActViolation
        For Each d In VendorInvActViolationList
            Dim row As VendorInvActViolationRow = tableVendorInvActViolation.FindByID(d.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given violation row directly.
    ''' </summary>
    Private Sub DeletetableVendorInvActViolationRow(ByVal rows As VendorInvActViolationRow())
        Dim row As VendorInvActViolationRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Process a collection of VendorInvActViolation Domain Objects
    ''' </summary>
    ''' <param name="VendorInvActViolationList">Reference to VendorInvActViolation domain object collection</param>
    ''' <param name="tableVendorInvActViolation">TypedTable of VendorInvActViolation</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvActViolationList(ByVal VendorInvActViolationList As ServiceList(Of VendorInvActViolation), ByVal VendorInvActViolationDeletedList As ServiceList(Of VendorInvActViolation), ByVal tableVendorInvActViolation As VendorInvActViolationDataTable)
        Dim d As VendorInvActViolation
        For Each d In VendorInvActViolationList
            ' New objects add a row, or update the row already present under their ID. Changed
            ' objects update only an existing row. Other objects are skipped.
            Select Case True
                Case d.isNew
                    Dim row As VendorInvActViolationRow = tableVendorInvActViolation.FindByID(d.ID)
                    If row Is Nothing Then
                        row = tableVendorInvActViolation.NewRow
                        UpdatetableVendorInvActViolationRow(row, d)
                        tableVendorInvActViolation.AddVendorInvActViolationRow(row)
                    Else
                        UpdatetableVendorInvActViolationRow(row, d)
                    End If
                Case d.isChanged
                    Dim row As VendorInvActViolationRow = tableVendorInvActViolation.FindByID(d.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorInvActViolationRow(row, d)
                    End If
                Case Else
            End Select
            Dim dr As VendorInvActViolationRow = tableVendorInvActViolation.FindByID(d.ID)
        Next

        ' The deleted violations are processed after the loop, so they override any add or update
        ' made above for the same ID.
        DeletetableVendorInvActViolationRow(VendorInvActViolationDeletedList, tableVendorInvActViolation)

    End Sub

#End Region

#Region " Load collection objects from table rows (datarowarray) "


    ''' <summary>
    ''' Get a collection of VendorInvestAppeal business objects
    ''' </summary>
    ''' <param name="rows">The source datarows</param>
    ''' <param name="VendorInvestAppealList">Reference to the VendorInvestAppeal business object collection</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvestAppeal(ByVal rows As VendorInvestAppealRow(), ByVal VendorInvestAppealList As ServiceList(Of VendorInvestAppeal))
        Dim d As VendorInvestAppealRow
        For Each d In rows
            ' Builds one appeal object per row and appends it to the caller's list.
            Dim DomainObject As New VendorInvestAppeal
            DomainObject.ID = d.ID
            ' A null VInv_ID or VStat_ID becomes Guid.Empty instead of no value.
            ' UpdatetableVendorInvestAppealRow treats Guid.Empty as missing, so both round-trip
            ' back to DBNull.
            If d.IsVInv_IDNull Then
                DomainObject.VInv_ID = Guid.Empty
            Else
                DomainObject.VInv_ID = d.VInv_ID
            End If
            If d.IsVStat_IDNull Then
                DomainObject.VStat_ID = Guid.Empty
            Else
                DomainObject.VStat_ID = d.VStat_ID
            End If
            DomainObject.AppealDt = d.AppealDt
            DomainObject.TypeCd = d.TypeCd
            ' A null OutcomeCd becomes String.Empty while a null Comment becomes Nothing. On save,
            ' both empty and Nothing are written as DBNull, so either form returns to null.
            If d.IsOutcomeCdNull Then
                DomainObject.OutcomeCd = String.Empty
            Else
                DomainObject.OutcomeCd = d.OutcomeCd
            End If
            If d.IsCommentNull Then
                DomainObject.Comment = Nothing
            Else
                DomainObject.Comment = d.Comment
            End If
            ' The insert and modify fields are read without null tests, so the row must hold
            ' values in all four columns.
            DomainObject.InsertStfpID = d.InsertStfpID
            DomainObject.InsertDt = d.InsertDt
            DomainObject.ModifyStfpID = d.ModifyStfpID
            DomainObject.ModifyDt = d.ModifyDt
            VendorInvestAppealList.Add(DomainObject)
        Next
    End Sub

#End Region

#Region " class for VendorInvestAppeal "

    ''' <summary>
    ''' Apply the Domain object values to the datarow
    ''' </summary>
    ''' <param name="row">The target datarow</param>
    ''' <param name="obj">The source domain object</param>
    ''' <remarks></remarks>
    Private Sub UpdatetableVendorInvestAppealRow(ByVal row As VendorInvestAppealRow, ByVal obj As VendorInvestAppeal)
        row.ID = obj.ID
        ' AndAlso stops the Equals test from running when there is no value. For example, a
        ' VInv_ID holding Guid.Empty passes the first test but fails the second, so SetVInv_IDNull
        ' runs and the column becomes DBNull.
        If obj.VInv_ID.HasValue AndAlso obj.VInv_ID.Equals(Guid.Empty) = False Then
            row.VInv_ID = obj.VInv_ID.Value
        Else
            row.SetVInv_IDNull()
        End If
        ' VStat_ID uses the same rule: only a non-empty Guid is stored, and anything else becomes
        ' DBNull.
        If obj.VStat_ID.HasValue AndAlso obj.VStat_ID.Equals(Guid.Empty) = False Then
            row.VStat_ID = obj.VStat_ID.Value
        Else
            row.SetVStat_IDNull()
        End If
        row.AppealDt = obj.AppealDt
        row.TypeCd = obj.TypeCd
        ' The empty string that LoadVendorInvestAppeal puts in OutcomeCd for a null column is
        ' turned back into DBNull here.
        If String.IsNullOrEmpty(obj.OutcomeCd) = False Then
            row.OutcomeCd = obj.OutcomeCd
        Else
            row.SetOutcomeCdNull()
        End If
        If String.IsNullOrEmpty(obj.Comment) = False Then
            row.Comment = obj.Comment
        Else
            row.SetCommentNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New appeals get the current UTC insert time; existing ones keep the stored value.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is replaced with UTC now for new or changed objects. LoadVendorInvestAppealList
        ' calls this method only from its new and changed branches, so on that path ModifyDt is
        ' always refreshed. The Else branch matters only for an object that is neither new nor
        ' changed.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If

    End Sub

    ''' <summary>
    ''' Deletes the appeal rows matching the IDs in the list. An ID with no row in the table is
    ''' skipped.
    ''' </summary>
    Private Sub DeletetableVendorInvestAppealRow(ByVal VendorInvestAppealList As ServiceList(Of VendorInvestAppeal), ByVal tableVendorInvestAppeal As VendorInvestAppealDataTable)
        Dim d As VendorInvestAppeal
        For Each d In VendorInvestAppealList
            Dim row As VendorInvestAppealRow = tableVendorInvestAppeal.FindByID(d.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given appeal row directly, with no lookup by ID.
    ''' </summary>
    Private Sub DeletetableVendorInvestAppealRow(ByVal rows As VendorInvestAppealRow())
        Dim row As VendorInvestAppealRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Process a collection of VendorInvestAppeal Domain Objects
    ''' </summary>
    ''' <param name="VendorInvestAppealList">Reference to VendorInvestAppeal domain object collection</param>
    ''' <param name="tableVendorInvestAppeal">TypedTable of VendorInvestAppeal</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorInvestAppealList(ByVal VendorInvestAppealList As ServiceList(Of VendorInvestAppeal), ByVal VendorInvestAppealDeletedList As ServiceList(Of VendorInvestAppeal), ByVal tableVendorInvestAppeal As VendorInvestAppealDataTable)
        Dim d As VendorInvestAppeal
        For Each d In VendorInvestAppealList
            ' An object that is both new and changed takes the new branch. A changed object whose
            ' row is missing is not added.
            Select Case True
                Case d.isNew
                    Dim row As VendorInvestAppealRow = tableVendorInvestAppeal.FindByID(d.ID)
                    If row Is Nothing Then
                        row = tableVendorInvestAppeal.NewRow
                        UpdatetableVendorInvestAppealRow(row, d)
                        tableVendorInvestAppeal.AddVendorInvestAppealRow(row)
                    Else
                        UpdatetableVendorInvestAppealRow(row, d)
                    End If
                Case d.isChanged
                    Dim row As VendorInvestAppealRow = tableVendorInvestAppeal.FindByID(d.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorInvestAppealRow(row, d)
                    End If
                Case Else
            End Select
            Dim dr As VendorInvestAppealRow = tableVendorInvestAppeal.FindByID(d.ID)
        Next

        ' Deleted appeals are removed after all adds and updates in this call.
        DeletetableVendorInvestAppealRow(VendorInvestAppealDeletedList, tableVendorInvestAppeal)

    End Sub

#End Region

#Region " Load collection objects from table rows (datarowarray) "


    ''' <summary>
    ''' Get a collection of VendorContact business objects
    ''' </summary>
    ''' <param name="rows">The source datarows</param>
    ''' <param name="VendorContactList">Reference to the VendorContact business object collection</param>
    ''' <remarks></remarks>
    Private Sub LoadVendorContact(ByVal rows As VendorContactRow(), ByVal VendorContactList As ServiceList(Of VendorContact))
        Dim d As VendorContactRow
        For Each d In rows
            ' Builds one contact object per row and appends it to the caller's list. There is no
            ' matching update or list method for contacts here.
            Dim DomainObject As New VendorContact
            DomainObject.ID = d.ID
            DomainObject.Vend_ID = d.Vend_ID
            ' Name, title, number and email columns that are null become Nothing. The code columns
            ' below become String.Empty instead, so callers see an empty string, never Nothing,
            ' for null ContactTypeCd, BusPhoneAreaCd, BusFaxAreaCd and AddressTypeCd.
            If d.IsFirstNameNull Then
                DomainObject.FirstName = Nothing
            Else
                DomainObject.FirstName = d.FirstName
            End If
            If d.IsLastNameNull Then
                DomainObject.LastName = Nothing
            Else
                DomainObject.LastName = d.LastName
            End If
            If d.IsContactTypeCdNull Then
                DomainObject.ContactTypeCd = String.Empty
            Else
                DomainObject.ContactTypeCd = d.ContactTypeCd
            End If
            If d.IsContactTitleNull Then
                DomainObject.ContactTitle = Nothing
            Else
                DomainObject.ContactTitle = d.ContactTitle
            End If
            If d.IsBusPhoneNrNull Then
                DomainObject.BusPhoneNr = Nothing
            Else
                DomainObject.BusPhoneNr = d.BusPhoneNr
            End If
            If d.IsBusPhoneAreaCdNull Then
                DomainObject.BusPhoneAreaCd = String.Empty
            Else
                DomainObject.BusPhoneAreaCd = d.BusPhoneAreaCd
            End If
            If d.IsBusFaxNrNull Then
                DomainObject.BusFaxNr = Nothing
            Else
                DomainObject.BusFaxNr = d.BusFaxNr
            End If
            If d.IsBusFaxAreaCdNull Then
                DomainObject.BusFaxAreaCd = String.Empty
            Else
                DomainObject.BusFaxAreaCd = d.BusFaxAreaCd
            End If
            If d.IsEmailAddressNull Then
                DomainObject.EmailAddress = Nothing
            Else
                DomainObject.EmailAddress = d.EmailAddress
            End If
            If d.IsAddressTypeCdNull Then
                DomainObject.AddressTypeCd = String.Empty
            Else
                DomainObject.AddressTypeCd = d.AddressTypeCd
            End If
            ' The insert and modify fields are copied without null tests, so every contact row
            ' must hold values in these columns.
            DomainObject.InsertStfpID = d.InsertStfpID
            DomainObject.InsertDt = d.InsertDt
            DomainObject.ModifyStfpID = d.ModifyStfpID
            DomainObject.ModifyDt = d.ModifyDt
            VendorContactList.Add(DomainObject)
        Next
    End Sub

#End Region

End Class
