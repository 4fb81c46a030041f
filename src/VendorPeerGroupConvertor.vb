' Converts between the single table of VendorPeerGroupDataset and a VendorPeerGroupDatasetEntity
' in both directions. Loading builds a new entity and copies each non-deleted row into
' VendorPeerGroupList. Writing back walks that list, adding or updating rows according to each
' object's isNew and isChanged flags and then deleting the rows whose IDs appear in
' VendorPeerGroupDeletedList. Both directions share state through _entity, which is set before the
' private helpers run. Changes only go into the in-memory table, where ADO.NET row states record
' them.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.Collections
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.VendorManagement.Datasets.VendorPeerGroupDatasetTableAdapters
Public Class VendorPeerGroupConvertor
    Private _entity As VendorPeerGroupDatasetEntity

    Public Overridable Property Entity() As VendorPeerGroupDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As VendorPeerGroupDatasetEntity)
            _entity = value
        End Set
    End Property

    ''' <summary>
    ''' Each call starts a new entity, so nothing carries over from an earlier load.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Datasets.VendorPeerGroupDataset) As VendorPeerGroupDatasetEntity

        _entity = New VendorPeerGroupDatasetEntity()
        Dim tableVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupDataTable

        tableVendorPeerGroup = thisDataset.VendorPeerGroup

        LoadVendorPeerGroup(tableVendorPeerGroup)

        Return _entity

    End Function

    ''' <summary>
    ''' The entity is stored first because LoadVendorPeerGroupList reads both of its lists through
    ''' _entity.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Datasets.VendorPeerGroupDataset, ByVal entity As VendorPeerGroupDatasetEntity)

        _entity = entity
        Dim tableVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupDataTable

        tableVendorPeerGroup = thisDataset.VendorPeerGroup

        LoadVendorPeerGroupList(tableVendorPeerGroup)

    End Sub


    Private Sub LoadVendorPeerGroup(ByVal tableVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupDataTable)

        For Each rowVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupRow In tableVendorPeerGroup.Rows
            ' Current values of a deleted row cannot be read, so these rows are skipped.
            If rowVendorPeerGroup.RowState = DataRowState.Deleted Then Continue For
            Dim itemVendorPeerGroup As VendorPeerGroup = New VendorPeerGroup()
            itemVendorPeerGroup.ID = rowVendorPeerGroup.ID
            itemVendorPeerGroup.RecordedDt = rowVendorPeerGroup.RecordedDt
            itemVendorPeerGroup.Vend_ID = rowVendorPeerGroup.Vend_ID
            If rowVendorPeerGroup.IsPGStoreTypeCdNull Then
                ' A null code becomes String.Empty, which UpdatetableVendorPeerGroupRow turns back
                ' into null, so a round trip keeps the column null.
                itemVendorPeerGroup.PGStoreTypeCd = String.Empty
            Else
                itemVendorPeerGroup.PGStoreTypeCd = rowVendorPeerGroup.PGStoreTypeCd
            End If
            itemVendorPeerGroup.PharmacyIn = rowVendorPeerGroup.PharmacyIn
            If rowVendorPeerGroup.IsStructureCdNull Then
                itemVendorPeerGroup.StructureCd = String.Empty
            Else
                itemVendorPeerGroup.StructureCd = rowVendorPeerGroup.StructureCd
            End If
            If rowVendorPeerGroup.IsNumOfRegistersNull Then
                itemVendorPeerGroup.NumOfRegisters = Nothing
            Else
                itemVendorPeerGroup.NumOfRegisters = rowVendorPeerGroup.NumOfRegisters
            End If
            If rowVendorPeerGroup.IsSqFootageNull Then
                itemVendorPeerGroup.SqFootage = Nothing
            Else
                itemVendorPeerGroup.SqFootage = rowVendorPeerGroup.SqFootage
            End If
            itemVendorPeerGroup._x0035_0PercentIn = rowVendorPeerGroup._50PercentIn
            If rowVendorPeerGroup.IsGeographicCdNull Then
                itemVendorPeerGroup.GeographicCd = String.Empty
            Else
                itemVendorPeerGroup.GeographicCd = rowVendorPeerGroup.GeographicCd
            End If
            If rowVendorPeerGroup.IsPG_IDNull Then
                ' A null becomes Guid.Empty wrapped in a Nullable that has a value, not an empty
                ' Nullable; the write-back path treats Guid.Empty as null.
                itemVendorPeerGroup.PG_ID = Guid.Empty
            Else
                itemVendorPeerGroup.PG_ID = rowVendorPeerGroup.PG_ID
            End If
            itemVendorPeerGroup.InsertStfpID = rowVendorPeerGroup.InsertStfpID
            itemVendorPeerGroup.InsertDt = rowVendorPeerGroup.InsertDt
            itemVendorPeerGroup.ModifyStfpID = rowVendorPeerGroup.ModifyStfpID
            itemVendorPeerGroup.ModifyDt = rowVendorPeerGroup.ModifyDt
            _entity.VendorPeerGroupList.Add(itemVendorPeerGroup)
        Next

    End Sub

    ''' <summary>
    ''' Copies every column from obj onto row, including ID, and serves both freshly created and
    ''' existing rows.
    ''' </summary>
    Private Sub UpdatetableVendorPeerGroupRow(ByVal row As VendorPeerGroupDataset.VendorPeerGroupRow, ByVal obj As VendorPeerGroup)

        row.ID = obj.ID
        row.RecordedDt = obj.RecordedDt
        row.Vend_ID = obj.Vend_ID
        ' IsNullOrEmpty sends both "" and Nothing to a null column, so an empty code cannot be
        ' stored as text.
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
        row._50PercentIn = obj._x0035_0PercentIn
        If Not String.IsNullOrEmpty(obj.GeographicCd) Then
            row.GeographicCd = obj.GeographicCd
        Else
            row.SetGeographicCdNull()
        End If
        ' Both checks are needed: a Nullable holding Guid.Empty has HasValue True, yet it must
        ' still become null, as must an empty Nullable.
        If obj.PG_ID.HasValue AndAlso Not obj.PG_ID.Equals(Guid.Empty) Then
            row.PG_ID = obj.PG_ID.Value
        Else
            row.SetPG_IDNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' A new object always gets the current UTC time, whatever InsertDt it carries; an existing
        ' object keeps its own InsertDt.
        If obj.isNew = True Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' For example, a new object gets both InsertDt and ModifyDt from separate UtcNow calls,
        ' while an object with neither flag keeps its stored ModifyDt.
        If obj.isChanged = True Or obj.isNew = True Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Objects whose ID has no row, such as ones never added to this table, are ignored; Delete on
    ''' an Added row removes it outright, while on an existing row it marks the row Deleted.
    ''' </summary>
    Private Sub DeletetableVendorPeerGroupRow(ByVal VendorPeerGroupList As ServiceList(Of VendorPeerGroup), ByVal tableVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupDataTable)
        'This deletes rows from table
        Dim deleteRowVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupRow

        For Each itemVendorPeerGroup As VendorPeerGroup In VendorPeerGroupList
            deleteRowVendorPeerGroup = tableVendorPeerGroup.FindByID(itemVendorPeerGroup.ID)
            If deleteRowVendorPeerGroup IsNot Nothing Then
                deleteRowVendorPeerGroup.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks each given row deleted without any lookup.
    ''' </summary>
    Private Sub DeletetableVendorPeerGroupRow(ByVal rows() As VendorPeerGroupDataset.VendorPeerGroupRow)
        'This deletes rows from table
        For Each row As VendorPeerGroupDataset.VendorPeerGroupRow In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Select Case True takes the first case whose flag is True, so an object that is both new and
    ''' changed follows the isNew branch, and objects with neither flag leave the table untouched.
    ''' Deletions run after the main list.
    ''' </summary>
    Private Sub LoadVendorPeerGroupList(ByVal tableVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupDataTable)
        Dim ItemVendorPeerGroup As VendorPeerGroup

        For Each ItemVendorPeerGroup In _entity.VendorPeerGroupList
            Select Case True
                Case ItemVendorPeerGroup.isNew
                    ' A new object whose ID already has a row is updated in place, since adding a
                    ' second row with the same key would break the table's key constraint.
                    Dim rowVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupRow = tableVendorPeerGroup.FindByID(ItemVendorPeerGroup.ID)
                    If rowVendorPeerGroup Is Nothing Then
                        ' The row is filled before AddVendorPeerGroupRow so that it enters the
                        ' table with every column already set.
                        rowVendorPeerGroup = DirectCast(tableVendorPeerGroup.NewRow(), VendorPeerGroupDataset.VendorPeerGroupRow)
                        UpdatetableVendorPeerGroupRow(rowVendorPeerGroup, ItemVendorPeerGroup)
                        tableVendorPeerGroup.AddVendorPeerGroupRow(rowVendorPeerGroup)
                    Else
                        UpdatetableVendorPeerGroupRow(rowVendorPeerGroup, ItemVendorPeerGroup)
                    End If
                Case ItemVendorPeerGroup.isChanged
                    ' A changed object with no matching row is skipped without error.
                    Dim rowVendorPeerGroup As VendorPeerGroupDataset.VendorPeerGroupRow = tableVendorPeerGroup.FindByID(ItemVendorPeerGroup.ID)
                    If (rowVendorPeerGroup IsNot Nothing) Then
                        UpdatetableVendorPeerGroupRow(rowVendorPeerGroup, ItemVendorPeerGroup)
                    End If
            End Select
            tableVendorPeerGroup.FindByID(ItemVendorPeerGroup.ID)
        Next

        'Process Deleted List
        DeletetableVendorPeerGroupRow(_entity.VendorPeerGroupDeletedList, tableVendorPeerGroup)

    End Sub

End Class
