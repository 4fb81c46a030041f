' Converts owner data in both directions between the typed OwnerDataset returned by the data tier
' and the OwnerDatasetEntity object graph used by the presentation layer. Reading walks each
' non-deleted VendorOwner row and its related rows into objects: owner addresses, contacts, vendor
' list entries with their vendor addresses, and chain list entries. Database nulls become Nothing,
' String.Empty or Guid.Empty along the way. Writing walks the entity's owners, inserts or updates
' rows according to each object's isNew and isChanged flags, then does the same for that owner's
' addresses and contacts, and finally applies the deleted lists. Both public methods first store
' the entity in the shared Entity property, and the two top-level private loaders read it from
' there.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.VendorManagement.Datasets.OwnerDataset

Public Class OwnerConvertor

    ''' <summary>
    ''' Auto-implemented, so its backing field is _entity, which the methods below read and write
    ''' directly. It holds the entity from the most recent call of either public method, so two
    ''' conversions running on one instance at the same time would overwrite each other's entity.
    ''' </summary>
    Public Overridable Property Entity As OwnerDatasetEntity

    ' Load the dataset that is returned by data tier into a collection of business objects, which can be passed to the
    ' Presentation Layer
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As OwnerDataset) As OwnerDatasetEntity

        ' A fresh entity on every call, so an entity returned by an earlier call is not touched by
        ' this one.
        _entity = New OwnerDatasetEntity()

        ' Only the VendorOwner table is read here; every child table is reached through the
        ' relation accessors on each owner row.
        Dim tableVendorOwner As VendorOwnerDataTable = thisDataset.VendorOwner

        LoadVendorOwner(tableVendorOwner)

        Return _entity

    End Function

    ' Take the collection of business objects enclosed in the Entity object form the PL, and load them back to the given dataset. The dataset is then passed to 
    ' the data tier for updating
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As OwnerDataset, ByVal entity As OwnerDatasetEntity)

        ' Stores the caller's entity itself, so LoadVendorOwnerList reads the very lists the
        ' presentation layer filled, including the deleted lists.
        _entity = entity

        Dim tableVendorOwner As VendorOwnerDataTable = thisDataset.VendorOwner

        ' The dataset is changed in place. Row states set by the typed setters, NewRow/Add and
        ' Delete are what the caller then has in the dataset.
        LoadVendorOwnerList(tableVendorOwner)

    End Sub


    ''' <summary>
    ''' Builds one VendorOwner object per live row, fills its four child lists from related rows,
    ''' and appends it to _entity.VendorOwnerList. LoadDatasetIntoCollection must set _entity before
    ''' this runs.
    ''' </summary>
    Private Sub LoadVendorOwner(ByVal tableVendorOwner As VendorOwnerDataTable)
        For Each row As VendorOwnerRow In tableVendorOwner.Rows()
            ' In ADO.NET, reading a column of a Deleted row throws
            ' DeletedRowInaccessibleException, so such rows are skipped and deleted owners never
            ' reach the presentation layer.
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim obj As New VendorOwner
            With obj
                .ID = row.ID
                .Name = row.Name
                ' A typed column getter throws StrongTypingException when the value is DBNull, so
                ' each nullable column is tested with its IsXxxNull method before it is read.
                If row.IsAliasNameNull() Then
                    .AliasName = Nothing
                Else
                    .AliasName = row.AliasName
                End If
                .OwnershipTypeCd = row.OwnershipTypeCd
                If row.IsBusinessAreaCodeNull() Then
                    .BusinessAreaCode = Nothing
                Else
                    .BusinessAreaCode = row.BusinessAreaCode
                End If
                If row.IsBusPhoneNrNull() Then
                    .BusPhoneNr = Nothing
                Else
                    .BusPhoneNr = row.BusPhoneNr
                End If
                If row.IsBusPhoneExtNull() Then
                    .BusPhoneExt = Nothing
                Else
                    .BusPhoneExt = row.BusPhoneExt
                End If
                If row.IsBusFaxNrNull() Then
                    .BusFaxNr = Nothing
                Else
                    .BusFaxNr = row.BusFaxNr
                End If
                ' This column and ACHAcctTypeCd map null to String.Empty instead of Nothing. The
                ' writer treats both the same way, so a null fax area code comes back as
                ' String.Empty and is saved as null again.
                If row.IsBusFaxAreaCdNull() Then
                    .BusFaxAreaCd = String.Empty
                Else
                    .BusFaxAreaCd = row.BusFaxAreaCd
                End If
                If row.IsEmailAddressNull() Then
                    .EmailAddress = Nothing
                Else
                    .EmailAddress = row.EmailAddress
                End If
                If row.IsTaxIDNull() Then
                    .TaxID = Nothing
                Else
                    .TaxID = row.TaxID
                End If
                If row.IsACHBankNameNull() Then
                    .ACHBankName = Nothing
                Else
                    .ACHBankName = row.ACHBankName
                End If
                If row.IsACHRoutingNumberNull() Then
                    .ACHRoutingNumber = Nothing
                Else
                    .ACHRoutingNumber = row.ACHRoutingNumber
                End If
                If row.IsACHAccountNumberNull() Then
                    .ACHAccountNumber = Nothing
                Else
                    .ACHAccountNumber = row.ACHAccountNumber
                End If
                If row.IsCommentNull() Then
                    .Comment = Nothing
                Else
                    .Comment = row.Comment
                End If
                ' Status, the insert/modify IDs and both dates are read without a null test, so
                ' these columns are expected to be non-null.
                .Status = row.Status
                .InsertStfpID = row.InsertStfpID
                .InsertDt = row.InsertDt
                .ModifyStfpID = row.ModifyStfpID
                .ModifyDt = row.ModifyDt
                If row.IsACHAcctTypeCdNull() Then
                    .ACHAcctTypeCd = String.Empty
                Else
                    .ACHAcctTypeCd = row.ACHAcctTypeCd
                End If

                ' Child rows come through the typed relation accessors. LoadOwnerVendorList goes
                ' one level deeper and also loads each entry's VendorAddress rows.
                LoadOwnerAddress(row.GetOwnerAddressRows(), .OwnerAddressList)
                LoadOwnerContact(row.GetOwnerContactRows(), .OwnerContactList)
                LoadOwnerVendorList(row.GetOwnerVendorListRows(), .OwnerVendorListList)
                LoadOwnerChainList(row.GetOwnerChainListRows(), .OwnerChainListList)
                ' The owner is appended only after all of its child lists have been filled.
                _entity.VendorOwnerList.Add(obj)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Copies one VendorOwner object onto a row. It works the same for a detached new row and for a
    ''' row already in the table.
    ''' </summary>
    Private Sub UpdatetableVendorOwnerRow(ByVal row As VendorOwnerRow, ByVal obj As VendorOwner)
        ' For rows found with FindByID(obj.ID) this writes back the same key. For a new row it
        ' sets the key that AddVendorOwnerRow will index.
        row.ID = obj.ID
        row.Name = obj.Name
        ' IsNullOrEmpty means both Nothing and "" are stored as null. For example, an AliasName of
        ' "" is saved as null and comes back as Nothing on the next load.
        If Not String.IsNullOrEmpty(obj.AliasName) Then
            row.AliasName = obj.AliasName
        Else
            row.SetAliasNameNull()
        End If
        row.OwnershipTypeCd = obj.OwnershipTypeCd
        If Not String.IsNullOrEmpty(obj.BusinessAreaCode) Then
            row.BusinessAreaCode = obj.BusinessAreaCode
        Else
            row.SetBusinessAreaCodeNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusPhoneNr) Then
            row.BusPhoneNr = obj.BusPhoneNr
        Else
            row.SetBusPhoneNrNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusPhoneExt) Then
            row.BusPhoneExt = obj.BusPhoneExt
        Else
            row.SetBusPhoneExtNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusFaxNr) Then
            row.BusFaxNr = obj.BusFaxNr
        Else
            row.SetBusFaxNrNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusFaxAreaCd) Then
            row.BusFaxAreaCd = obj.BusFaxAreaCd
        Else
            row.SetBusFaxAreaCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.EmailAddress) Then
            row.EmailAddress = obj.EmailAddress
        Else
            row.SetEmailAddressNull()
        End If
        If Not String.IsNullOrEmpty(obj.TaxID) Then
            row.TaxID = obj.TaxID
        Else
            row.SetTaxIDNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHBankName) Then
            row.ACHBankName = obj.ACHBankName
        Else
            row.SetACHBankNameNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHRoutingNumber) Then
            row.ACHRoutingNumber = obj.ACHRoutingNumber
        Else
            row.SetACHRoutingNumberNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHAccountNumber) Then
            row.ACHAccountNumber = obj.ACHAccountNumber
        Else
            row.SetACHAccountNumberNull()
        End If
        If Not String.IsNullOrEmpty(obj.Comment) Then
            row.Comment = obj.Comment
        Else
            row.SetCommentNull()
        End If
        row.Status = obj.Status
        row.InsertStfpID = obj.InsertStfpID
        ' Only a new object gets the current UTC time as its insert date. Existing objects keep
        ' the InsertDt they were loaded with.
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' Worked cases: new gives InsertDt and ModifyDt both UtcNow (two separate calls, so they
        ' can differ slightly); changed only keeps InsertDt and sets ModifyDt to UtcNow; neither
        ' keeps both dates as loaded.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        If Not String.IsNullOrEmpty(obj.ACHAcctTypeCd) Then
            row.ACHAcctTypeCd = obj.ACHAcctTypeCd
        Else
            row.SetACHAcctTypeCdNull()
        End If
    End Sub

    ''' <summary>
    ''' Removes the row for each object in the owner's deleted list. Objects whose ID has no row in
    ''' the table are passed over without error.
    ''' </summary>
    Private Sub DeletetableVendorOwnerRow(ByVal VendorOwnerList As ServiceList(Of VendorOwner), ByVal tableVendorOwner As VendorOwnerDataTable)
        For Each obj As VendorOwner In VendorOwnerList
            Dim row As VendorOwnerRow
            row = tableVendorOwner.FindByID(obj.ID)
            If Not row Is Nothing Then
                ' Contact and address rows of the owner are deleted before the owner row, so none
                ' of them is left pointing at a deleted owner.
                DeletetableOwnerContactRow(row.GetOwnerContactRows)
                DeletetableOwnerAddressRow(row.GetOwnerAddressRows)
                ' DataRow.Delete removes a row still in the Added state from the table outright;
                ' any other row is marked Deleted.
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same cascade as the list overload, but driven by rows the caller already holds. No lookup by
    ''' ID is done.
    ''' </summary>
    Private Sub DeletetableVendorOwnerRow(ByVal rows As VendorOwnerRow())
        For Each row As VendorOwnerRow In rows
            DeletetableOwnerContactRow(row.GetOwnerContactRows)
            DeletetableOwnerAddressRow(row.GetOwnerAddressRows)
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Writes _entity.VendorOwnerList back into the table, then owner addresses and contacts, then
    ''' owner deletions. Vendor list and chain list entries are not written back here.
    ''' </summary>
    Private Sub LoadVendorOwnerList(ByVal tableVendorOwner As VendorOwnerDataTable)
        For Each obj As VendorOwner In _entity.VendorOwnerList
            ' Select Case True runs the first case whose value is True. An object that is both new
            ' and changed takes the insert path, and one that is neither writes no owner row.
            Select Case True
                Case obj.isNew
                    Dim row As VendorOwnerRow
                    row = tableVendorOwner.FindByID(obj.ID)
                    ' A new object whose ID already has a row is merged into that row rather than
                    ' added. Adding it would raise a ConstraintException for the duplicate key.
                    If row Is Nothing Then
                        ' NewRow returns a detached row. It is filled before AddVendorOwnerRow so
                        ' that the table's constraints are checked against the final values.
                        row = DirectCast(tableVendorOwner.NewRow(), VendorOwnerRow)
                        UpdatetableVendorOwnerRow(row, obj)
                        tableVendorOwner.AddVendorOwnerRow(row)
                    Else
                        'Duplicate row
                        UpdatetableVendorOwnerRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As VendorOwnerRow
                    row = tableVendorOwner.FindByID(obj.ID)
                    ' A changed object with no matching row is ignored; it is not inserted.
                    If Not row Is Nothing Then
                        UpdatetableVendorOwnerRow(row, obj)
                    End If
            End Select
            ' Children are written whenever the owner row exists, even for an unchanged owner. So
            ' a contact edited under an untouched owner is still saved. An owner with no row, such
            ' as a changed object missing from the table, has its child lists skipped.
            If Not tableVendorOwner.FindByID(obj.ID) Is Nothing Then
                '---- 1:M Table OwnerAddress ----'
                Dim tableOwnerAddress As OwnerAddressDataTable = DirectCast(tableVendorOwner.DataSet, OwnerDataset).OwnerAddress
                LoadOwnerAddressList(obj.OwnerAddressList, obj.OwnerAddressDeletedList, tableOwnerAddress)
                '---- 1:M Table OwnerContact ----'
                Dim tableOwnerContact As OwnerContactDataTable = DirectCast(tableVendorOwner.DataSet, OwnerDataset).OwnerContact
                LoadOwnerContactList(obj.OwnerContactList, obj.OwnerContactDeletedList, tableOwnerContact)
            End If
        Next
        ' Deletions run after all inserts and updates. An owner present in both lists is first
        ' written and then deleted.
        DeletetableVendorOwnerRow(_entity.VendorOwnerDeletedList, tableVendorOwner)
    End Sub

    ''' <summary>
    ''' Maps each owner address row to an OwnerAddress and appends it to the given list.
    ''' </summary>
    Private Sub LoadOwnerAddress(ByVal rows As OwnerAddressRow(), ByVal OwnerAddressList As ServiceList(Of OwnerAddress))
        For Each row As OwnerAddressRow In rows
            Dim obj As New OwnerAddress
            With obj
                .ID = row.ID
                .VOwn_ID = row.VOwn_ID
                ' A null AddressTypeCd becomes String.Empty, while the other nullable columns in
                ' this method become Nothing.
                If row.IsAddressTypeCdNull Then
                    .AddressTypeCd = String.Empty
                Else
                    .AddressTypeCd = row.AddressTypeCd
                End If
                If row.IsStreetAddrLine1Null Then
                    .StreetAddrLine1 = Nothing
                Else
                    .StreetAddrLine1 = row.StreetAddrLine1
                End If
                If row.IsStreetAddrLine2Null Then
                    .StreetAddrLine2 = Nothing
                Else
                    .StreetAddrLine2 = row.StreetAddrLine2
                End If
                If row.IsLocationNull Then
                    .Location = Nothing
                Else
                    .Location = row.Location
                End If
                If row.IsSuiteNull Then
                    .Suite = Nothing
                Else
                    .Suite = row.Suite
                End If
                If row.IsPOBoxNull Then
                    .POBox = Nothing
                Else
                    .POBox = row.POBox
                End If
                ' City, State and ZipCode are read without a null test here, although
                ' VendorAddress treats the same fields as nullable.
                .City = row.City
                .State = row.State
                .ZipCode = row.ZipCode
                If row.IsZipPlus4Null Then
                    .ZipPlus4 = Nothing
                Else
                    .ZipPlus4 = row.ZipPlus4
                End If
                If row.IsCountyNmNull Then
                    .CountyNm = Nothing
                Else
                    .CountyNm = row.CountyNm
                End If
                .InsertStfpID = row.InsertStfpID
                .InsertDt = row.InsertDt
                .ModifyStfpID = row.ModifyStfpID
                .ModifyDt = row.ModifyDt

                OwnerAddressList.Add(obj)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Mirror of LoadOwnerAddress. Empty or Nothing strings go to null, and the date rules match
    ''' UpdatetableVendorOwnerRow.
    ''' </summary>
    Private Sub UpdatetableOwnerAddressRow(ByVal row As OwnerAddressRow, ByVal obj As OwnerAddress)
        row.ID = obj.ID
        row.VOwn_ID = obj.VOwn_ID
        If Not String.IsNullOrEmpty(obj.AddressTypeCd) Then
            row.AddressTypeCd = obj.AddressTypeCd
        Else
            row.SetAddressTypeCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.StreetAddrLine1) Then
            row.StreetAddrLine1 = obj.StreetAddrLine1
        Else
            row.SetStreetAddrLine1Null()
        End If
        If Not String.IsNullOrEmpty(obj.StreetAddrLine2) Then
            row.StreetAddrLine2 = obj.StreetAddrLine2
        Else
            row.SetStreetAddrLine2Null()
        End If
        If Not String.IsNullOrEmpty(obj.Location) Then
            row.Location = obj.Location
        Else
            row.SetLocationNull()
        End If
        If Not String.IsNullOrEmpty(obj.Suite) Then
            row.Suite = obj.Suite
        Else
            row.SetSuiteNull()
        End If
        If Not String.IsNullOrEmpty(obj.POBox) Then
            row.POBox = obj.POBox
        Else
            row.SetPOBoxNull()
        End If
        ' City, State and ZipCode are copied straight across, so whatever the object holds,
        ' including Nothing, is assigned to the typed column.
        row.City = obj.City
        row.State = obj.State
        row.ZipCode = obj.ZipCode
        If Not String.IsNullOrEmpty(obj.ZipPlus4) Then
            row.ZipPlus4 = obj.ZipPlus4
        Else
            row.SetZipPlus4Null()
        End If
        If Not String.IsNullOrEmpty(obj.CountyNm) Then
            row.CountyNm = obj.CountyNm
        Else
            row.SetCountyNmNull()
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
    ''' Deletes the row for each object in an address deleted list, looked up by ID. IDs not found
    ''' are ignored.
    ''' </summary>
    Private Sub DeletetableOwnerAddressRow(ByVal OwnerAddressList As ServiceList(Of OwnerAddress), ByVal tableOwnerAddress As OwnerAddressDataTable)
        For Each obj As OwnerAddress In OwnerAddressList
            Dim row As OwnerAddressRow
            row = tableOwnerAddress.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row passed in. The owner cascade uses it with the rows from
    ''' GetOwnerAddressRows.
    ''' </summary>
    Private Sub DeletetableOwnerAddressRow(ByVal rows As OwnerAddressRow())
        For Each row As OwnerAddressRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Same insert/update/delete sequence as LoadVendorOwnerList, applied to one owner's addresses.
    ''' The deleted list is handled after all inserts and updates.
    ''' </summary>
    Private Sub LoadOwnerAddressList(ByVal OwnerAddressList As ServiceList(Of OwnerAddress), ByVal OwnerAddressDeletedList As ServiceList(Of OwnerAddress), ByVal tableOwnerAddress As OwnerAddressDataTable)
        For Each obj As OwnerAddress In OwnerAddressList
            Select Case True
                Case obj.isNew
                    Dim row As OwnerAddressRow
                    row = tableOwnerAddress.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = DirectCast(tableOwnerAddress.NewRow(), OwnerAddressRow)
                        UpdatetableOwnerAddressRow(row, obj)
                        tableOwnerAddress.AddOwnerAddressRow(row)
                    Else
                        'Duplicate row
                        UpdatetableOwnerAddressRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As OwnerAddressRow
                    row = tableOwnerAddress.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableOwnerAddressRow(row, obj)
                    End If
            End Select
        Next
        DeletetableOwnerAddressRow(OwnerAddressDeletedList, tableOwnerAddress)
    End Sub

    ''' <summary>
    ''' Maps each owner contact row to an OwnerContact. FirstName and LastName are read without a
    ''' null test. The area codes, ContactTypeCd and AddressTypeCd map null to String.Empty; the
    ''' other nullable columns map null to Nothing.
    ''' </summary>
    Private Sub LoadOwnerContact(ByVal rows As OwnerContactRow(), ByVal OwnerContactList As ServiceList(Of OwnerContact))
        For Each row As OwnerContactRow In rows
            Dim obj As New OwnerContact
            With obj
                .ID = row.ID
                .VOwn_id = row.VOwn_id
                .FirstName = row.FirstName
                .LastName = row.LastName
                If row.IsContactTypeCdNull Then
                    .ContactTypeCd = String.Empty
                Else
                    .ContactTypeCd = row.ContactTypeCd
                End If
                If row.IsContactTitleNull Then
                    .ContactTitle = Nothing
                Else
                    .ContactTitle = row.ContactTitle
                End If
                If row.IsBusPhoneNrNull Then
                    .BusPhoneNr = Nothing
                Else
                    .BusPhoneNr = row.BusPhoneNr
                End If
                If row.IsBusPhoneAreaCdNull Then
                    .BusPhoneAreaCd = String.Empty
                Else
                    .BusPhoneAreaCd = row.BusPhoneAreaCd
                End If
                If row.IsBusFaxNrNull Then
                    .BusFaxNr = Nothing
                Else
                    .BusFaxNr = row.BusFaxNr
                End If
                If row.IsBusFaxAreaCdNull Then
                    .BusFaxAreaCd = String.Empty
                Else
                    .BusFaxAreaCd = row.BusFaxAreaCd
                End If
                If row.IsEmailAddressNull Then
                    .EmailAddress = Nothing
                Else
                    .EmailAddress = row.EmailAddress
                End If
                If row.IsAddressTypeCdNull Then
                    .AddressTypeCd = String.Empty
                Else
                    .AddressTypeCd = row.AddressTypeCd
                End If
                .InsertStfpID = row.InsertStfpID
                .InsertDt = row.InsertDt
                .ModifyStfpID = row.ModifyStfpID
                .ModifyDt = row.ModifyDt

                OwnerContactList.Add(obj)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Mirror of LoadOwnerContact. Every nullable string column turns Nothing or "" into null, so
    ''' String.Empty values loaded from null are saved as null again.
    ''' </summary>
    Private Sub UpdatetableOwnerContactRow(ByVal row As OwnerContactRow, ByVal obj As OwnerContact)
        row.ID = obj.ID
        row.VOwn_id = obj.VOwn_id
        row.FirstName = obj.FirstName
        row.LastName = obj.LastName
        If Not String.IsNullOrEmpty(obj.ContactTypeCd) Then
            row.ContactTypeCd = obj.ContactTypeCd
        Else
            row.SetContactTypeCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.ContactTitle) Then
            row.ContactTitle = obj.ContactTitle
        Else
            row.SetContactTitleNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusPhoneNr) Then
            row.BusPhoneNr = obj.BusPhoneNr
        Else
            row.SetBusPhoneNrNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusPhoneAreaCd) Then
            row.BusPhoneAreaCd = obj.BusPhoneAreaCd
        Else
            row.SetBusPhoneAreaCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusFaxNr) Then
            row.BusFaxNr = obj.BusFaxNr
        Else
            row.SetBusFaxNrNull()
        End If
        If Not String.IsNullOrEmpty(obj.BusFaxAreaCd) Then
            row.BusFaxAreaCd = obj.BusFaxAreaCd
        Else
            row.SetBusFaxAreaCdNull()
        End If
        If Not String.IsNullOrEmpty(obj.EmailAddress) Then
            row.EmailAddress = obj.EmailAddress
        Else
            row.SetEmailAddressNull()
        End If
        If Not String.IsNullOrEmpty(obj.AddressTypeCd) Then
            row.AddressTypeCd = obj.AddressTypeCd
        Else
            row.SetAddressTypeCdNull()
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
    ''' Deletes the row for each object in a contact deleted list, found by ID. Missing IDs are
    ''' skipped.
    ''' </summary>
    Private Sub DeletetableOwnerContactRow(ByVal OwnerContactList As ServiceList(Of OwnerContact), ByVal tableOwnerContact As OwnerContactDataTable)
        For Each obj As OwnerContact In OwnerContactList
            Dim row As OwnerContactRow
            row = tableOwnerContact.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every contact row passed in. It is used when an owner row is deleted.
    ''' </summary>
    Private Sub DeletetableOwnerContactRow(ByVal rows As OwnerContactRow())
        For Each row As OwnerContactRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as LoadOwnerAddressList, for one owner's contacts: insert or merge new objects,
    ''' update changed ones that have a row, then apply the deleted list.
    ''' </summary>
    Private Sub LoadOwnerContactList(ByVal OwnerContactList As ServiceList(Of OwnerContact), ByVal OwnerContactDeletedList As ServiceList(Of OwnerContact), ByVal tableOwnerContact As OwnerContactDataTable)
        For Each obj As OwnerContact In OwnerContactList
            Select Case True
                Case obj.isNew
                    Dim row As OwnerContactRow
                    row = tableOwnerContact.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = DirectCast(tableOwnerContact.NewRow(), OwnerContactRow)
                        UpdatetableOwnerContactRow(row, obj)
                        tableOwnerContact.AddOwnerContactRow(row)
                    Else
                        'Duplicate row
                        UpdatetableOwnerContactRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As OwnerContactRow
                    row = tableOwnerContact.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableOwnerContactRow(row, obj)
                    End If
            End Select
        Next
        DeletetableOwnerContactRow(OwnerContactDeletedList, tableOwnerContact)
    End Sub

    ''' <summary>
    ''' Builds the owner's vendor list entries together with each entry's vendor addresses. Entries
    ''' flow only from the dataset into objects; this class writes none of them back.
    ''' </summary>
    Private Sub LoadOwnerVendorList(ByVal rows As OwnerVendorListRow(), ByVal OwnerVendorListList As ServiceList(Of OwnerVendorList))
        For Each row As OwnerVendorListRow In rows
            Dim obj As New OwnerVendorList
            With obj
                .ID = row.ID
                ' A null VOwn_ID, and below a null Chain_ID, is read as Guid.Empty.
                If row.IsVOwn_IDNull Then
                    .VOwn_ID = Guid.Empty
                Else
                    .VOwn_ID = row.VOwn_ID
                End If
                .FFVendorID = row.FFVendorID
                .StoreName = row.StoreName
                If row.IsStreetAddrLine1Null Then
                    .StreetAddrLine1 = Nothing
                Else
                    .StreetAddrLine1 = row.StreetAddrLine1
                End If
                If row.IsCityNull Then
                    .City = Nothing
                Else
                    .City = row.City
                End If
                .LA_ID = row.LA_ID
                If row.IsVendorStatusCdNull Then
                    .VendorStatusCd = String.Empty
                Else
                    .VendorStatusCd = row.VendorStatusCd
                End If
                If row.IsChain_IDNull Then
                    .Chain_ID = Guid.Empty
                Else
                    .Chain_ID = row.Chain_ID
                End If
                If row.IsACHDataCdNull Then
                    .ACHDataCd = String.Empty
                Else
                    .ACHDataCd = row.ACHDataCd
                End If
                .FFLocalAgencyID = row.FFLocalAgencyID
                .StatusCodeDc = row.StatusCodeDc
                ' Vendor addresses are loaded through the row's relation before the entry is added
                ' to the list.
                LoadVendorAddress(row.GetVendorAddressRows(), .VendorAddressList)
                OwnerVendorListList.Add(obj)
            End With
        Next
    End Sub
    ''' <summary>
    ''' Maps each vendor address row to a VendorAddress. AddressTypeCd, Vend_ID and AddressUseCd are
    ''' read without a null test; City, State and ZipCode are nullable here, unlike in owner
    ''' addresses.
    ''' </summary>
    Private Sub LoadVendorAddress(ByVal rows As VendorAddressRow(), ByVal VendorAddressList As ServiceList(Of VendorAddress))
        For Each row As VendorAddressRow In rows
            Dim obj As New VendorAddress
            With obj
                .ID = row.ID
                .AddressTypeCd = row.AddressTypeCd
                .Vend_ID = row.Vend_ID
                .AddressUseCd = row.AddressUseCd
                If row.IsStreetAddrLine1Null Then
                    .StreetAddrLine1 = Nothing
                Else
                    .StreetAddrLine1 = row.StreetAddrLine1
                End If
                If row.IsStreetAddrLine2Null Then
                    .StreetAddrLine2 = Nothing
                Else
                    .StreetAddrLine2 = row.StreetAddrLine2
                End If
                If row.IsLocationNull Then
                    .Location = Nothing
                Else
                    .Location = row.Location
                End If
                If row.IsSuiteNull Then
                    .Suite = Nothing
                Else
                    .Suite = row.Suite
                End If
                If row.IsPOBoxNull Then
                    .POBox = Nothing
                Else
                    .POBox = row.POBox
                End If
                If row.IsCityNull Then
                    .City = Nothing
                Else
                    .City = row.City
                End If
                If row.IsStateNull Then
                    .State = Nothing
                Else
                    .State = row.State
                End If
                If row.IsZipCodeNull Then
                    .ZipCode = Nothing
                Else
                    .ZipCode = row.ZipCode
                End If
                If row.IsZipPlus4Null Then
                    .ZipPlus4 = Nothing
                Else
                    .ZipPlus4 = row.ZipPlus4
                End If
                If row.IsCountyNmNull Then
                    .CountyNm = Nothing
                Else
                    .CountyNm = row.CountyNm
                End If
                .InsertStfpID = row.InsertStfpID
                .InsertDt = row.InsertDt
                .ModifyStfpID = row.ModifyStfpID
                .ModifyDt = row.ModifyDt
                If row.IsLocationDescriptionNull Then
                    .LocationDescription = Nothing
                Else
                    .LocationDescription = row.LocationDescription
                End If
                ' A null indicator becomes Nothing, which leaves the nullable property with no
                ' value. UpdatetableVendorAddressRow tests HasValue to write it back.
                If row.IsNoDistinctPhyAddrInNull Then
                    .NoDistinctPhyAddrIn = Nothing
                Else
                    .NoDistinctPhyAddrIn = row.NoDistinctPhyAddrIn
                End If

                VendorAddressList.Add(obj)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Mirror of LoadVendorAddress, with the same empty-to-null rule for strings and the same
    ''' insert/modify date rules as the other writers.
    ''' </summary>
    Private Sub UpdatetableVendorAddressRow(ByVal row As VendorAddressRow, ByVal obj As VendorAddress)
        row.ID = obj.ID
        row.AddressTypeCd = obj.AddressTypeCd
        row.Vend_ID = obj.Vend_ID
        row.AddressUseCd = obj.AddressUseCd
        If Not String.IsNullOrEmpty(obj.StreetAddrLine1) Then
            row.StreetAddrLine1 = obj.StreetAddrLine1
        Else
            row.SetStreetAddrLine1Null()
        End If
        If Not String.IsNullOrEmpty(obj.StreetAddrLine2) Then
            row.StreetAddrLine2 = obj.StreetAddrLine2
        Else
            row.SetStreetAddrLine2Null()
        End If
        If Not String.IsNullOrEmpty(obj.Location) Then
            row.Location = obj.Location
        Else
            row.SetLocationNull()
        End If
        If Not String.IsNullOrEmpty(obj.Suite) Then
            row.Suite = obj.Suite
        Else
            row.SetSuiteNull()
        End If
        If Not String.IsNullOrEmpty(obj.POBox) Then
            row.POBox = obj.POBox
        Else
            row.SetPOBoxNull()
        End If
        If Not String.IsNullOrEmpty(obj.City) Then
            row.City = obj.City
        Else
            row.SetCityNull()
        End If
        If Not String.IsNullOrEmpty(obj.State) Then
            row.State = obj.State
        Else
            row.SetStateNull()
        End If
        If Not String.IsNullOrEmpty(obj.ZipCode) Then
            row.ZipCode = obj.ZipCode
        Else
            row.SetZipCodeNull()
        End If
        If Not String.IsNullOrEmpty(obj.ZipPlus4) Then
            row.ZipPlus4 = obj.ZipPlus4
        Else
            row.SetZipPlus4Null()
        End If
        If Not String.IsNullOrEmpty(obj.CountyNm) Then
            row.CountyNm = obj.CountyNm
        Else
            row.SetCountyNmNull()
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
        If Not String.IsNullOrEmpty(obj.LocationDescription) Then
            row.LocationDescription = obj.LocationDescription
        Else
            row.SetLocationDescriptionNull()
        End If
        ' The indicator is nullable, so it is tested with HasValue rather than IsNullOrEmpty. A
        ' value present is written as is, and no value is written as null.
        If obj.NoDistinctPhyAddrIn.HasValue Then
            row.NoDistinctPhyAddrIn = obj.NoDistinctPhyAddrIn.Value
        Else
            row.SetNoDistinctPhyAddrInNull()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row for each object in a vendor address deleted list, found by ID. IDs with no
    ''' row are skipped.
    ''' </summary>
    Private Sub DeletetableVendorAddressRow(ByVal VendorAddressList As ServiceList(Of VendorAddress), ByVal tableVendorAddress As VendorAddressDataTable)
        For Each obj As VendorAddress In VendorAddressList
            Dim row As VendorAddressRow
            row = tableVendorAddress.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every vendor address row passed in, with no lookup by ID.
    ''' </summary>
    Private Sub DeletetableVendorAddressRow(ByVal rows As VendorAddressRow())
        For Each row As VendorAddressRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Insert/update/delete sequence for vendor addresses, in the same order as the owner address
    ''' and contact versions: new objects are added or merged, changed ones update an existing row,
    ''' and deletions come last.
    ''' </summary>
    Private Sub LoadVendorAddressList(ByVal VendorAddressList As ServiceList(Of VendorAddress), ByVal VendorAddressDeletedList As ServiceList(Of VendorAddress), ByVal tableVendorAddress As VendorAddressDataTable)
        For Each obj As VendorAddress In VendorAddressList
            Select Case True
                Case obj.isNew
                    Dim row As VendorAddressRow
                    row = tableVendorAddress.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = DirectCast(tableVendorAddress.NewRow(), VendorAddressRow)
                        UpdatetableVendorAddressRow(row, obj)
                        tableVendorAddress.AddVendorAddressRow(row)
                    Else
                        'Duplicate row
                        UpdatetableVendorAddressRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As VendorAddressRow
                    row = tableVendorAddress.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableVendorAddressRow(row, obj)
                    End If
            End Select
        Next
        DeletetableVendorAddressRow(VendorAddressDeletedList, tableVendorAddress)
    End Sub

    ''' <summary>
    ''' Builds the owner's chain list entries. Like the vendor list, they flow only from the dataset
    ''' into objects, since LoadVendorOwnerList writes back addresses and contacts alone.
    ''' </summary>
    Private Sub LoadOwnerChainList(ByVal rows As OwnerChainListRow(), ByVal OwnerChainListList As ServiceList(Of OwnerChainList))
        For Each row As OwnerChainListRow In rows
            Dim obj As New OwnerChainList
            With obj
                .ID = row.ID
                .ChainID = row.ChainID
                If row.IsFFChainIDNull Then
                    .FFChainID = Nothing
                Else
                    .FFChainID = row.FFChainID
                End If
                .Name = row.Name
                If row.IsStreetAddrLine1Null Then
                    .StreetAddrLine1 = Nothing
                Else
                    .StreetAddrLine1 = row.StreetAddrLine1
                End If
                If row.IsCityNull Then
                    .City = Nothing
                Else
                    .City = row.City
                End If
                .Status = row.Status
                If row.IsVendorCountNull Then
                    .VendorCount = Nothing
                Else
                    .VendorCount = row.VendorCount
                End If

                OwnerChainListList.Add(obj)
            End With
        Next
    End Sub

End Class
