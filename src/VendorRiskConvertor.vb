' Moves VendorRisk records between a typed VendorRiskDataset and a VendorRiskDatasetEntity in both
' directions. LoadDatasetIntoCollection builds a fresh entity from the live rows.
' LoadCollectionIntoDataset walks the entity's list: it adds or updates rows for new objects,
' updates rows for changed ones, then deletes the rows named in VendorRiskDeletedList. A null
' VInv_ID is read as Guid.Empty and written back as null, so it round-trips as null. The private
' helpers all act on the shared _entity field, which both public methods set first.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.BusinessObjects.VendorRiskDatasetEntity

Public Class VendorRiskConvertor

#Region "Member Variables"

    Private _entity As VendorRiskDatasetEntity

#End Region

#Region "Properties"

    Public Overridable Property Entity() As VendorRiskDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As VendorRiskDatasetEntity)
            _entity = value
        End Set
    End Property

#End Region

#Region "Load"

    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Datasets.VendorRiskDataset) As VendorRiskDatasetEntity

        _entity = New VendorRiskDatasetEntity

        Dim tableVendorRisk As Datasets.VendorRiskDataset.VendorRiskDataTable = thisDataset.VendorRisk

        'load the vendor object list
        LoadVendorRisk(tableVendorRisk)
        Return _entity

    End Function

    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Datasets.VendorRiskDataset, ByVal entity As VendorRiskDatasetEntity)

        _entity = entity

        Dim tableVendorRisk As Datasets.VendorRiskDataset.VendorRiskDataTable = thisDataset.VendorRisk

        'load from the vendor object list, the vendor data row
        LoadVendorRiskList(tableVendorRisk)

    End Sub

    Private Sub LoadVendorRisk(ByVal tableVendorRisk As Datasets.VendorRiskDataset.VendorRiskDataTable)

        For Each row As Datasets.VendorRiskDataset.VendorRiskRow In tableVendorRisk.Rows
            ' A Deleted row throws when its columns are read, so it is skipped.
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim VendorRisk As New VendorRisk
            VendorRisk.ID = row.ID
            VendorRisk.Vend_ID = row.Vend_ID
            VendorRisk.EffectiveDt = row.EffectiveDt
            VendorRisk.EndDt = row.EndDt
            VendorRisk.VRT_ID = row.VRT_ID
            If row.IsVInv_IDNull Then
                VendorRisk.VInv_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                VendorRisk.VInv_ID = New Nullable(Of Guid)(row.VInv_ID)
            End If
            VendorRisk.InsertStfpID = row.InsertStfpID
            VendorRisk.InsertDt = row.InsertDt
            VendorRisk.ModifyStfpID = row.ModifyStfpID
            VendorRisk.ModifyDt = row.ModifyDt

            _entity.VendorRiskList.Add(VendorRisk)

        Next

    End Sub

    Private Sub UpdatetableVendorRiskRow(ByVal row As Datasets.VendorRiskDataset.VendorRiskRow, ByVal obj As VendorRisk)

        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.EffectiveDt = obj.EffectiveDt
        row.EndDt = obj.EndDt
        row.VRT_ID = obj.VRT_ID
        ' Both a missing value and Guid.Empty clear the column. For example, a VInv_ID loaded from
        ' null as Guid.Empty is stored as null again.
        If obj.VInv_ID.HasValue Then
            If Not obj.VInv_ID.Equals(Guid.Empty) Then
                row.VInv_ID = obj.VInv_ID.Value
            Else
                row.SetVInv_IDNull()
            End If
        Else
            row.SetVInv_IDNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New objects get the current UTC time as InsertDt. Otherwise the loaded value is kept.
        If (obj.isNew) Then
            row.InsertDt = DateTime.UtcNow()
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is stamped with the current UTC time for new or changed objects. Otherwise the
        ' loaded value is kept.
        If (obj.isChanged Or obj.isNew) Then
            row.ModifyDt = DateTime.UtcNow()
        Else
            row.ModifyDt = obj.ModifyDt
        End If

    End Sub

    ''' <summary>
    ''' Deletes the rows whose IDs are in the list, and ignores IDs with no row. A row still in the
    ''' Added state is removed outright, while other rows are marked Deleted.
    ''' </summary>
    Private Sub DeletetableVendorRiskRow(ByVal VendorRiskList As ServiceList(Of VendorRisk), ByVal tableVendorRisk As Datasets.VendorRiskDataset.VendorRiskDataTable)
        For Each obj As VendorRisk In VendorRiskList
            Dim row As Datasets.VendorRiskDataset.VendorRiskRow = tableVendorRisk.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    Private Sub DeletetableVendorRiskRow(ByVal rows() As Datasets.VendorRiskDataset.VendorRiskRow)
        For Each row As Datasets.VendorRiskDataset.VendorRiskRow In rows
            row.Delete()
        Next
    End Sub

    Private Sub LoadVendorRiskList(ByVal tableVendorRisk As Datasets.VendorRiskDataset.VendorRiskDataTable)

        For Each obj As VendorRisk In _entity.VendorRiskList
            ' Select Case True takes the first true case, so an object that is both new and
            ' changed follows the new branch. Objects that are neither are left as they are.
            Select Case True
                Case obj.isNew
                    Dim row As Datasets.VendorRiskDataset.VendorRiskRow = tableVendorRisk.FindByID(obj.ID)
                    ' If a new object's ID already has a row, that row is updated instead of
                    ' adding a duplicate key.
                    If row Is Nothing Then
                        row = tableVendorRisk.NewRow
                        UpdatetableVendorRiskRow(row, obj)
                        tableVendorRisk.AddVendorRiskRow(row)
                    Else
                        UpdatetableVendorRiskRow(row, obj)
                    End If
                Case obj.isChanged
                    ' A changed object with no matching row is skipped.
                    Dim row As Datasets.VendorRiskDataset.VendorRiskRow = tableVendorRisk.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorRiskRow(row, obj)
                    End If
            End Select

            Dim row2 As Datasets.VendorRiskDataset.VendorRiskRow = tableVendorRisk.FindByID(obj.ID)
        Next

        ' Deletions run after inserts and updates, so an ID in both lists ends up deleted.
        DeletetableVendorRiskRow(_entity.VendorRiskDeletedList, tableVendorRisk)

    End Sub

#End Region

End Class
