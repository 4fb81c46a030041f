' Converts owner data between a typed read-only dataset and an OwnerDatasetReadOnlyEntity of
' business objects, in both directions. LoadDatasetIntoCollection walks each owner row, builds a
' VendorOwnerReadOnly and fills its address and contact lists from that row's child rows.
' LoadCollectionIntoDataset goes the other way for the owner table only: new and changed objects
' are written into rows matched by ID, then objects in the deleted list have their rows deleted.
' Both entry points first set the shared Entity property, which the private helpers read, so the
' helpers only work after one of those two calls.
Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.Base.BroadcastExceptions
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Handles all conversion of business object collections into datasets as well
''' as datasets into business object collections.
''' </summary>
''' <remarks></remarks>
Public Class OwnersReadOnlyConvertor

    ''' <summary>
    ''' The private helpers read and add to this entity through its generated _entity field, and
    ''' after either load call it holds the entity last used.
    ''' </summary>
    Public Overridable Property Entity As OwnerDatasetReadOnlyEntity

    ''' <summary>
    ''' Each call starts from a new, empty entity, so nothing from an earlier call is merged in; the
    ''' returned object is the same one Entity now holds.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As OwnerDatasetReadOnly) As OwnerDatasetReadOnlyEntity
        ' Create the collection header
        _entity = New OwnerDatasetReadOnlyEntity

        ' Populate the Entity 
        Dim tableVendorOwnerReadOnly As OwnerDatasetReadOnly.VendorOwnerReadOnlyDataTable = thisDataset.VendorOwnerReadOnly
        LoadVendorOwnerReadOnly(tableVendorOwnerReadOnly)

        Return _entity

    End Function

    ''' <summary>
    ''' Keeps the caller's entity object itself, so Entity afterwards refers to it; the dataset is
    ''' changed in place and nothing is returned.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As OwnerDatasetReadOnly, ByVal entity As OwnerDatasetReadOnlyEntity)
        _entity = entity

        Dim tableVendorOwnerReadOnly As OwnerDatasetReadOnly.VendorOwnerReadOnlyDataTable = thisDataset.VendorOwnerReadOnly
        LoadVendorOwnerReadOnlyList(tableVendorOwnerReadOnly)

    End Sub

    ''' <summary>
    ''' Rows marked deleted are skipped because reading their field values throws in ADO.NET; every
    ''' other row becomes one object whose address and contact lists are filled from the rows
    ''' related to it, and which is then appended to the entity's list.
    ''' </summary>
    Private Sub LoadVendorOwnerReadOnly(ByVal tableVendorOwnerReadOnly As OwnerDatasetReadOnly.VendorOwnerReadOnlyDataTable)
        ' Populate the Entity 
        Dim rowVendorOwnerReadOnly As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow
        For Each rowVendorOwnerReadOnly In tableVendorOwnerReadOnly.Rows
            If rowVendorOwnerReadOnly.RowState = DataRowState.Deleted Then Continue For

            ' Create the VendorOwnerReadOnly business object
            Dim VendorOwnerReadOnly As New VendorOwnerReadOnly

            VendorOwnerReadOnly.ID = rowVendorOwnerReadOnly.ID
            VendorOwnerReadOnly.Name = rowVendorOwnerReadOnly.Name
            ' Typed rows throw when a null column is read directly, so each nullable column is
            ' checked first, and text fields map null to Nothing.
            If rowVendorOwnerReadOnly.IsAliasNameNull Then
                VendorOwnerReadOnly.AliasName = Nothing
            Else
                VendorOwnerReadOnly.AliasName = rowVendorOwnerReadOnly.AliasName
            End If
            VendorOwnerReadOnly.OwnershipTypeCd = rowVendorOwnerReadOnly.OwnershipTypeCd
            VendorOwnerReadOnly.Status = rowVendorOwnerReadOnly.Status
            If rowVendorOwnerReadOnly.IsACHBankNameNull Then
                VendorOwnerReadOnly.ACHBankName = Nothing
            Else
                VendorOwnerReadOnly.ACHBankName = rowVendorOwnerReadOnly.ACHBankName
            End If
            If rowVendorOwnerReadOnly.IsACHRoutingNumberNull Then
                VendorOwnerReadOnly.ACHRoutingNumber = Nothing
            Else
                VendorOwnerReadOnly.ACHRoutingNumber = rowVendorOwnerReadOnly.ACHRoutingNumber
            End If
            If rowVendorOwnerReadOnly.IsACHAccountNumberNull Then
                VendorOwnerReadOnly.ACHAccountNumber = Nothing
            Else
                VendorOwnerReadOnly.ACHAccountNumber = rowVendorOwnerReadOnly.ACHAccountNumber
            End If
            ' Unlike the other nullable text fields, a null account type code becomes
            ' String.Empty; UpdatetableVendorOwnerReadOnlyRow writes an empty value back as null,
            ' so the round trip stays null.
            If rowVendorOwnerReadOnly.IsACHAcctTypeCdNull Then
                VendorOwnerReadOnly.ACHAcctTypeCd = String.Empty
            Else
                VendorOwnerReadOnly.ACHAcctTypeCd = rowVendorOwnerReadOnly.ACHAcctTypeCd
            End If

            ' Load related data into this business object.
            LoadOwnerAddressReadOnly(rowVendorOwnerReadOnly.GetOwnerAddressReadOnlyRows, VendorOwnerReadOnly.OwnerAddressReadOnlyList)

            ' Load related data into this business object.
            LoadOwnerContactReadOnly(rowVendorOwnerReadOnly.GetOwnerContactReadOnlyRows, VendorOwnerReadOnly.OwnerContactReadOnlyList)

            ' Add VendorOwnerReadOnly to the collection entity
            _entity.VendorOwnerReadOnlyList.Add(VendorOwnerReadOnly)

        Next

    End Sub

    ''' <summary>
    ''' Copies an object into a row field by field; for every nullable text column both Nothing and
    ''' an empty string set the column to null, so an AliasName of "" is stored as null and reloads
    ''' as Nothing. Name, OwnershipTypeCd and Status are assigned without a check.
    ''' </summary>
    Private Sub UpdatetableVendorOwnerReadOnlyRow(ByVal row As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow, ByVal obj As VendorOwnerReadOnly)
        row.ID = obj.ID
        row.Name = obj.Name
        If Not String.IsNullOrEmpty(obj.AliasName) Then
            row.AliasName = obj.AliasName
        Else
            row.SetAliasNameNull()
        End If
        row.OwnershipTypeCd = obj.OwnershipTypeCd
        row.Status = obj.Status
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
        If Not String.IsNullOrEmpty(obj.ACHAcctTypeCd) Then
            row.ACHAcctTypeCd = obj.ACHAcctTypeCd
        Else
            row.SetACHAcctTypeCdNull()
        End If
    End Sub

    ''' <summary>
    ''' Looks each deleted object's row up by ID and marks it deleted; objects with no matching row
    ''' are skipped without error.
    ''' </summary>
    Private Sub DeletetableVendorOwnerReadOnlyRow(ByVal VendorOwnerReadOnlyList As ServiceList(Of VendorOwnerReadOnly), ByVal tableVendorOwnerReadOnly As OwnerDatasetReadOnly.VendorOwnerReadOnlyDataTable)
        For Each obj As VendorOwnerReadOnly In VendorOwnerReadOnlyList
            Dim row As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow = tableVendorOwnerReadOnly.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Marks every row in the given array deleted; in ADO.NET a row only added since the last
    ''' AcceptChanges is removed outright instead of being kept as deleted.
    ''' </summary>
    Private Sub DeletetableVendorOwnerReadOnlyRow(ByVal rows() As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow)
        Dim row As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow
        For Each row In rows
            row.Delete()
        Next

    End Sub

    ''' <summary>
    ''' Writes the entity's owners back into the table; child address and contact lists are not
    ''' written here. Select Case True runs the first case whose condition is true, so isNew is
    ''' tested before isChanged and an object that is neither is left alone. Deletions run after all
    ''' adds and updates, so an object found in both lists ends with its row deleted.
    ''' </summary>
    Private Sub LoadVendorOwnerReadOnlyList(ByVal tableVendorOwnerReadOnly As OwnerDatasetReadOnly.VendorOwnerReadOnlyDataTable)
        For Each obj As VendorOwnerReadOnly In _entity.VendorOwnerReadOnlyList
            Select Case True
                Case obj.isNew
                    Dim row As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow = tableVendorOwnerReadOnly.FindByID(obj.ID)
                    ' FindByID looks up by key, so an object flagged new whose ID is already in
                    ' the table updates that row instead of adding a second row with the same key.
                    If row Is Nothing Then
                        ' Row doesn't exist so create a new row
                        row = tableVendorOwnerReadOnly.NewRow
                        UpdatetableVendorOwnerReadOnlyRow(row, obj)
                        ' The row is filled before it is added, so its values are already in place
                        ' when it joins the table.
                        tableVendorOwnerReadOnly.AddVendorOwnerReadOnlyRow(row)
                    Else
                        ' Row already exists so update current row, could happen if datasource puts in blank row
                        UpdatetableVendorOwnerReadOnlyRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow = tableVendorOwnerReadOnly.FindByID(obj.ID)
                    ' A changed object with no matching row is skipped rather than added.
                    If row IsNot Nothing Then
                        ' Row already exists so update current row
                        UpdatetableVendorOwnerReadOnlyRow(row, obj)
                    End If
            End Select

            Dim row1 As OwnerDatasetReadOnly.VendorOwnerReadOnlyRow = tableVendorOwnerReadOnly.FindByID(obj.ID)
        Next
        ' Now delete all the deleted Parent objects
        DeletetableVendorOwnerReadOnlyRow(_entity.VendorOwnerReadOnlyDeletedList, tableVendorOwnerReadOnly)
    End Sub
    ''' <summary>
    ''' Builds one object per child address row and appends it to the given list without clearing
    ''' it, so calling this twice on the same list duplicates entries. A null address type code
    ''' becomes String.Empty and other nullable text becomes Nothing; City, State and ZipCode are
    ''' read with no null check, so rows reaching here are expected to hold them.
    ''' </summary>
    Private Sub LoadOwnerAddressReadOnly(ByVal rows() As OwnerDatasetReadOnly.OwnerAddressReadOnlyRow, ByVal OwnerAddressReadOnlyList As ServiceList(Of OwnerAddressReadOnly))
        ' Populate the Entity 
        Dim rowOwnerAddressReadOnly As OwnerDatasetReadOnly.OwnerAddressReadOnlyRow
        For Each rowOwnerAddressReadOnly In rows

            ' Create the OwnerAddressReadOnly business object
            Dim OwnerAddressReadOnly As New OwnerAddressReadOnly

            OwnerAddressReadOnly.ID = rowOwnerAddressReadOnly.ID
            OwnerAddressReadOnly.VOwn_ID = rowOwnerAddressReadOnly.VOwn_ID
            If rowOwnerAddressReadOnly.IsAddressTypeCdNull Then
                OwnerAddressReadOnly.AddressTypeCd = String.Empty
            Else
                OwnerAddressReadOnly.AddressTypeCd = rowOwnerAddressReadOnly.AddressTypeCd
            End If

            If rowOwnerAddressReadOnly.IsStreetAddrLine1Null Then
                OwnerAddressReadOnly.StreetAddrLine1 = Nothing
            Else
                OwnerAddressReadOnly.StreetAddrLine1 = rowOwnerAddressReadOnly.StreetAddrLine1
            End If
            If rowOwnerAddressReadOnly.IsStreetAddrLine2Null Then
                OwnerAddressReadOnly.StreetAddrLine2 = Nothing
            Else
                OwnerAddressReadOnly.StreetAddrLine2 = rowOwnerAddressReadOnly.StreetAddrLine2
            End If
            If rowOwnerAddressReadOnly.IsLocationNull Then
                OwnerAddressReadOnly.Location = Nothing
            Else
                OwnerAddressReadOnly.Location = rowOwnerAddressReadOnly.Location
            End If
            If rowOwnerAddressReadOnly.IsSuiteNull Then
                OwnerAddressReadOnly.Suite = Nothing
            Else
                OwnerAddressReadOnly.Suite = rowOwnerAddressReadOnly.Suite
            End If
            If rowOwnerAddressReadOnly.IsPOBoxNull Then
                OwnerAddressReadOnly.POBox = Nothing
            Else
                OwnerAddressReadOnly.POBox = rowOwnerAddressReadOnly.POBox
            End If
            OwnerAddressReadOnly.City = rowOwnerAddressReadOnly.City
            OwnerAddressReadOnly.State = rowOwnerAddressReadOnly.State
            OwnerAddressReadOnly.ZipCode = rowOwnerAddressReadOnly.ZipCode
            If rowOwnerAddressReadOnly.IsZipPlus4Null Then
                OwnerAddressReadOnly.ZipPlus4 = Nothing
            Else
                OwnerAddressReadOnly.ZipPlus4 = rowOwnerAddressReadOnly.ZipPlus4
            End If
            If rowOwnerAddressReadOnly.IsCountyNmNull Then
                OwnerAddressReadOnly.CountyNm = Nothing
            Else
                OwnerAddressReadOnly.CountyNm = rowOwnerAddressReadOnly.CountyNm
            End If

            ' Add OwnerAddressReadOnly to the collection entity
            OwnerAddressReadOnlyList.Add(OwnerAddressReadOnly)

        Next
    End Sub
    ''' <summary>
    ''' Works like LoadOwnerAddressReadOnly for contact rows: the type codes and both area codes map
    ''' null to String.Empty, other nullable text maps to Nothing, and FirstName and LastName are
    ''' read without a null check.
    ''' </summary>
    Private Sub LoadOwnerContactReadOnly(ByVal rows() As OwnerDatasetReadOnly.OwnerContactReadOnlyRow, ByVal OwnerContactReadOnlyList As ServiceList(Of OwnerContactReadOnly))
        ' Populate the Entity 
        Dim rowOwnerContactReadOnly As OwnerDatasetReadOnly.OwnerContactReadOnlyRow
        For Each rowOwnerContactReadOnly In rows

            ' Create the OwnerContactReadOnly business object
            Dim OwnerContactReadOnly As New OwnerContactReadOnly

            OwnerContactReadOnly.ID = rowOwnerContactReadOnly.ID
            OwnerContactReadOnly.VOwn_id = rowOwnerContactReadOnly.VOwn_id
            OwnerContactReadOnly.FirstName = rowOwnerContactReadOnly.FirstName
            OwnerContactReadOnly.LastName = rowOwnerContactReadOnly.LastName
            If rowOwnerContactReadOnly.IsContactTypeCdNull Then
                OwnerContactReadOnly.ContactTypeCd = String.Empty
            Else
                OwnerContactReadOnly.ContactTypeCd = rowOwnerContactReadOnly.ContactTypeCd
            End If
            If rowOwnerContactReadOnly.IsContactTitleNull Then
                OwnerContactReadOnly.ContactTitle = Nothing
            Else
                OwnerContactReadOnly.ContactTitle = rowOwnerContactReadOnly.ContactTitle
            End If
            If rowOwnerContactReadOnly.IsBusPhoneNrNull Then
                OwnerContactReadOnly.BusPhoneNr = Nothing
            Else
                OwnerContactReadOnly.BusPhoneNr = rowOwnerContactReadOnly.BusPhoneNr
            End If
            If rowOwnerContactReadOnly.IsBusPhoneAreaCdNull Then
                OwnerContactReadOnly.BusPhoneAreaCd = String.Empty
            Else
                OwnerContactReadOnly.BusPhoneAreaCd = rowOwnerContactReadOnly.BusPhoneAreaCd
            End If
            If rowOwnerContactReadOnly.IsBusFaxNrNull Then
                OwnerContactReadOnly.BusFaxNr = Nothing
            Else
                OwnerContactReadOnly.BusFaxNr = rowOwnerContactReadOnly.BusFaxNr
            End If
            If rowOwnerContactReadOnly.IsBusFaxAreaCdNull Then
                OwnerContactReadOnly.BusFaxAreaCd = String.Empty
            Else
                OwnerContactReadOnly.BusFaxAreaCd = rowOwnerContactReadOnly.BusFaxAreaCd
            End If
            If rowOwnerContactReadOnly.IsEmailAddressNull Then
                OwnerContactReadOnly.EmailAddress = Nothing
            Else
                OwnerContactReadOnly.EmailAddress = rowOwnerContactReadOnly.EmailAddress
            End If
            If rowOwnerContactReadOnly.IsAddressTypeCdNull Then
                OwnerContactReadOnly.AddressTypeCd = String.Empty
            Else
                OwnerContactReadOnly.AddressTypeCd = rowOwnerContactReadOnly.AddressTypeCd
            End If

            ' Add OwnerContactReadOnly to the collection entity
            OwnerContactReadOnlyList.Add(OwnerContactReadOnly)

        Next
    End Sub
    
End Class
