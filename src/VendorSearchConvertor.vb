' Builds a VendorSearchDatasetEntity from a typed VendorSearchDataset by turning each live
' SearchVendorDataset row into a SearchVendorDataset object. LoadDatasetIntoCollection resets the
' shared _entity before the private loader appends to it, and the reverse method only stores the
' entity.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.BusinessObjects.VendorSearchDatasetEntity

Public Class VendorSearchConvertor

#Region "Member Variables"

    Private _entity As VendorSearchDatasetEntity

#End Region

#Region "Properties"

    Public Overridable Property Entity() As VendorSearchDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As VendorSearchDatasetEntity)
            _entity = value
        End Set
    End Property

#End Region

#Region "Load"

    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Datasets.VendorSearchDataset) As VendorSearchDatasetEntity

        ' A new entity each call keeps results from piling up across calls.
        _entity = New VendorSearchDatasetEntity

        Dim tableSearchVendorDataset As Datasets.VendorSearchDataset.SearchVendorDatasetDataTable = thisDataset.SearchVendorDataset

        'load the vendor object list
        LoadSearchVendorDataset(tableSearchVendorDataset)
        Return _entity

    End Function

    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Datasets.VendorSearchDataset, ByVal entity As VendorSearchDatasetEntity)

        ' Only records the entity; thisDataset is not touched.
        _entity = entity

    End Sub

    Private Sub LoadSearchVendorDataset(ByVal tableSearchVendorDataset As Datasets.VendorSearchDataset.SearchVendorDatasetDataTable)

        For Each row As Datasets.VendorSearchDataset.SearchVendorDatasetRow In tableSearchVendorDataset.Rows
            ' Deleted rows are skipped because reading their columns throws.
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim SearchVendorDataset As New SearchVendorDataset
            SearchVendorDataset.ID = row.ID
            SearchVendorDataset.FFVendorID = row.FFVendorID
            SearchVendorDataset.StoreName = row.StoreName
            ' The address, city, status code and name columns can be null and then map to Nothing.
            ' ID, FFVendorID, StoreName and LA_ID are read unchecked and must be non-null.
            If row.IsStreetAddrLine1Null Then
                SearchVendorDataset.StreetAddrLine1 = Nothing
            Else
                SearchVendorDataset.StreetAddrLine1 = row.StreetAddrLine1
            End If
            If row.IsCityNull Then
                SearchVendorDataset.City = Nothing
            Else
                SearchVendorDataset.City = row.City
            End If
            If row.IsStatusCodeDcNull Then
                SearchVendorDataset.StatusCodeDc = Nothing
            Else
                SearchVendorDataset.StatusCodeDc = row.StatusCodeDc
            End If
            If row.IsNameNull Then
                SearchVendorDataset.Name = Nothing
            Else
                SearchVendorDataset.Name = row.Name
            End If
            SearchVendorDataset.LA_ID = row.LA_ID
            _entity.SearchVendorDatasetList.Add(SearchVendorDataset)

        Next

    End Sub

#End Region

End Class
