' Defines serializable data-contract entities for wholesalers and their addresses, and a converter
' that copies them to and from a typed dataset. LoadDatasetIntoCollection builds a new entity from
' the WholesalerReadOnly table, skipping deleted rows and filling each wholesaler's address list
' from its related child rows. LoadCollectionIntoDataset writes the entity's list back: items
' flagged new are inserted, or overwrite a row with the same ID; items flagged changed update only
' existing rows; address lists are then applied, and the deleted lists remove rows last. The
' converter keeps the entity it works on in a field, so the private load methods rely on a public
' entry point having set it first.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class WholesalerDatasetReadOnlyEntity
    Private _sessionID As Guid
    ''' <summary>
    ''' Initialized so that a newly constructed entity exposes empty lists rather than Nothing,
    ''' which the converter's For Each loops iterate directly.
    ''' </summary>
    Private _WholesalerReadOnlyList As ServiceList(Of WholesalerReadOnly) = New ServiceList(Of WholesalerReadOnly)()
    ''' <summary>
    ''' Only consulted by LoadCollectionIntoDataset, after the current list has been applied; each
    ''' item's ID is looked up and its row, with its address rows, is deleted.
    ''' </summary>
    Private _WholesalerReadOnlyDeletedList As ServiceList(Of WholesalerReadOnly) = New ServiceList(Of WholesalerReadOnly)()

    <DataMember()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set
            _sessionID = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property WholesalerReadOnlyList() As ServiceList(Of WholesalerReadOnly)
        Get
            Return _WholesalerReadOnlyList
        End Get
        Set
            _WholesalerReadOnlyList = Value
        End Set
    End Property
    <DataMember()> _
    Public Overridable Property WholesalerReadOnlyDeletedList() As ServiceList(Of WholesalerReadOnly)
        Get
            Return _WholesalerReadOnlyDeletedList
        End Get
        Set
            _WholesalerReadOnlyDeletedList = Value
        End Set
    End Property
End Class

<DataContract()> _
Public Class WholesalerReadOnly
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    Private _ID As Guid
    Private _Name As String
    Private _GroceryIn As Boolean
    Private _PharmacyIn As Boolean
    Private _FormulaIn As Boolean
    Private _Status As String
    ''' <summary>
    ''' Filled by LoadWholesalerAddressReadOnly from the row's child rows on load, and read back by
    ''' LoadWholesalerAddressReadOnlyList on save, but only when the parent row exists in the table.
    ''' </summary>
    Private _WholesalerAddressReadOnlyList As ServiceList(Of WholesalerAddressReadOnly) = New ServiceList(Of WholesalerAddressReadOnly)()
    Private _WholesalerAddressReadOnlyDeletedList As ServiceList(Of WholesalerAddressReadOnly) = New ServiceList(Of WholesalerAddressReadOnly)()

    <DataMember()> _
    Public Overridable Property ID() As Guid
        Get
            Return _ID
        End Get
        Set
            _ID = Value
        End Set
    End Property


    <DataMember()> _
    Public Overridable Property Name() As String
        Get
            Return _Name
        End Get
        Set
            _Name = Value
        End Set
    End Property


    <DataMember()> _
    Public Overridable Property GroceryIn() As Boolean
        Get
            Return _GroceryIn
        End Get
        Set
            _GroceryIn = Value
        End Set
    End Property


    <DataMember()> _
    Public Overridable Property PharmacyIn() As Boolean
        Get
            Return _PharmacyIn
        End Get
        Set
            _PharmacyIn = Value
        End Set
    End Property


    <DataMember()> _
    Public Overridable Property FormulaIn() As Boolean
        Get
            Return _FormulaIn
        End Get
        Set
            _FormulaIn = Value
        End Set
    End Property


    <DataMember()> _
    Public Overridable Property Status() As String
        Get
            Return _Status
        End Get
        Set
            _Status = Value
        End Set
    End Property

    <DataMember()> _
    Public Overridable Property WholesalerAddressReadOnlyList() As ServiceList(Of WholesalerAddressReadOnly)
        Get
            Return _WholesalerAddressReadOnlyList
        End Get
        Set
            _WholesalerAddressReadOnlyList = Value
        End Set
    End Property
    <DataMember()> _
    Public Overridable Property WholesalerAddressReadOnlyDeletedList() As ServiceList(Of WholesalerAddressReadOnly)
        Get
            Return _WholesalerAddressReadOnlyDeletedList
        End Get
        Set
            _WholesalerAddressReadOnlyDeletedList = Value
        End Set
    End Property
End Class

''' <summary>
''' Stateful converter; a single instance holds one entity at a time, so running two conversions at
''' once on the same instance would overwrite each other's _entity.
''' </summary>
Public Class WholesalerReadOnlyConvertor
    ''' <summary>
    ''' Set by both public entry points and read by LoadWholesalerReadOnly and
    ''' LoadWholesalerReadOnlyList, which take no entity argument of their own.
    ''' </summary>
    Private _entity As WholesalerDatasetReadOnlyEntity

    Public Overridable Property Entity() As WholesalerDatasetReadOnlyEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As WholesalerDatasetReadOnlyEntity)
            _entity = value
        End Set
    End Property


    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly) As WholesalerDatasetReadOnlyEntity
        ' A fresh entity is created on every call, so rows from an earlier load never accumulate;
        ' the returned object is the one the caller then owns.
        _entity = New WholesalerDatasetReadOnlyEntity()
        Dim tableWholesalerReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyDataTable = thisDataset.WholesalerReadOnly
        LoadWholesalerReadOnly(tableWholesalerReadOnly)
        Return _entity
    End Function

    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly, ByVal entity As WholesalerDatasetReadOnlyEntity)
        ' Holds the caller's entity reference rather than building a new one; the save methods
        ' read its lists directly.
        _entity = entity
        Dim tableWholesalerReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyDataTable = thisDataset.WholesalerReadOnly
        LoadWholesalerReadOnlyList(tableWholesalerReadOnly)
    End Sub


    Private Sub LoadWholesalerReadOnly(ByVal tableWholesalerReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyDataTable)
        Dim rowsWholesalerReadOnly As DataRowCollection = tableWholesalerReadOnly.Rows

        For Each rowWholesalerReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyRow In rowsWholesalerReadOnly
            ' Reading columns of a row in the Deleted state raises an exception in ADO.NET, so
            ' such rows are skipped rather than loaded.
            If rowWholesalerReadOnly.RowState = DataRowState.Deleted Then Continue For
            Dim WholesalerReadOnly As WholesalerReadOnly = New WholesalerReadOnly()
            WholesalerReadOnly.ID = rowWholesalerReadOnly.ID
            WholesalerReadOnly.Name = rowWholesalerReadOnly.Name
            WholesalerReadOnly.GroceryIn = rowWholesalerReadOnly.GroceryIn
            WholesalerReadOnly.PharmacyIn = rowWholesalerReadOnly.PharmacyIn
            WholesalerReadOnly.FormulaIn = rowWholesalerReadOnly.FormulaIn
            WholesalerReadOnly.Status = rowWholesalerReadOnly.Status
            ' Child address rows come through the generated relation accessor, so each wholesaler
            ' receives only addresses whose Wholesaler_ID links to this row.
            LoadWholesalerAddressReadOnly(rowWholesalerReadOnly.GetWholesalerAddressReadOnlyRows(), WholesalerReadOnly.WholesalerAddressReadOnlyList)
            _entity.WholesalerReadOnlyList.Add(WholesalerReadOnly)

        Next

    End Sub

    ''' <summary>
    ''' Copies every scalar column unconditionally; unlike the address version, it has no null
    ''' handling, so Name and Status are written exactly as held on the object.
    ''' </summary>
    Private Sub UpdatetableWholesalerReadOnlyRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyRow, ByVal obj As WholesalerReadOnly)
        row.ID = obj.ID
        row.Name = obj.Name
        row.GroceryIn = obj.GroceryIn
        row.PharmacyIn = obj.PharmacyIn
        row.FormulaIn = obj.FormulaIn
        row.Status = obj.Status
    End Sub

    ''' <summary>
    ''' Deletes by ID rather than by object identity; an ID with no matching row is ignored, so
    ''' repeating a delete or listing an unknown ID does nothing. Address rows are deleted before
    ''' the parent row so no child is left referring to a removed wholesaler.
    ''' </summary>
    Private Sub DeletetableWholesalerReadOnlyRow(ByVal WholesalerReadOnlyList As ServiceList(Of WholesalerReadOnly), ByVal tableWholesalerReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyDataTable)
        For Each obj As WholesalerReadOnly In WholesalerReadOnlyList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyRow = tableWholesalerReadOnly.FindByID(obj.ID)
            If (Not (row) Is Nothing) Then
                DeletetableWholesalerAddressReadOnlyRow(row.GetWholesalerAddressReadOnlyRows())
                ' DataRow.Delete removes a row that was added and never accepted outright, and
                ' otherwise marks it Deleted so the change can still be persisted.
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Variant that takes rows already in hand instead of IDs to look up, applying the same
    ''' children-first order.
    ''' </summary>
    Private Sub DeletetableWholesalerReadOnlyRow(ByVal rows() As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyRow)
        For Each row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyRow In rows
            DeletetableWholesalerAddressReadOnlyRow(row.GetWholesalerAddressReadOnlyRows())
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Applies the entity's current list to the table, then its deleted list; because deletions run
    ''' last, an item present in both lists is first written and then deleted.
    ''' </summary>
    Private Sub LoadWholesalerReadOnlyList(ByVal tableWholesalerReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyDataTable)
        For Each obj As WholesalerReadOnly In _entity.WholesalerReadOnlyList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerReadOnlyRow
            ' Select Case True takes the first true branch, so an object that is both new and
            ' changed follows the new path; one that is neither is not written at all, though its
            ' addresses are still processed below.
            Select Case True
                Case obj.isNew
                    ' An existing row with the same ID is overwritten instead of being added
                    ' again, which avoids a duplicate primary key when a new item is saved twice.
                    row = tableWholesalerReadOnly.FindByID(obj.ID)
                    If (row Is Nothing) Then
                        row = tableWholesalerReadOnly.NewRow()
                        UpdatetableWholesalerReadOnlyRow(row, obj)
                        tableWholesalerReadOnly.AddWholesalerReadOnlyRow(row)
                    Else
                        UpdatetableWholesalerReadOnlyRow(row, obj)
                    End If
                Case obj.isChanged
                    row = tableWholesalerReadOnly.FindByID(obj.ID)
                    ' A changed item with no matching row is silently skipped, since there is
                    ' nothing to update.
                    If (Not (row) Is Nothing) Then
                        UpdatetableWholesalerReadOnlyRow(row, obj)
                    End If
            End Select
            ' Addresses are applied only when the parent row exists after the step above. For
            ' example, a changed wholesaler whose row is missing gets no row, so its address
            ' additions and deletions are skipped as well.
            If (Not (tableWholesalerReadOnly.FindByID(obj.ID)) Is Nothing) Then
                ' The address table is reached through the parent table's DataSet, so both tables
                ' must belong to the same WholesalerDatasetReadOnly instance.
                Dim tableWholesalerAddressReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyDataTable = CType(tableWholesalerReadOnly.DataSet, TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly).WholesalerAddressReadOnly
                LoadWholesalerAddressReadOnlyList(obj.WholesalerAddressReadOnlyList, obj.WholesalerAddressReadOnlyDeletedList, tableWholesalerAddressReadOnly)
            End If
        Next
        DeletetableWholesalerReadOnlyRow(_entity.WholesalerReadOnlyDeletedList, tableWholesalerReadOnly)
    End Sub

    ''' <summary>
    ''' Appends to the list it is given rather than replacing it, so the caller's list must start
    ''' empty to avoid duplicates.
    ''' </summary>
    Private Sub LoadWholesalerAddressReadOnly(ByVal rows() As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow, ByVal WholesalerAddressReadOnlyList As ServiceList(Of WholesalerAddressReadOnly))
        For Each row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow In rows
            Dim WholesalerAddressReadOnly As WholesalerAddressReadOnly = New WholesalerAddressReadOnly()
            WholesalerAddressReadOnly.ID = row.ID
            WholesalerAddressReadOnly.Wholesaler_ID = row.Wholesaler_ID
            ' A null AddressTypeCd becomes String.Empty, while the other optional columns below
            ' become Nothing; UpdatetableWholesalerAddressReadOnlyRow treats both the same,
            ' writing DB null for either.
            If (row.IsAddressTypeCdNull()) Then
                WholesalerAddressReadOnly.AddressTypeCd = String.Empty
            Else
                WholesalerAddressReadOnly.AddressTypeCd = row.AddressTypeCd
            End If
            If (row.IsStreetAddrLine1Null()) Then
                WholesalerAddressReadOnly.StreetAddrLine1 = Nothing
            Else
                WholesalerAddressReadOnly.StreetAddrLine1 = row.StreetAddrLine1
            End If
            If (row.IsStreetAddrLine2Null()) Then
                WholesalerAddressReadOnly.StreetAddrLine2 = Nothing
            Else
                WholesalerAddressReadOnly.StreetAddrLine2 = row.StreetAddrLine2
            End If
            If (row.IsLocationNull()) Then
                WholesalerAddressReadOnly.Location = Nothing
            Else
                WholesalerAddressReadOnly.Location = row.Location
            End If
            If (row.IsSuiteNull()) Then
                WholesalerAddressReadOnly.Suite = Nothing
            Else
                WholesalerAddressReadOnly.Suite = row.Suite
            End If
            If (row.IsPOBoxNull()) Then
                WholesalerAddressReadOnly.POBox = Nothing
            Else
                WholesalerAddressReadOnly.POBox = row.POBox
            End If
            ' City, State and ZipCode are copied without a null check, unlike the optional columns
            ' around them.
            WholesalerAddressReadOnly.City = row.City
            WholesalerAddressReadOnly.State = row.State
            WholesalerAddressReadOnly.ZipCode = row.ZipCode
            If (row.IsZipPlus4Null()) Then
                WholesalerAddressReadOnly.ZipPlus4 = Nothing
            Else
                WholesalerAddressReadOnly.ZipPlus4 = row.ZipPlus4
            End If
            If (row.IsCountyNmNull()) Then
                WholesalerAddressReadOnly.CountyNm = Nothing
            Else
                WholesalerAddressReadOnly.CountyNm = row.CountyNm
            End If
            WholesalerAddressReadOnlyList.Add(WholesalerAddressReadOnly)
        Next
    End Sub

    ''' <summary>
    ''' Optional string columns are written as DB null whenever the value is Nothing or empty. For
    ''' example, StreetAddrLine2 = "" becomes null here, and a later load returns Nothing, so an
    ''' empty string does not survive a round trip.
    ''' </summary>
    Private Sub UpdatetableWholesalerAddressReadOnlyRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow, ByVal obj As WholesalerAddressReadOnly)
        row.ID = obj.ID
        row.Wholesaler_ID = obj.Wholesaler_ID
        If (String.IsNullOrEmpty(obj.AddressTypeCd) = False) Then
            row.AddressTypeCd = obj.AddressTypeCd
        Else
            row.SetAddressTypeCdNull()
        End If
        If (String.IsNullOrEmpty(obj.StreetAddrLine1) = False) Then
            row.StreetAddrLine1 = obj.StreetAddrLine1
        Else
            row.SetStreetAddrLine1Null()
        End If
        If (String.IsNullOrEmpty(obj.StreetAddrLine2) = False) Then
            row.StreetAddrLine2 = obj.StreetAddrLine2
        Else
            row.SetStreetAddrLine2Null()
        End If
        If (String.IsNullOrEmpty(obj.Location) = False) Then
            row.Location = obj.Location
        Else
            row.SetLocationNull()
        End If
        If (String.IsNullOrEmpty(obj.Suite) = False) Then
            row.Suite = obj.Suite
        Else
            row.SetSuiteNull()
        End If
        If (String.IsNullOrEmpty(obj.POBox) = False) Then
            row.POBox = obj.POBox
        Else
            row.SetPOBoxNull()
        End If
        ' These three columns bypass the empty-string rule and receive the object's value exactly
        ' as it is.
        row.City = obj.City
        row.State = obj.State
        row.ZipCode = obj.ZipCode
        If (String.IsNullOrEmpty(obj.ZipPlus4) = False) Then
            row.ZipPlus4 = obj.ZipPlus4
        Else
            row.SetZipPlus4Null()
        End If
        If (String.IsNullOrEmpty(obj.CountyNm) = False) Then
            row.CountyNm = obj.CountyNm
        Else
            row.SetCountyNmNull()
        End If
    End Sub

    ''' <summary>
    ''' Looks each address up by ID and deletes it if present; IDs with no row are ignored, so a
    ''' duplicate entry in the deleted list is harmless.
    ''' </summary>
    Private Sub DeletetableWholesalerAddressReadOnlyRow(ByVal WholesalerAddressReadOnlyList As ServiceList(Of WholesalerAddressReadOnly), ByVal tableWholesalerAddressReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyDataTable)
        For Each obj As WholesalerAddressReadOnly In WholesalerAddressReadOnlyList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow = tableWholesalerAddressReadOnly.FindByID(obj.ID)
            If (Not (row) Is Nothing) Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row passed in; used when a parent wholesaler is removed so that all of its
    ''' addresses go with it.
    ''' </summary>
    Private Sub DeletetableWholesalerAddressReadOnlyRow(ByVal rows() As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow)
        For Each row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Same new/changed/deleted sequence as the wholesaler level, applied to one wholesaler's
    ''' addresses: inserts or overwrites for new items, updates of existing rows for changed items,
    ''' then deletions from the deleted list.
    ''' </summary>
    Private Sub LoadWholesalerAddressReadOnlyList(ByVal WholesalerAddressReadOnlyList As ServiceList(Of WholesalerAddressReadOnly), ByVal WholesalerAddressReadOnlyDeletedList As ServiceList(Of WholesalerAddressReadOnly), ByVal tableWholesalerAddressReadOnly As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyDataTable)
        For Each obj As WholesalerAddressReadOnly In WholesalerAddressReadOnlyList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.WholesalerDatasetReadOnly.WholesalerAddressReadOnlyRow
            Select Case True
                Case obj.isNew
                    ' Matching is by the address's own ID, not by Wholesaler_ID, so the parent
                    ' link is whatever value the object carries.
                    row = tableWholesalerAddressReadOnly.FindByID(obj.ID)
                    If (row Is Nothing) Then
                        row = tableWholesalerAddressReadOnly.NewRow()
                        UpdatetableWholesalerAddressReadOnlyRow(row, obj)
                        tableWholesalerAddressReadOnly.AddWholesalerAddressReadOnlyRow(row)
                    Else
                        UpdatetableWholesalerAddressReadOnlyRow(row, obj)
                    End If
                Case obj.isChanged
                    row = tableWholesalerAddressReadOnly.FindByID(obj.ID)
                    If (Not (row) Is Nothing) Then
                        UpdatetableWholesalerAddressReadOnlyRow(row, obj)
                    End If
            End Select
            tableWholesalerAddressReadOnly.FindByID(obj.ID)
        Next

        ' Deletions run after inserts and updates, so an address listed in both the current and
        ' deleted lists ends up deleted.
        DeletetableWholesalerAddressReadOnlyRow(WholesalerAddressReadOnlyDeletedList, tableWholesalerAddressReadOnly)
    End Sub
End Class

<DataContract()> _
Public Class WholesalersDatasetEntity

    Private _sessionID As Guid
    ''' <summary>
    ''' Initialized so that a newly constructed entity starts with empty lists rather than Nothing.
    ''' </summary>
    Private _WholesalerList As ServiceList(Of Wholesaler) = New ServiceList(Of Wholesaler)()
    Private _WholesalerDeletedList As ServiceList(Of Wholesaler) = New ServiceList(Of Wholesaler)()

    <DataMember()> _
    Public Overridable Property SessionID() As Guid
        Get
            Return _sessionID
        End Get
        Set
            _sessionID = Value
        End Set
    End Property


    <DataMember()> _
    Public Overridable Property WholesalerList() As ServiceList(Of Wholesaler)
        Get
            Return _WholesalerList
        End Get
        Set
            _WholesalerList = Value
        End Set
    End Property
    <DataMember()> _
    Public Overridable Property WholesalerDeletedList() As ServiceList(Of Wholesaler)
        Get
            Return _WholesalerDeletedList
        End Get
        Set
            _WholesalerDeletedList = Value
        End Set
    End Property

End Class
