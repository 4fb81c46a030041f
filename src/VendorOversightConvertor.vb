' Converts a typed VendorOversight dataset into a VendorOversightEntity by filling three lists
' from three tables: counts, status alerts and date alerts. LoadDatasetIntoCollection creates a
' fresh entity in _entity and then calls each private loader in turn. Each loader walks its table,
' skips rows marked deleted, copies the columns into a new item and appends it to the matching
' list on _entity. The loaders read _entity directly, so they only work after
' LoadDatasetIntoCollection has assigned it. LoadCollectionIntoDataset only stores the given
' entity and leaves the dataset untouched.
Imports TALMEBEX.Services
Imports TALMEBEX.Services.Base
Imports TALMEBEX.Services.Base.Collections
Imports TALMEBEX.Services.Base.DataAccess
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.VendorManagement.Datasets.VendorOversightTableAdapters

Public Class VendorOversightConvertor
    ''' <summary>
    ''' Shared working state: every loader appends into this entity, so it must be assigned before
    ''' any loader runs.
    ''' </summary>
    Private _entity As VendorOversightEntity
    Public Overridable Property Entity() As VendorOversightEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As VendorOversightEntity)
            _entity = value
        End Set
    End Property
    ''' <summary>
    ''' Each call replaces any entity held before, so two calls return two separate objects; the
    ''' returned object is also the one exposed through Entity.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Datasets.VendorOversight) As VendorOversightEntity
        _entity = New VendorOversightEntity()
        Dim tableVendorOversightCounts As VendorOversight.VendorOversightCountsDataTable
        tableVendorOversightCounts = thisDataset.VendorOversightCounts
        LoadVendorOversightCounts(tableVendorOversightCounts)
        Dim tableVendorStatusAlerts As VendorOversight.VendorStatusAlertsDataTable
        tableVendorStatusAlerts = thisDataset.VendorStatusAlerts
        LoadVendorStatusAlerts(tableVendorStatusAlerts)
        Dim tableVendorDateAlerts As VendorOversight.VendorDateAlertsDataTable
        tableVendorDateAlerts = thisDataset.VendorDateAlerts
        LoadVendorDateAlerts(tableVendorDateAlerts)
        Return _entity
    End Function

    ''' <summary>
    ''' Only rebinds Entity to the passed object; the dataset argument is neither read nor written.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Datasets.VendorOversight, ByVal entity As VendorOversightEntity)
        _entity = entity
    End Sub


    ''' <summary>
    ''' Row order in the table becomes item order in VendorOversightCountsList.
    ''' </summary>
    Private Sub LoadVendorOversightCounts(ByVal tableVendorOversightCounts As VendorOversight.VendorOversightCountsDataTable)
        For Each rowVendorOversightCounts As VendorOversight.VendorOversightCountsRow In tableVendorOversightCounts.Rows
            ' Reading the current values of a row in Deleted state throws in ADO.NET, so such rows
            ' must be skipped before any column is touched.
            If rowVendorOversightCounts.RowState = DataRowState.Deleted Then Continue For
            Dim itemVendorOversightCounts As VendorOversightCounts = New VendorOversightCounts()
            ' Each of the four count columns is checked for null first because the typed row
            ' property throws on a null column; Nothing becomes the type's default value if the
            ' item property is not nullable.
            If rowVendorOversightCounts.IsActiveNull Then
                itemVendorOversightCounts.Active = Nothing
            Else
                itemVendorOversightCounts.Active = rowVendorOversightCounts.Active
            End If
            If rowVendorOversightCounts.IsMonitoredNull Then
                itemVendorOversightCounts.Monitored = Nothing
            Else
                itemVendorOversightCounts.Monitored = rowVendorOversightCounts.Monitored
            End If
            If rowVendorOversightCounts.IsClosedNull Then
                itemVendorOversightCounts.Closed = Nothing
            Else
                itemVendorOversightCounts.Closed = rowVendorOversightCounts.Closed
            End If
            If rowVendorOversightCounts.IsOnGoingNull Then
                itemVendorOversightCounts.OnGoing = Nothing
            Else
                itemVendorOversightCounts.OnGoing = rowVendorOversightCounts.OnGoing
            End If
            _entity.VendorOversightCountsList.Add(itemVendorOversightCounts)
        Next
    End Sub

    ''' <summary>
    ''' ID, FFVendorID, Name, Status and LA_ID are read without a null check, so they must be
    ''' non-null; a null there throws from the typed row and stops the load with the entity only
    ''' partly filled.
    ''' </summary>
    Private Sub LoadVendorStatusAlerts(ByVal tableVendorStatusAlerts As VendorOversight.VendorStatusAlertsDataTable)
        For Each rowVendorStatusAlerts As VendorOversight.VendorStatusAlertsRow In tableVendorStatusAlerts.Rows
            If rowVendorStatusAlerts.RowState = DataRowState.Deleted Then Continue For
            Dim itemVendorStatusAlerts As VendorStatusAlerts = New VendorStatusAlerts()
            itemVendorStatusAlerts.ID = rowVendorStatusAlerts.ID
            itemVendorStatusAlerts.FFVendorID = rowVendorStatusAlerts.FFVendorID
            itemVendorStatusAlerts.Name = rowVendorStatusAlerts.Name
            ' Address, City and LocalAgency are the only optional columns here, and a null becomes
            ' Nothing on the item.
            If rowVendorStatusAlerts.IsAddressNull Then
                itemVendorStatusAlerts.Address = Nothing
            Else
                itemVendorStatusAlerts.Address = rowVendorStatusAlerts.Address
            End If
            If rowVendorStatusAlerts.IsCityNull Then
                itemVendorStatusAlerts.City = Nothing
            Else
                itemVendorStatusAlerts.City = rowVendorStatusAlerts.City
            End If
            itemVendorStatusAlerts.Status = rowVendorStatusAlerts.Status
            If rowVendorStatusAlerts.IsLocalAgencyNull Then
                itemVendorStatusAlerts.LocalAgency = Nothing
            Else
                itemVendorStatusAlerts.LocalAgency = rowVendorStatusAlerts.LocalAgency
            End If
            itemVendorStatusAlerts.LA_ID = rowVendorStatusAlerts.LA_ID
            _entity.VendorStatusAlertsList.Add(itemVendorStatusAlerts)
        Next
    End Sub

    ''' <summary>
    ''' The first six columns map a null to Nothing, while VendorID, LinkID and LA_ID map a null to
    ''' Guid.Empty.
    ''' </summary>
    Private Sub LoadVendorDateAlerts(ByVal tableVendorDateAlerts As VendorOversight.VendorDateAlertsDataTable)
        For Each rowVendorDateAlerts As VendorOversight.VendorDateAlertsRow In tableVendorDateAlerts.Rows
            If rowVendorDateAlerts.RowState = DataRowState.Deleted Then Continue For
            Dim itemVendorDateAlerts As VendorDateAlerts = New VendorDateAlerts()
            If rowVendorDateAlerts.IsFFVendorIDNull Then
                itemVendorDateAlerts.FFVendorID = Nothing
            Else
                itemVendorDateAlerts.FFVendorID = rowVendorDateAlerts.FFVendorID
            End If
            If rowVendorDateAlerts.IsStoreNameNull Then
                itemVendorDateAlerts.StoreName = Nothing
            Else
                itemVendorDateAlerts.StoreName = rowVendorDateAlerts.StoreName
            End If
            If rowVendorDateAlerts.IsTypeNull Then
                itemVendorDateAlerts.Type = Nothing
            Else
                itemVendorDateAlerts.Type = rowVendorDateAlerts.Type
            End If
            If rowVendorDateAlerts.IsVar1Null Then
                itemVendorDateAlerts.Var1 = Nothing
            Else
                itemVendorDateAlerts.Var1 = rowVendorDateAlerts.Var1
            End If
            If rowVendorDateAlerts.IsVar2Null Then
                itemVendorDateAlerts.Var2 = Nothing
            Else
                itemVendorDateAlerts.Var2 = rowVendorDateAlerts.Var2
            End If
            If rowVendorDateAlerts.IsVar3Null Then
                itemVendorDateAlerts.Var3 = Nothing
            Else
                itemVendorDateAlerts.Var3 = rowVendorDateAlerts.Var3
            End If
            ' Callers must test these three IDs against Guid.Empty rather than Nothing; for
            ' example, a row with a null LinkID gives an item whose LinkID equals Guid.Empty.
            If rowVendorDateAlerts.IsVendorIDNull Then
                itemVendorDateAlerts.VendorID = Guid.Empty
            Else
                itemVendorDateAlerts.VendorID = rowVendorDateAlerts.VendorID
            End If
            If rowVendorDateAlerts.IsLinkIDNull Then
                itemVendorDateAlerts.LinkID = Guid.Empty
            Else
                itemVendorDateAlerts.LinkID = rowVendorDateAlerts.LinkID
            End If
            If rowVendorDateAlerts.IsLA_IDNull Then
                itemVendorDateAlerts.LA_ID = Guid.Empty
            Else
                itemVendorDateAlerts.LA_ID = rowVendorDateAlerts.LA_ID
            End If
            _entity.VendorDateAlertsList.Add(itemVendorDateAlerts)
        Next
    End Sub

End Class
