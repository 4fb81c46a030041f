''' <summary>
''' Converts vendor chain data in both directions between a typed ChainsDataset and a
''' ChainsDatasetEntity object graph. LoadDatasetIntoCollection builds a fresh entity from every
''' non-deleted VendorChain row, then attaches each chain's vendor lists (with their read-only
''' addresses), contacts and addresses through the dataset's child relations.
''' LoadCollectionIntoDataset runs the other way, one table at a time. For chains, contacts and
''' addresses it inserts rows for new objects and updates rows for changed ones, then deletes the
''' rows named in the matching deleted lists; vendor lists are never written back. Both entry points
''' share state through _entity, so every helper reads or fills whatever entity the last call set.
''' On load, DB nulls become Nothing, String.Empty or Guid.Empty; on save, empty text and Guid.Empty
''' become nulls again.
''' </summary>
Public Class ChainsConvertor

    ''' <summary>
    ''' Holds the entity that the last LoadDatasetIntoCollection call built or the last
    ''' LoadCollectionIntoDataset call received; the private load and write helpers reach the entity
    ''' through this field rather than through a parameter.
    ''' </summary>
    Private _entity As ChainsDatasetEntity
    Public Overridable Property Entity() As ChainsDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As ChainsDatasetEntity)
            _entity = value
        End Set
    End Property

    ''' <summary>
    ''' Always starts a new entity, so each call yields an independent graph and replaces whatever
    ''' Entity held before. Only the VendorChain table is walked directly; the other tables are
    ''' reached through each chain row's child relations.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As Datasets.ChainsDataset) As ChainsDatasetEntity
        _entity = New ChainsDatasetEntity
        Dim tableVendorChain As Datasets.ChainsDataset.VendorChainDataTable = thisDataset.VendorChain
        LoadVendorChain(tableVendorChain)
        Return _entity
    End Function

    ''' <summary>
    ''' Writes the given entity's changes into an existing dataset and does not call AcceptChanges,
    ''' so the Added, Modified and Deleted row states are left for whatever persists the dataset.
    ''' The passed entity also becomes Entity.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As Datasets.ChainsDataset, ByVal entity As ChainsDatasetEntity)
        _entity = entity
        Dim tableVendorChain As Datasets.ChainsDataset.VendorChainDataTable = thisDataset.VendorChain
        LoadVendorChainList(tableVendorChain)
    End Sub

    Private Sub LoadVendorChain(ByVal tableVendorChain As Datasets.ChainsDataset.VendorChainDataTable)
        For Each row As Datasets.ChainsDataset.VendorChainRow In tableVendorChain.Rows
            ' Deleted rows are skipped because a deleted DataRow has no current version, and
            ' reading its columns would throw.
            If row.RowState = DataRowState.Deleted Then Continue For
            Dim newVendorChain As New VendorChain
            newVendorChain.ID = row.ID
            newVendorChain.Name = row.Name
            ' A null owner ID loads as Guid.Empty, not Nothing; UpdatetableVendorChainRow turns
            ' Guid.Empty back into a null, so the value survives a round trip.
            If row.IsVOwn_IDNull Then
                newVendorChain.VOwn_ID = System.Guid.Empty
            Else
                newVendorChain.VOwn_ID = row.VOwn_ID
            End If
            newVendorChain.ChainTypeCd = row.ChainTypeCd
            If row.IsBusinessAreaCodeNull Then
                newVendorChain.BusinessAreaCode = Nothing
            Else
                newVendorChain.BusinessAreaCode = row.BusinessAreaCode
            End If
            If row.IsBusPhoneNrNull Then
                newVendorChain.BusPhoneNr = Nothing
            Else
                newVendorChain.BusPhoneNr = row.BusPhoneNr
            End If
            If row.IsBusPhoneExtNull Then
                newVendorChain.BusPhoneExt = Nothing
            Else
                newVendorChain.BusPhoneExt = row.BusPhoneExt
            End If
            If row.IsBusFaxNrNull Then
                newVendorChain.BusFaxNr = Nothing
            Else
                newVendorChain.BusFaxNr = row.BusFaxNr
            End If
            ' Code columns such as this one load a null as String.Empty, while other text columns
            ' load Nothing. The write side treats both as null: a DBNull BusFaxAreaCd loads as ""
            ' and is saved back through SetBusFaxAreaCdNull.
            If row.IsBusFaxAreaCdNull Then
                newVendorChain.BusFaxAreaCd = String.Empty
            Else
                newVendorChain.BusFaxAreaCd = row.BusFaxAreaCd
            End If
            If row.IsEmailAddressNull Then
                newVendorChain.EmailAddress = Nothing
            Else
                newVendorChain.EmailAddress = row.EmailAddress
            End If
            If row.IsTaxIDNull Then
                newVendorChain.TaxID = Nothing
            Else
                newVendorChain.TaxID = row.TaxID
            End If
            If row.IsFFChainIDNull Then
                newVendorChain.FFChainID = Nothing
            Else
                newVendorChain.FFChainID = row.FFChainID
            End If
            If row.IsACHBankNameNull Then
                newVendorChain.ACHBankName = Nothing
            Else
                newVendorChain.ACHBankName = row.ACHBankName
            End If
            If row.IsACHRoutingNumberNull Then
                newVendorChain.ACHRoutingNumber = Nothing
            Else
                newVendorChain.ACHRoutingNumber = row.ACHRoutingNumber
            End If
            If row.IsACHAccountNumberNull Then
                newVendorChain.ACHAccountNumber = Nothing
            Else
                newVendorChain.ACHAccountNumber = row.ACHAccountNumber
            End If
            ' These columns have no null check, and a typed row property throws if its column
            ' holds DBNull, so the table must keep them filled.
            newVendorChain.Status = row.Status
            newVendorChain.InsertStfpID = row.InsertStfpID
            ' The audit dates are copied as stored; they are only restamped when the chain is
            ' written back.
            newVendorChain.InsertDt = row.InsertDt
            newVendorChain.ModifyStfpID = row.ModifyStfpID
            newVendorChain.ModifyDt = row.ModifyDt
            If row.IsACHAcctTypeCdNull Then
                newVendorChain.ACHAcctTypeCd = String.Empty
            Else
                newVendorChain.ACHAcctTypeCd = row.ACHAcctTypeCd
            End If
            ' Children come from this row's relations, so only rows linked to this chain's key are
            ' attached; vendor lists carry their own read-only addresses one level further down.
            LoadVendorList(row.GetVendorListRows, newVendorChain.VendorListList)
            LoadChainContact(row.GetChainContactRows, newVendorChain.ChainContactList)
            LoadChainAddress(row.GetChainAddressRows, newVendorChain.ChainAddressList)

            ' Chains are added in table order, so VendorChainList follows the row order of the
            ' VendorChain table.
            _entity.VendorChainList.Add(newVendorChain)
        Next
    End Sub

    ''' <summary>
    ''' Copies one VendorChain into a row, whether the row was just created or already sits in the
    ''' table. Every column is overwritten, so a partly filled object clears the optional columns it
    ''' leaves empty.
    ''' </summary>
    Private Sub UpdatetableVendorChainRow(ByVal row As Datasets.ChainsDataset.VendorChainRow, ByVal obj As VendorChain)
        row.ID = obj.ID
        row.Name = obj.Name
        ' A missing owner ID and Guid.Empty are both stored as null, matching how LoadVendorChain
        ' reads a null.
        If obj.VOwn_ID.HasValue Then
            If Not obj.VOwn_ID.Equals(Guid.Empty) Then
                row.VOwn_ID = obj.VOwn_ID.Value
            Else
                row.SetVOwn_IDNull()
            End If
        Else
            row.SetVOwn_IDNull()
        End If
        row.ChainTypeCd = obj.ChainTypeCd
        ' For these optional text columns, Nothing and "" both become null, so an empty string is
        ' never written to them.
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
        ' Unlike the text columns, only a missing value becomes null here; any value that is
        ' present, including a default one, is written.
        If obj.FFChainID.HasValue Then
            row.FFChainID = obj.FFChainID.Value
        Else
            row.SetFFChainIDNull()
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
        row.Status = obj.Status
        row.InsertStfpID = obj.InsertStfpID
        ' A new object gets the current UTC time as its insert date whatever it carries; an
        ' existing object keeps its stored insert date.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is restamped for new or changed objects. LoadVendorChainList calls this method
        ' only for such objects, so the else branch is not reached from there.
        If (obj.isChanged Or obj.isNew) Then
            row.ModifyDt = DateTime.UtcNow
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
    ''' Deletes each listed chain that still has a row, removing its addresses and contacts first
    ''' and then the chain row. IDs without a row are ignored, so a chain that never reached the
    ''' table does no harm.
    ''' </summary>
    Private Sub DeletetableVendorChainRow(ByVal VendorChainList As Base.BusinessObjects.ServiceList(Of VendorChain), ByVal tableVendorChain As Datasets.ChainsDataset.VendorChainDataTable)
        For Each obj As VendorChain In VendorChainList
            Dim row As Datasets.ChainsDataset.VendorChainRow = tableVendorChain.FindByID(obj.ID)
            If Not row Is Nothing Then
                DeletetableChainAddressRow(row.GetChainAddressRows)
                DeletetableChainContactRow(row.GetChainContactRows)
                ' Delete on a row added since the last AcceptChanges removes the row outright; on
                ' any other row it only marks the row Deleted.
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the same cascade as the list overload, but over rows already in hand, so no ID lookup
    ''' is needed.
    ''' </summary>
    Private Sub DeletetableVendorChainRow(ByVal rows() As Datasets.ChainsDataset.VendorChainRow)
        For Each row As Datasets.ChainsDataset.VendorChainRow In rows
            DeletetableChainAddressRow(row.GetChainAddressRows)
            DeletetableChainContactRow(row.GetChainContactRows)
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Walks the entity's chains in list order, upserting each chain row and then its contacts and
    ''' addresses. The chains on VendorChainDeletedList are deleted only after the loop, so an ID
    ''' found in both lists ends up deleted.
    ''' </summary>
    Private Sub LoadVendorChainList(ByVal tableVendorChain As Datasets.ChainsDataset.VendorChainDataTable)
        For Each obj As VendorChain In _entity.VendorChainList
            ' Select Case True takes the first matching case, so an object flagged both new and
            ' changed is handled as new; objects flagged neither are left untouched by this block.
            Select Case True
                Case obj.isNew
                    Dim row As Datasets.ChainsDataset.VendorChainRow = tableVendorChain.FindByID(obj.ID)
                    ' A new object whose ID already has a row updates that row, because adding a
                    ' second row with the same primary key would throw.
                    If row Is Nothing Then
                        ' NewRow creates a detached row with the table's schema; it is filled
                        ' before AddVendorChainRow, so the row enters the table with its key and
                        ' columns already set.
                        row = CType(tableVendorChain.NewRow, Datasets.ChainsDataset.VendorChainRow)
                        UpdatetableVendorChainRow(row, obj)
                        tableVendorChain.AddVendorChainRow(row)
                    Else
                        UpdatetableVendorChainRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As Datasets.ChainsDataset.VendorChainRow = tableVendorChain.FindByID(obj.ID)
                    ' A changed object with no matching row is skipped, and so are its contacts
                    ' and addresses, because the check below fails too.
                    If Not row Is Nothing Then
                        UpdatetableVendorChainRow(row, obj)
                    End If
            End Select
            ' Children are synced only when the chain has a row. This holds for every new chain
            ' and for any changed or unchanged chain already loaded, so contact and address edits
            ' under an unchanged chain are still written.
            If (Not tableVendorChain.FindByID(obj.ID) Is Nothing) Then

                ' The child tables are reached through the chain table's owning dataset rather
                ' than a parameter, so tableVendorChain must belong to a ChainsDataset or this
                ' cast fails.
                Dim tableChainContact As Datasets.ChainsDataset.ChainContactDataTable = CType(tableVendorChain.DataSet, Datasets.ChainsDataset).ChainContact
                LoadChainContactList(obj.ChainContactList, obj.ChainContactDeletedList, tableChainContact)

                Dim tableChainAddress As Datasets.ChainsDataset.ChainAddressDataTable = CType(tableVendorChain.DataSet, Datasets.ChainsDataset).ChainAddress
                LoadChainAddressList(obj.ChainAddressList, obj.ChainAddressDeletedList, tableChainAddress)

            End If
        Next
        DeletetableVendorChainRow(_entity.VendorChainDeletedList, tableVendorChain)
    End Sub

    ''' <summary>
    ''' Vendor lists flow one way only: they are built from the chain's child rows, but
    ''' LoadCollectionIntoDataset never writes them back. Chain_ID and VOwn_ID nulls load as
    ''' Guid.Empty, code columns as String.Empty and other optional text as Nothing.
    ''' </summary>
    Private Sub LoadVendorList(ByVal rows() As Datasets.ChainsDataset.VendorListRow, ByVal VendorListList As Base.BusinessObjects.ServiceList(Of VendorList))
        For Each row As Datasets.ChainsDataset.VendorListRow In rows
            Dim newVendorList As New VendorList
            newVendorList.LA_ID = row.LA_ID
            newVendorList.ID = row.ID
            If row.IsChain_IDNull Then
                newVendorList.Chain_ID = System.Guid.Empty
            Else
                newVendorList.Chain_ID = row.Chain_ID
            End If
            newVendorList.FFVendorID = row.FFVendorID
            newVendorList.StoreName = row.StoreName
            If row.IsStreetAddrLine1Null Then
                newVendorList.StreetAddrLine1 = Nothing
            Else
                newVendorList.StreetAddrLine1 = row.StreetAddrLine1
            End If
            If row.IsCityNull Then
                newVendorList.City = Nothing
            Else
                newVendorList.City = row.City
            End If
            If row.IsVendorStatusCdNull Then
                newVendorList.VendorStatusCd = String.Empty
            Else
                newVendorList.VendorStatusCd = row.VendorStatusCd
            End If
            If row.IsVOwn_IDNull Then
                newVendorList.VOwn_ID = System.Guid.Empty
            Else
                newVendorList.VOwn_ID = row.VOwn_ID
            End If
            If row.IsACHDataCdNull Then
                newVendorList.ACHDataCd = String.Empty
            Else
                newVendorList.ACHDataCd = row.ACHDataCd
            End If
            newVendorList.FFLocalAgencyID = row.FFLocalAgencyID
            newVendorList.StatusCodeDc = row.StatusCodeDc
            ' Each vendor list takes its addresses from its own child relation, which gives a
            ' three-level graph: chain, vendor list, read-only address.
            LoadVendorAddressReadOnly(row.GetVendorAddressReadOnlyRows, newVendorList.VendorAddressReadOnlyList)

            VendorListList.Add(newVendorList)
        Next
    End Sub

    ''' <summary>
    ''' Copies only the two IDs and the two address codes, with no null checks, so these four
    ''' columns must hold values.
    ''' </summary>
    Private Sub LoadVendorAddressReadOnly(ByVal rows() As Datasets.ChainsDataset.VendorAddressReadOnlyRow, ByVal VendorAddressReadOnlyList As Base.BusinessObjects.ServiceList(Of VendorAddressReadOnly))
        For Each row As Datasets.ChainsDataset.VendorAddressReadOnlyRow In rows
            Dim newVendorAddressReadOnly As New VendorAddressReadOnly
            newVendorAddressReadOnly.ID = row.ID
            newVendorAddressReadOnly.Vend_ID = row.Vend_ID
            newVendorAddressReadOnly.AddressTypeCd = row.AddressTypeCd
            newVendorAddressReadOnly.AddressUseCd = row.AddressUseCd
            VendorAddressReadOnlyList.Add(newVendorAddressReadOnly)
        Next
    End Sub

    ''' <summary>
    ''' Follows the same pattern as LoadVendorChain, for contacts. Code and area-code columns load a
    ''' null as String.Empty and other optional text as Nothing; Chain_ID, the names and the audit
    ''' columns are read without null checks.
    ''' </summary>
    Private Sub LoadChainContact(ByVal rows() As Datasets.ChainsDataset.ChainContactRow, ByVal ChainContactList As Base.BusinessObjects.ServiceList(Of ChainContact))
        For Each row As Datasets.ChainsDataset.ChainContactRow In rows
            Dim newChainContact As New ChainContact
            newChainContact.ID = row.ID
            newChainContact.Chain_ID = row.Chain_ID
            newChainContact.FirstName = row.FirstName
            newChainContact.LastName = row.LastName
            If row.IsContactTypeCdNull Then
                newChainContact.ContactTypeCd = String.Empty
            Else
                newChainContact.ContactTypeCd = row.ContactTypeCd
            End If
            If row.IsContactTitleNull Then
                newChainContact.ContactTitle = Nothing
            Else
                newChainContact.ContactTitle = row.ContactTitle
            End If
            If row.IsBusPhoneNrNull Then
                newChainContact.BusPhoneNr = Nothing
            Else
                newChainContact.BusPhoneNr = row.BusPhoneNr
            End If
            If row.IsBusPhoneAreaCdNull Then
                newChainContact.BusPhoneAreaCd = String.Empty
            Else
                newChainContact.BusPhoneAreaCd = row.BusPhoneAreaCd
            End If
            If row.IsBusFaxNrNull Then
                newChainContact.BusFaxNr = Nothing
            Else
                newChainContact.BusFaxNr = row.BusFaxNr
            End If
            If row.IsBusFaxAreaCdNull Then
                newChainContact.BusFaxAreaCd = String.Empty
            Else
                newChainContact.BusFaxAreaCd = row.BusFaxAreaCd
            End If
            If row.IsEmailAddressNull Then
                newChainContact.EmailAddress = Nothing
            Else
                newChainContact.EmailAddress = row.EmailAddress
            End If
            If row.IsAddressTypeCdNull Then
                newChainContact.AddressTypeCd = String.Empty
            Else
                newChainContact.AddressTypeCd = row.AddressTypeCd
            End If
            newChainContact.InsertStfpID = row.InsertStfpID
            newChainContact.InsertDt = row.InsertDt
            newChainContact.ModifyStfpID = row.ModifyStfpID
            newChainContact.ModifyDt = row.ModifyDt
            ChainContactList.Add(newChainContact)
        Next
    End Sub

    ''' <summary>
    ''' Writes every contact column from the object, storing empty or missing optional text as null
    ''' and stamping InsertDt and ModifyDt by the same rules as UpdatetableVendorChainRow.
    ''' </summary>
    Private Sub UpdatetableChainContactRow(ByVal row As Datasets.ChainsDataset.ChainContactRow, ByVal obj As ChainContact)
        row.ID = obj.ID
        row.Chain_ID = obj.Chain_ID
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
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        If (obj.isChanged Or obj.isNew) Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes the contacts on the deleted list whose IDs still have rows and ignores IDs that are
    ''' gone. Rows added in this session disappear; other rows are marked Deleted.
    ''' </summary>
    Private Sub DeletetableChainContactRow(ByVal ChainContactList As Base.BusinessObjects.ServiceList(Of ChainContact), ByVal tableChainContact As Datasets.ChainsDataset.ChainContactDataTable)
        For Each obj As ChainContact In ChainContactList
            Dim row As Datasets.ChainsDataset.ChainContactRow = tableChainContact.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' The chain deletes call this overload to drop every contact of a chain before the chain row
    ''' itself.
    ''' </summary>
    Private Sub DeletetableChainContactRow(ByVal rows() As Datasets.ChainsDataset.ChainContactRow)
        For Each row As Datasets.ChainsDataset.ChainContactRow In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Runs the same upsert-then-delete pass as LoadVendorChainList, for one chain's contacts. New
    ''' objects insert or overwrite, changed ones update only an existing row, and the deleted list
    ''' is applied after all upserts. The table holds the contacts of every chain, and rows are
    ''' matched by ID alone.
    ''' </summary>
    Private Sub LoadChainContactList(ByVal ChainContactList As Base.BusinessObjects.ServiceList(Of ChainContact), ByVal ChainContactDeletedList As Base.BusinessObjects.ServiceList(Of ChainContact), ByVal tableChainContact As Datasets.ChainsDataset.ChainContactDataTable)
        For Each obj As ChainContact In ChainContactList
            Select Case True
                ' As with chains, isNew wins over isChanged, and a new contact whose ID already
                ' exists overwrites that row rather than duplicating the key.
                Case obj.isNew
                    Dim row As Datasets.ChainsDataset.ChainContactRow = tableChainContact.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = CType(tableChainContact.NewRow, Datasets.ChainsDataset.ChainContactRow)
                        UpdatetableChainContactRow(row, obj)
                        tableChainContact.AddChainContactRow(row)
                    Else
                        UpdatetableChainContactRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As Datasets.ChainsDataset.ChainContactRow = tableChainContact.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableChainContactRow(row, obj)
                    End If
            End Select
            tableChainContact.FindByID(obj.ID)
        Next
        DeletetableChainContactRow(ChainContactDeletedList, tableChainContact)
    End Sub

    ''' <summary>
    ''' Loads one chain's addresses. Chain_ID, City, State, ZipCode and the audit columns are read
    ''' without null checks; AddressTypeCd loads a null as String.Empty and other optional text as
    ''' Nothing.
    ''' </summary>
    Private Sub LoadChainAddress(ByVal rows() As Datasets.ChainsDataset.ChainAddressRow, ByVal ChainAddressList As Base.BusinessObjects.ServiceList(Of ChainAddress))
        For Each row As Datasets.ChainsDataset.ChainAddressRow In rows
            Dim newChainAddress As New ChainAddress
            newChainAddress.ID = row.ID
            newChainAddress.Chain_ID = row.Chain_ID
            If row.IsAddressTypeCdNull Then
                newChainAddress.AddressTypeCd = String.Empty
            Else
                newChainAddress.AddressTypeCd = row.AddressTypeCd
            End If
            If row.IsStreetAddrLine1Null Then
                newChainAddress.StreetAddrLine1 = Nothing
            Else
                newChainAddress.StreetAddrLine1 = row.StreetAddrLine1
            End If
            If row.IsStreetAddrLine2Null Then
                newChainAddress.StreetAddrLine2 = Nothing
            Else
                newChainAddress.StreetAddrLine2 = row.StreetAddrLine2
            End If
            If row.IsLocationNull Then
                newChainAddress.Location = Nothing
            Else
                newChainAddress.Location = row.Location
            End If
            If row.IsSuiteNull Then
                newChainAddress.Suite = Nothing
            Else
                newChainAddress.Suite = row.Suite
            End If
            If row.IsPOBoxNull Then
                newChainAddress.POBox = Nothing
            Else
                newChainAddress.POBox = row.POBox
            End If
            newChainAddress.City = row.City
            newChainAddress.State = row.State
            newChainAddress.ZipCode = row.ZipCode
            If row.IsZipPlus4Null Then
                newChainAddress.ZipPlus4 = Nothing
            Else
                newChainAddress.ZipPlus4 = row.ZipPlus4
            End If
            If row.IsCountyNmNull Then
                newChainAddress.CountyNm = Nothing
            Else
                newChainAddress.CountyNm = row.CountyNm
            End If
            newChainAddress.InsertStfpID = row.InsertStfpID
            newChainAddress.InsertDt = row.InsertDt
            newChainAddress.ModifyStfpID = row.ModifyStfpID
            newChainAddress.ModifyDt = row.ModifyDt
            ChainAddressList.Add(newChainAddress)
        Next
    End Sub

    ''' <summary>
    ''' Works like UpdatetableChainContactRow, for addresses: optional text that is empty or Nothing
    ''' becomes null, while City, State and ZipCode are copied without any null check.
    ''' </summary>
    Private Sub UpdatetableChainAddressRow(ByVal row As Datasets.ChainsDataset.ChainAddressRow, ByVal obj As ChainAddress)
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
        row.InsertStfpID = obj.InsertStfpID
        ' The insert and modify dates follow the same UTC stamping rules as the chain and contact
        ' rows.
        If obj.isNew Then
            row.InsertDt = DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        If (obj.isChanged Or obj.isNew) Then
            row.ModifyDt = DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes the listed addresses that still have rows and ignores IDs that are gone.
    ''' </summary>
    Private Sub DeletetableChainAddressRow(ByVal ChainAddressList As Base.BusinessObjects.ServiceList(Of ChainAddress), ByVal tableChainAddress As Datasets.ChainsDataset.ChainAddressDataTable)
        For Each obj As ChainAddress In ChainAddressList
            Dim row As Datasets.ChainsDataset.ChainAddressRow = tableChainAddress.FindByID(obj.ID)
            If Not row Is Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes every address of a chain; the chain deletes call this before removing the chain row.
    ''' </summary>
    Private Sub DeletetableChainAddressRow(ByVal rows() As Datasets.ChainsDataset.ChainAddressRow)
        For Each row As Datasets.ChainsDataset.ChainAddressRow In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Runs once for each synced chain. It inserts or overwrites new addresses and updates existing
    ''' rows for changed ones, then applies the chain's deleted addresses last, so an ID in both
    ''' lists ends up deleted.
    ''' </summary>
    Private Sub LoadChainAddressList(ByVal ChainAddressList As Base.BusinessObjects.ServiceList(Of ChainAddress), ByVal ChainAddressDeletedList As Base.BusinessObjects.ServiceList(Of ChainAddress), ByVal tableChainAddress As Datasets.ChainsDataset.ChainAddressDataTable)
        For Each obj As ChainAddress In ChainAddressList
            Select Case True
                Case obj.isNew
                    Dim row As Datasets.ChainsDataset.ChainAddressRow = tableChainAddress.FindByID(obj.ID)
                    If row Is Nothing Then
                        row = CType(tableChainAddress.NewRow, Datasets.ChainsDataset.ChainAddressRow)
                        UpdatetableChainAddressRow(row, obj)
                        tableChainAddress.AddChainAddressRow(row)
                    Else
                        UpdatetableChainAddressRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As Datasets.ChainsDataset.ChainAddressRow = tableChainAddress.FindByID(obj.ID)
                    If Not row Is Nothing Then
                        UpdatetableChainAddressRow(row, obj)
                    End If
            End Select
            tableChainAddress.FindByID(obj.ID)
        Next
        DeletetableChainAddressRow(ChainAddressDeletedList, tableChainAddress)
    End Sub

End Class
