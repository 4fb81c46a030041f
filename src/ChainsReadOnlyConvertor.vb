' Converts between the typed chains dataset and the chain entity graph in both directions.
' LoadDatasetIntoCollection builds a fresh entity and turns each live chain row into a
' VendorChainReadOnly, mapping database nulls to Nothing, String.Empty or Guid.Empty. It attaches
' the chain's address and contact rows through the dataset relations. LoadCollectionIntoDataset
' goes the other way: it inserts or updates each chain row by ID according to the object's isNew
' and isChanged flags, syncs that chain's addresses, and then deletes the rows named in the
' deleted list. Both entry points store the entity in the shared _entity field, which the private
' helpers read, so the entry point must set it first.
Imports TALMEBEX.Services.Base.BusinessObjects

Public Class ChainsReadOnlyConvertor

    ''' <summary>
    ''' Set by each public entry point and read by the private helpers; after
    ''' LoadDatasetIntoCollection it holds the same entity that was returned.
    ''' </summary>
    Private _entity As ChainsDatasetReadOnlyEntity
    Public Overridable Property Entity() As ChainsDatasetReadOnlyEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As ChainsDatasetReadOnlyEntity)
            _entity = value
        End Set
    End Property

    ''' <summary>
    ''' Always returns a new entity and replaces whatever Entity held before; a dataset with no
    ''' chain rows yields an entity whose lists are empty.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Services.VendorManagement.Datasets.ChainsDatasetReadOnly) As ChainsDatasetReadOnlyEntity

        ' Must be assigned before LoadVendorChainReadOnly runs, because that helper adds to
        ' _entity.VendorChainReadOnlyList.
        _entity = New ChainsDatasetReadOnlyEntity

        ' Load database tables into collections
        Dim tableVendorChainReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyDataTable = thisDataset.VendorChainReadOnly
        LoadVendorChainReadOnly(tableVendorChainReadOnly)
        Return _entity

    End Function

    ''' <summary>
    ''' Rows are changed in place in the given dataset and nothing is returned; AcceptChanges is not
    ''' called, so added, modified and deleted row states stay visible to whatever saves the dataset
    ''' next.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Services.VendorManagement.Datasets.ChainsDatasetReadOnly, ByVal entity As ChainsDatasetReadOnlyEntity)

        Me._entity = entity

        ' Load collections into database tables
        Dim tableVendorChainReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyDataTable = thisDataset.VendorChainReadOnly
        LoadVendorChainReadOnlyList(tableVendorChainReadOnly)


    End Sub

    ''' <summary>
    ''' Chains come from the table's Rows collection in order; children come from the generated
    ''' relation accessors, so only address and contact rows linked to each chain row are copied.
    ''' </summary>
    Private Sub LoadVendorChainReadOnly(ByVal tableVendorChainReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyDataTable)
        Dim VendorChainReadOnlyRows As System.Data.DataRowCollection = tableVendorChainReadOnly.Rows
        For Each row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow In VendorChainReadOnlyRows
            ' Rows already marked Deleted are skipped because reading their current values throws
            ' DeletedRowInaccessibleException.
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim obj As New VendorChainReadOnly
            obj.ID = row.ID
            obj.Name = row.Name
            ' A null owner becomes Guid.Empty rather than Nothing;
            ' UpdatetableVendorChainReadOnlyRow turns Guid.Empty back into a database null, so a
            ' null owner round-trips unchanged.
            If row.IsVOwn_IDNull Then
                obj.VOwn_ID = System.Guid.Empty
            Else
                obj.VOwn_ID = row.VOwn_ID
            End If
            obj.ChainTypeCd = row.ChainTypeCd
            If row.IsFFChainIDNull Then
                obj.FFChainID = Nothing
            Else
                obj.FFChainID = row.FFChainID
            End If
            obj.Status = row.Status
            If row.IsACHBankNameNull Then
                obj.ACHBankName = Nothing
            Else
                obj.ACHBankName = row.ACHBankName
            End If
            If row.IsACHRoutingNumberNull Then
                obj.ACHRoutingNumber = Nothing
            Else
                obj.ACHRoutingNumber = row.ACHRoutingNumber
            End If
            If row.IsACHAccountNumberNull Then
                obj.ACHAccountNumber = Nothing
            Else
                obj.ACHAccountNumber = row.ACHAccountNumber
            End If
            If row.IsTaxIDNull Then
                obj.TaxID = Nothing
            Else
                obj.TaxID = row.TaxID
            End If
            ' Unlike the other optional strings, a null account type code becomes String.Empty; on
            ' write-back both Nothing and empty become a database null, so either form round-trips
            ' to null.
            If row.IsACHAcctTypeCdNull Then
                obj.ACHAcctTypeCd = String.Empty
            Else
                obj.ACHAcctTypeCd = row.ACHAcctTypeCd
            End If

            ' Children go into the lists that the new chain object already owns; the generated
            ' Get...Rows accessors return arrays, which are empty when a chain has no children.
            LoadChainAddressReadOnly(row.GetChainAddressReadOnlyRows, obj.ChainAddressReadOnlyList)
            LoadChainContactReadOnly(row.GetChainContactReadOnlyRows, obj.ChainContactReadOnlyList)
            _entity.VendorChainReadOnlyList.Add(obj)
        Next
    End Sub
    ''' <summary>
    ''' Copies every column, including ID, from the object onto the row, so the same routine serves
    ''' a newly created row and an existing one. Optional strings that are Nothing or empty are
    ''' written as database nulls, so an empty string is never stored in those columns.
    ''' </summary>
    Private Sub UpdatetableVendorChainReadOnlyRow(ByVal row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow, ByVal obj As VendorChainReadOnly)
        row.ID = obj.ID
        row.Name = obj.Name
        ' Example: a VOwn_ID of Nothing and a VOwn_ID of Guid.Empty both end as a null column;
        ' only a non-empty Guid is written.
        If (obj.VOwn_ID.HasValue) Then
            If Not (obj.VOwn_ID.Equals(System.Guid.Empty)) Then
                row.VOwn_ID = obj.VOwn_ID.Value
            Else
                row.SetVOwn_IDNull()
            End If
        Else
            row.SetVOwn_IDNull()
        End If
        row.ChainTypeCd = obj.ChainTypeCd
        If (obj.FFChainID.HasValue) Then
            row.FFChainID = obj.FFChainID.Value
        Else
            row.SetFFChainIDNull()
        End If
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
        If Not String.IsNullOrEmpty(obj.TaxID) Then
            row.TaxID = obj.TaxID
        Else
            row.SetTaxIDNull()
        End If
        If Not String.IsNullOrEmpty(obj.ACHAcctTypeCd) Then
            row.ACHAcctTypeCd = obj.ACHAcctTypeCd
        Else
            row.SetACHAcctTypeCdNull()
        End If

    End Sub
    ''' <summary>
    ''' Deletes chain rows matched by ID from a list of objects; an object with no matching row is
    ''' ignored, so listing an ID twice has no further effect. Address rows are marked deleted
    ''' before their chain row.
    ''' </summary>
    Private Sub DeletetableVendorChainReadOnlyRow(ByVal VendorChainReadOnlyList As ServiceList(Of VendorChainReadOnly), ByVal tableVendorChainReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyDataTable)
        For Each obj As VendorChainReadOnly In VendorChainReadOnlyList
            Dim row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow = tableVendorChainReadOnly.FindByID(obj.ID)
            If row IsNot Nothing Then
                DeletetableChainAddressReadOnlyRow(row.GetChainAddressReadOnlyRows())
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Overload for rows already in hand, using the same order: the chain's address rows first,
    ''' then the chain row itself.
    ''' </summary>
    Private Sub DeletetableVendorChainReadOnlyRow(ByVal rows() As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow)
        For Each row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow In rows
            DeletetableChainAddressReadOnlyRow(row.GetChainAddressReadOnlyRows())
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Select Case True runs only the first case that matches, so an object flagged both new and
    ''' changed is handled as new. An object with neither flag leaves its row untouched, but its
    ''' addresses are still synced if the row exists.
    ''' </summary>
    Private Sub LoadVendorChainReadOnlyList(ByVal tableVendorChainReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyDataTable)
        For Each obj As VendorChainReadOnly In _entity.VendorChainReadOnlyList
            Select Case True
                Case obj.isNew
                    ' A new object whose ID already has a row is applied as an update, because
                    ' adding a second row with that ID would break the ID key that FindByID
                    ' searches.
                    Dim row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow = tableVendorChainReadOnly.FindByID(obj.ID)
                    If row Is Nothing Then
                        ' NewRow returns a detached row; its values are filled in before
                        ' AddVendorChainReadOnlyRow attaches it, so the table receives a complete
                        ' row.
                        row = CType(tableVendorChainReadOnly.NewRow, Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow)
                        UpdatetableVendorChainReadOnlyRow(row, obj)
                        tableVendorChainReadOnly.AddVendorChainReadOnlyRow(row)
                    Else
                        UpdatetableVendorChainReadOnlyRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.VendorChainReadOnlyRow = tableVendorChainReadOnly.FindByID(obj.ID)
                    ' A changed object with no matching row is skipped rather than inserted.
                    If row IsNot Nothing Then UpdatetableVendorChainReadOnlyRow(row, obj)
            End Select

            ' Addresses are synced only when the chain row exists after the step above, so a
            ' changed object without a row has its address changes skipped as well.
            If tableVendorChainReadOnly.FindByID(obj.ID) IsNot Nothing Then
                ' The address table is reached through the chain table's owning DataSet, so the
                ' chain table must belong to a ChainsDatasetReadOnly or the cast fails.
                Dim tableChainAddressReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyDataTable = CType(tableVendorChainReadOnly.DataSet, Services.VendorManagement.Datasets.ChainsDatasetReadOnly).ChainAddressReadOnly
                LoadChainAddressReadOnlyList(obj.ChainAddressReadOnlyList, obj.ChainAddressReadOnlyDeletedList, tableChainAddressReadOnly)
            End If
        Next
        ' Deletions run after every insert and update, so an ID present in both the live and
        ' deleted lists ends up deleted.
        DeletetableVendorChainReadOnlyRow(_entity.VendorChainReadOnlyDeletedList, tableVendorChainReadOnly)
    End Sub

    ''' <summary>
    ''' Appends one object per row without clearing the list first. A null AddressTypeCd becomes
    ''' String.Empty, while the other optional text becomes Nothing. City, State and ZipCode are
    ''' read without a null check, so a null in those columns makes the typed accessor throw.
    ''' </summary>
    Private Sub LoadChainAddressReadOnly(ByVal rows() As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow, ByVal ChainAddressReadOnlyList As ServiceList(Of ChainAddressReadOnly))
        For Each row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow In rows
            Dim obj As New ChainAddressReadOnly
            obj.ID = row.ID
            obj.Chain_ID = row.Chain_ID
            If row.IsAddressTypeCdNull Then
                obj.AddressTypeCd = String.Empty
            Else
                obj.AddressTypeCd = row.AddressTypeCd
            End If
            If row.IsStreetAddrLine1Null Then
                obj.StreetAddrLine1 = Nothing
            Else
                obj.StreetAddrLine1 = row.StreetAddrLine1
            End If
            If row.IsStreetAddrLine2Null Then
                obj.StreetAddrLine2 = Nothing
            Else
                obj.StreetAddrLine2 = row.StreetAddrLine2
            End If
            If row.IsLocationNull Then
                obj.Location = Nothing
            Else
                obj.Location = row.Location
            End If
            If row.IsSuiteNull Then
                obj.Suite = Nothing
            Else
                obj.Suite = row.Suite
            End If
            If row.IsPOBoxNull Then
                obj.POBox = Nothing
            Else
                obj.POBox = row.POBox
            End If
            obj.City = row.City
            obj.State = row.State
            obj.ZipCode = row.ZipCode
            If row.IsZipPlus4Null Then
                obj.ZipPlus4 = Nothing
            Else
                obj.ZipPlus4 = row.ZipPlus4
            End If
            If row.IsCountyNmNull Then
                obj.CountyNm = Nothing
            Else
                obj.CountyNm = row.CountyNm
            End If

            ChainAddressReadOnlyList.Add(obj)
        Next
    End Sub
    ''' <summary>
    ''' Mirrors LoadChainAddressReadOnly: optional strings that are Nothing or empty become database
    ''' nulls. Chain_ID is taken from the object, not from the chain row being processed.
    ''' </summary>
    Private Sub UpdatetableChainAddressReadOnlyRow(ByVal row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow, ByVal obj As ChainAddressReadOnly)
        row.ID = obj.ID
        row.Chain_ID = obj.Chain_ID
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

    End Sub
    ''' <summary>
    ''' Looks up each deleted object by ID in the address table and marks that row deleted; IDs with
    ''' no row are skipped.
    ''' </summary>
    Private Sub DeletetableChainAddressReadOnlyRow(ByVal ChainAddressReadOnlyList As ServiceList(Of ChainAddressReadOnly), ByVal tableChainAddressReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyDataTable)
        For Each obj As ChainAddressReadOnly In ChainAddressReadOnlyList
            Dim row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow = tableChainAddressReadOnly.FindByID(obj.ID)
            If row IsNot Nothing Then row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Marks every given row deleted; both chain delete overloads call it so that a chain's
    ''' addresses go before the chain row.
    ''' </summary>
    Private Sub DeletetableChainAddressReadOnlyRow(ByVal rows() As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow)
        For Each row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow In rows
            row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Applies the chain-level insert-or-update pattern to one chain's addresses, and processes the
    ''' deleted list last, after every insert and update.
    ''' </summary>
    Private Sub LoadChainAddressReadOnlyList(ByVal ChainAddressReadOnlyList As ServiceList(Of ChainAddressReadOnly), ByVal ChainAddressReadOnlyDeletedList As ServiceList(Of ChainAddressReadOnly), ByVal tableChainAddressReadOnly As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyDataTable)
        For Each obj As ChainAddressReadOnly In ChainAddressReadOnlyList
            Select Case True
                Case obj.isNew
                    Dim row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow = tableChainAddressReadOnly.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = CType(tableChainAddressReadOnly.NewRow, Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow)
                        UpdatetableChainAddressReadOnlyRow(row, obj)
                        tableChainAddressReadOnly.AddChainAddressReadOnlyRow(row)
                    Else
                        UpdatetableChainAddressReadOnlyRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow = tableChainAddressReadOnly.FindByID(obj.ID)
                    If row IsNot Nothing Then UpdatetableChainAddressReadOnlyRow(row, obj)
            End Select
            Dim ChainAddressReadOnlyRow As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainAddressReadOnlyRow = tableChainAddressReadOnly.FindByID(obj.ID)
        Next
        DeletetableChainAddressReadOnlyRow(ChainAddressReadOnlyDeletedList, tableChainAddressReadOnly)
    End Sub


    ''' <summary>
    ''' Null ContactTypeCd, BusPhoneAreaCd, BusFaxAreaCd and AddressTypeCd become String.Empty,
    ''' while the other optional columns become Nothing. FirstName and LastName are read without a
    ''' null check, so a null there makes the typed accessor throw.
    ''' </summary>
    Private Sub LoadChainContactReadOnly(ByVal rows() As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainContactReadOnlyRow, ByVal ChainContactReadOnlyList As ServiceList(Of ChainContactReadOnly))
        For Each row As Services.VendorManagement.Datasets.ChainsDatasetReadOnly.ChainContactReadOnlyRow In rows
            Dim obj As New ChainContactReadOnly
            obj.ID = row.ID
            obj.Chain_ID = row.Chain_ID
            obj.FirstName = row.FirstName
            obj.LastName = row.LastName
            If row.IsContactTypeCdNull Then
                obj.ContactTypeCd = String.Empty
            Else
                obj.ContactTypeCd = row.ContactTypeCd
            End If
            If row.IsContactTitleNull Then
                obj.ContactTitle = Nothing
            Else
                obj.ContactTitle = row.ContactTitle
            End If
            If row.IsBusPhoneNrNull Then
                obj.BusPhoneNr = Nothing
            Else
                obj.BusPhoneNr = row.BusPhoneNr
            End If
            If row.IsBusPhoneAreaCdNull Then
                obj.BusPhoneAreaCd = String.Empty
            Else
                obj.BusPhoneAreaCd = row.BusPhoneAreaCd
            End If
            If row.IsBusFaxNrNull Then
                obj.BusFaxNr = Nothing
            Else
                obj.BusFaxNr = row.BusFaxNr
            End If
            If row.IsBusFaxAreaCdNull Then
                obj.BusFaxAreaCd = String.Empty
            Else
                obj.BusFaxAreaCd = row.BusFaxAreaCd
            End If
            If row.IsEmailAddressNull Then
                obj.EmailAddress = Nothing
            Else
                obj.EmailAddress = row.EmailAddress
            End If
            If row.IsAddressTypeCdNull Then
                obj.AddressTypeCd = String.Empty
            Else
                obj.AddressTypeCd = row.AddressTypeCd
            End If
            ChainContactReadOnlyList.Add(obj)
        Next
    End Sub
End Class
