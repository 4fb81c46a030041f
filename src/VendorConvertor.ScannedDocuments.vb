' Copies ScannedDocument business objects into rows of the dataset's ScannedDocument table and
' removes rows for objects on a separate deleted list. LoadScannedDocumentList walks the live
' list, adds or refreshes a row for each new object and refreshes the existing row for each
' changed one, then hands the deleted list to the list-based DeletetableScannedDocumentRow
' overload. UpdatetableScannedDocumentRow does the field mapping for both cases: it turns missing
' or Guid.Empty keys, a Nothing image and a null-or-empty extension into column nulls, and stamps
' insert and modify times in UTC. Rows are matched to objects only through FindByID on obj.ID, so
' the ID must be set before any of these calls.
Imports TALMEBEX.Services.Base.BusinessObjects

Partial Public Class VendorConvertor


    ''' <summary>
    ''' Update a row in the dataset from values in the class
    ''' </summary>
    Private Sub UpdatetableScannedDocumentRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentRow, ByVal obj As ScannedDocument)

        ' ID is copied unconditionally because it is the key that FindByID uses to match this row
        ' to its object on later loads and deletes.
        row.ID = obj.ID

        ' A missing value and Guid.Empty are treated alike, so both store a column null; for
        ' example, BFam_ID = Guid.Empty writes null, not an all-zero Guid.
        If obj.BFam_ID.HasValue Then
            If Not (obj.BFam_ID.Equals(Guid.Empty)) Then
                row.BFam_ID = obj.BFam_ID.Value
            Else
                row.SetBFam_IDNull()
            End If
        Else
            row.SetBFam_IDNull()
        End If

        row.Description = obj.Description

        row.ScannedDtTm = obj.ScannedDtTm


        ' A Nothing image becomes a column null; any array that is not Nothing, including an empty
        ' one, is stored as it is.
        If Not (obj.DocumentImage Is Nothing) Then
            row.DocumentImage = obj.DocumentImage
        Else
            row.SetDocumentImageNull()
        End If


        row.InsertStfpID = obj.InsertStfpID
        ' Only a new object gets the current UTC time as InsertDt; an existing object keeps its
        ' own InsertDt, so re-saving never moves the insert time.
        If obj.isNew() Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is refreshed for new or changed objects; an object that is neither keeps its
        ' stored ModifyDt, so rows that were only reloaded keep their timestamps.
        If obj.isChanged() Or obj.isNew() Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If

        ' Part_Id follows the same rule as BFam_ID: no value or Guid.Empty both give a column
        ' null.
        If obj.Part_Id.HasValue Then
            If Not (obj.Part_Id.Equals(Guid.Empty)) Then
                row.Part_Id = obj.Part_Id.Value
            Else
                row.SetPart_IdNull()
            End If
        Else
            row.SetPart_IdNull()
        End If

        ' Nothing and the empty string both become null, so an extension of "" is never stored.
        If Not String.IsNullOrEmpty(obj.FileExtension) Then
            row.FileExtension = obj.FileExtension
        Else
            row.SetFileExtensionNull()
        End If

        ' Vend_ID gets the same null handling as the other optional keys.
        If obj.Vend_ID.HasValue Then
            If Not (obj.Vend_ID.Equals(Guid.Empty)) Then
                row.Vend_ID = obj.Vend_ID.Value
            Else
                row.SetVend_IDNull()
            End If
        Else
            row.SetVend_IDNull()
        End If


    End Sub


    ''' <summary>
    ''' Delete a list of rows from the dataset
    ''' </summary>
    Private Sub DeletetableScannedDocumentRow(ByVal ScannedDocumentList As ServiceList(Of ScannedDocument), ByVal tableScannedDocument As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentDataTable)
        ' Each object is matched by ID, and objects that have no row in the table are skipped
        ' without error. Row.Delete marks added rows for removal and existing rows as deleted,
        ' according to normal DataRow rules.
        For Each obj As TALMEBEX.Services.VendorManagement.BusinessObjects.ScannedDocument In ScannedDocumentList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentRow = tableScannedDocument.FindByID(obj.ID)
            If Not (row Is Nothing) Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Delete rows from the dataset
    ''' </summary>
    Private Sub DeletetableScannedDocumentRow(ByVal rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentRow)
        ' The array overload deletes every row it is given, with no lookup, so the caller must
        ' pass rows taken from the table.
        For Each row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Load the ScannedDocument Row from the class
    ''' </summary>
    Private Sub LoadScannedDocumentList(ByVal ScannedDocumentList As ServiceList(Of ScannedDocument), ByVal ScannedDocumentDeletedList As ServiceList(Of ScannedDocument), ByVal tableScannedDocument As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentDataTable)

        ' temp holds True, so "temp = obj.isNew()" and "temp = obj.isChanged()" are plain truth
        ' tests on those flags.
        Dim temp As Boolean = True

        For Each obj As TALMEBEX.Services.VendorManagement.BusinessObjects.ScannedDocument In ScannedDocumentList

            ' Add all the Added items 
            If temp = obj.isNew() Then
                ' A new object whose ID already has a row, for example one loaded twice, updates
                ' that row instead of adding a second one, which would break the table's primary
                ' key.
                Dim row = tableScannedDocument.FindByID(obj.ID)
                If row Is Nothing Then
                    row = CType(tableScannedDocument.NewRow, TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.ScannedDocumentRow)
                    ' update insert into the new row from this object
                    UpdatetableScannedDocumentRow(row, obj)
                    ' The row is added only after UpdatetableScannedDocumentRow has filled it, so
                    ' the table never holds a row with only defaults.
                    tableScannedDocument.AddScannedDocumentRow(row)
                Else
                    ' update the existing row from this object
                    UpdatetableScannedDocumentRow(row, obj)
                End If

            ElseIf temp = obj.isChanged() Then
                ' A changed object with no matching row is passed over, and no row is created for
                ' it; objects that are neither new nor changed leave the table untouched.
                Dim row = tableScannedDocument.FindByID(obj.ID)
                If Not (row Is Nothing) Then
                    ' update the existing row from this object
                    UpdatetableScannedDocumentRow(row, obj)
                End If
            End If

            tableScannedDocument.FindByID(obj.ID)
        Next

        ' the updates are already done so now do the deletes
        DeletetableScannedDocumentRow(ScannedDocumentDeletedList, tableScannedDocument)

    End Sub

End Class
