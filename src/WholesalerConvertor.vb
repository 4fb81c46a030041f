' Maps wholesaler data between a typed ADO.NET dataset and business-object collections, in both
' directions. LoadDatasetIntoCollection walks each live Wholesaler row, copies its columns into a
' new Wholesaler object, and fills that object's four child lists from the related
' FormulaVendorList, WholesalerAddress, NonFormulaVendorList and WholesalerContact rows.
' LoadCollectionIntoDataset runs the reverse path for the Wholesaler, WholesalerAddress and
' WholesalerContact tables only: it inserts or updates rows according to each object's isNew and
' isChanged flags, then deletes rows for objects held in the deleted lists. Both directions work
' through the shared _entity field, which each public method sets before the private helpers read
' it. Null columns become Nothing or String.Empty on the way in, and empty or Nothing strings
' become DBNull on the way out.
Option Explicit On
Option Strict On

Imports TALMEBEX.Services.VendorManagement.Datasets
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' An instance holds one entity at a time, and each public load call overwrites it, so one instance
''' should not serve two conversions at once.
''' </summary>
Public Class WholesalerConvertor

#Region " Property Entity "
    ''' <summary>
    ''' Working collection that every private helper reads or fills; each public load replaces it,
    ''' so the Entity getter returns whatever the most recent call left here.
    ''' </summary>
    Private _entity As WholesalersDatasetEntity
    ''' <summary>Convert entity to BO</summary>
    Public Overridable Property Entity() As WholesalersDatasetEntity
        Get
            Return _entity
        End Get
        Set(value As WholesalersDatasetEntity)
            ' Setting the property changes no dataset by itself, and a later call to either load
            ' method replaces the value set here.
            _entity = value
        End Set
    End Property

#End Region

#Region " Fill Collection from Dataset "
    ''' <summary>Create entity (BO) collection from DAL dataset</summary>
    Public Overridable Function LoadDatasetIntoCollection(thisDataset As WholesalersDataset) As WholesalersDatasetEntity
        ' Create new collection
        _entity = New WholesalersDatasetEntity
        ' Call methods to load Parent table BO collection
        Dim tableWholesaler As WholesalersDataset.WholesalerDataTable = thisDataset.Wholesaler
        ' Only the Wholesaler table is walked directly; child rows are reached from each parent
        ' row inside LoadWholesaler, so the child tables need no separate pass. A Nothing dataset
        ' argument throws NullReferenceException when its Wholesaler table is read.
        LoadWholesaler(tableWholesaler)
        ' The returned object is the same instance now stored in _entity, so edits made through
        ' the return value and through Entity reach one collection. An empty Wholesaler table adds
        ' no items to its list.
        Return _entity
    End Function

#End Region

#Region " Update Dataset from Collection "
    ''' <summary>Update DAL dataset with data from entity (BO collection)</summary>
    Public Overridable Sub LoadCollectionIntoDataset(thisDataset As WholesalersDataset, entity As WholesalersDatasetEntity)
        ' The caller's entity becomes the shared state that LoadWholesalerList and its child
        ' helpers read, including the isNew and isChanged flags and the deleted lists.
        _entity = entity
        ' Call methods to load child table collection
        Dim tableWholesaler As WholesalersDataset.WholesalerDataTable = thisDataset.Wholesaler
        ' Rows change only in memory, ending up in Added, Modified or Deleted state; this class
        ' never persists the dataset itself.
        LoadWholesalerList(tableWholesaler)
    End Sub

#End Region

#Region " Private Methods Wholesaler table "
    ''' <summary>Loads Wholesaler table records into Wholesaler collection</summary>
    Private Sub LoadWholesaler(tableWholesaler As WholesalersDataset.WholesalerDataTable)
        ' Typed accessors on these rows throw when a column holds DBNull, which is why every
        ' nullable column below is tested with its Is...Null method before it is read.
        Dim rows As DataRowCollection = tableWholesaler.Rows
        ' Reading the fields of a row in Deleted state throws, so deleted rows are skipped.
        ' Child rows reach the entity only through their parent's relation,
        ' so child rows with no parent in this table are not loaded.
        For Each _row As WholesalersDataset.WholesalerRow In rows
            ' Rows in Added, Modified or Unchanged state are loaded alike; no row state is copied
            ' onto the object, so its flags are whatever the Wholesaler constructor leaves.
            If _row.RowState = DataRowState.Deleted Then Continue For
            ' Create new BO instance
            Dim _obj As New Wholesaler
            ' Load properties
            ' ID
            _obj.ID = _row.ID
            ' Name
            _obj.Name = _row.Name
            ' GroceryIn
            _obj.GroceryIn = _row.GroceryIn
            ' PharmacyIn
            _obj.PharmacyIn = _row.PharmacyIn
            ' FormulaIn
            _obj.FormulaIn = _row.FormulaIn
            ' BusinessAreaCode
            If _row.IsBusinessAreaCodeNull Then
                ' Nothing here and an empty string both turn back into DBNull in
                ' UpdatetableWholesalerRow, so a null column round-trips as null.
                _obj.BusinessAreaCode = Nothing
            Else
                _obj.BusinessAreaCode = _row.BusinessAreaCode
            End If
            ' BusPhoneNr
            If _row.IsBusPhoneNrNull Then
                _obj.BusPhoneNr = Nothing
            Else
                _obj.BusPhoneNr = _row.BusPhoneNr
            End If
            ' BusPhoneExt
            If _row.IsBusPhoneExtNull Then
                _obj.BusPhoneExt = Nothing
            Else
                _obj.BusPhoneExt = _row.BusPhoneExt
            End If
            ' AltBusinessAreaCode
            If _row.IsAltBusinessAreaCodeNull Then
                _obj.AltBusinessAreaCode = Nothing
            Else
                _obj.AltBusinessAreaCode = _row.AltBusinessAreaCode
            End If
            ' AltBusPhoneNr
            If _row.IsAltBusPhoneNrNull Then
                _obj.AltBusPhoneNr = Nothing
            Else
                _obj.AltBusPhoneNr = _row.AltBusPhoneNr
            End If
            ' AltBusPhoneExt
            If _row.IsAltBusPhoneExtNull Then
                _obj.AltBusPhoneExt = Nothing
            Else
                _obj.AltBusPhoneExt = _row.AltBusPhoneExt
            End If
            ' BusFaxNr
            If _row.IsBusFaxNrNull Then
                _obj.BusFaxNr = Nothing
            Else
                _obj.BusFaxNr = _row.BusFaxNr
            End If
            ' BusFaxAreaCd
            If _row.IsBusFaxAreaCdNull Then
                ' BusFaxAreaCd alone among the parent's nullable columns becomes String.Empty
                ' rather than Nothing; because the write-back tests String.IsNullOrEmpty, either
                ' value is stored as DBNull again.
                _obj.BusFaxAreaCd = String.Empty
            Else
                _obj.BusFaxAreaCd = _row.BusFaxAreaCd
            End If
            ' EmailAddress
            If _row.IsEmailAddressNull Then
                _obj.EmailAddress = Nothing
            Else
                _obj.EmailAddress = _row.EmailAddress
            End If
            ' TaxID
            If _row.IsTaxIDNull Then
                _obj.TaxID = Nothing
            Else
                _obj.TaxID = _row.TaxID
            End If
            ' LicenseNr
            If _row.IsLicenseNrNull Then
                _obj.LicenseNr = Nothing
            Else
                _obj.LicenseNr = _row.LicenseNr
            End If
            ' StateAbbreviation
            If _row.IsStateAbbreviationNull Then
                _obj.StateAbbreviation = Nothing
            Else
                _obj.StateAbbreviation = _row.StateAbbreviation
            End If
            ' Status
            _obj.Status = _row.Status
            ' InsertStfpID
            _obj.InsertStfpID = _row.InsertStfpID
            ' InsertDt
            _obj.InsertDt = _row.InsertDt
            ' ModifyStfpID
            _obj.ModifyStfpID = _row.ModifyStfpID
            ' ModifyDt
            _obj.ModifyDt = _row.ModifyDt
            ' Load FormulaVendorList CHILD table
            LoadFormulaVendorList(_row.GetFormulaVendorListRows, _obj.FormulaVendorListList)
            ' Load WholesalerAddress CHILD table
            LoadWholesalerAddress(_row.GetWholesalerAddressRows, _obj.WholesalerAddressList)
            ' Load NonFormulaVendorList CHILD table
            LoadNonFormulaVendorList(_row.GetNonFormulaVendorListRows, _obj.NonFormulaVendorListList)
            ' Load WholesalerContact CHILD table
            LoadWholesalerContact(_row.GetWholesalerContactRows, _obj.WholesalerContactList)
            ' Add to collection
            _entity.WholesalerList.Add(_obj)
        Next
    End Sub

    ''' <summary>Update record on Wholesaler table in DAL dataset from BO collection</summary>
    Private Sub UpdatetableWholesalerRow(row As WholesalersDataset.WholesalerRow, obj As Wholesaler)
        ' ID
        row.ID = obj.ID
        ' Name
        row.Name = obj.Name
        ' GroceryIn
        row.GroceryIn = obj.GroceryIn
        ' PharmacyIn
        row.PharmacyIn = obj.PharmacyIn
        ' FormulaIn
        row.FormulaIn = obj.FormulaIn
        ' BusinessAreaCode
        If Not String.IsNullOrEmpty(obj.BusinessAreaCode) Then
            ' String.IsNullOrEmpty chooses between value and DBNull, so an object holding ""
            ' writes DBNull and later reads back as Nothing; a single space is not empty and is
            ' stored as given.
            row.BusinessAreaCode = obj.BusinessAreaCode
        Else
            row.SetBusinessAreaCodeNull()
        End If
        ' BusPhoneNr
        If Not String.IsNullOrEmpty(obj.BusPhoneNr) Then
            row.BusPhoneNr = obj.BusPhoneNr
        Else
            row.SetBusPhoneNrNull()
        End If
        ' BusPhoneExt
        If Not String.IsNullOrEmpty(obj.BusPhoneExt) Then
            row.BusPhoneExt = obj.BusPhoneExt
        Else
            row.SetBusPhoneExtNull()
        End If
        ' AltBusinessAreaCode
        If Not String.IsNullOrEmpty(obj.AltBusinessAreaCode) Then
            row.AltBusinessAreaCode = obj.AltBusinessAreaCode
        Else
            row.SetAltBusinessAreaCodeNull()
        End If
        ' AltBusPhoneNr
        If Not String.IsNullOrEmpty(obj.AltBusPhoneNr) Then
            row.AltBusPhoneNr = obj.AltBusPhoneNr
        Else
            row.SetAltBusPhoneNrNull()
        End If
        ' AltBusPhoneExt
        If Not String.IsNullOrEmpty(obj.AltBusPhoneExt) Then
            row.AltBusPhoneExt = obj.AltBusPhoneExt
        Else
            row.SetAltBusPhoneExtNull()
        End If
        ' BusFaxNr
        If Not String.IsNullOrEmpty(obj.BusFaxNr) Then
            row.BusFaxNr = obj.BusFaxNr
        Else
            row.SetBusFaxNrNull()
        End If
        ' BusFaxAreaCd
        If Not String.IsNullOrEmpty(obj.BusFaxAreaCd) Then
            row.BusFaxAreaCd = obj.BusFaxAreaCd
        Else
            row.SetBusFaxAreaCdNull()
        End If
        ' EmailAddress
        If Not String.IsNullOrEmpty(obj.EmailAddress) Then
            row.EmailAddress = obj.EmailAddress
        Else
            row.SetEmailAddressNull()
        End If
        ' TaxID
        If Not String.IsNullOrEmpty(obj.TaxID) Then
            row.TaxID = obj.TaxID
        Else
            row.SetTaxIDNull()
        End If
        ' LicenseNr
        If Not String.IsNullOrEmpty(obj.LicenseNr) Then
            row.LicenseNr = obj.LicenseNr
        Else
            row.SetLicenseNrNull()
        End If
        ' StateAbbreviation
        If Not String.IsNullOrEmpty(obj.StateAbbreviation) Then
            row.StateAbbreviation = obj.StateAbbreviation
        Else
            row.SetStateAbbreviationNull()
        End If
        ' Status
        row.Status = obj.Status
        ' InsertStfpID
        row.InsertStfpID = obj.InsertStfpID
        ' InsertDt
        If obj.isNew Then
            ' A new object gets the current UTC time as InsertDt, whatever InsertDt it carries;
            ' for an existing object the stored insert time passes through unchanged.
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' ModifyStfpID
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt
        If obj.isChanged Or obj.isNew Then
            ' Either flag stamps ModifyDt with the current UTC time. Example: a new object gets
            ' InsertDt and ModifyDt from two separate UtcNow reads, which may differ by a few
            ' ticks; a changed object keeps its InsertDt and gets a fresh ModifyDt.
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>Delete records from Wholesaler table in DAL dataset based on obj in BO collection</summary>
    Private Sub DeletetableWholesalerRow(WholesalerList As ServiceList(Of Wholesaler), tableWholesaler As WholesalersDataset.WholesalerDataTable)
        ' Each object in the deleted list is matched to its row by primary key through FindByID;
        ' an ID with no row in the table, such as one never saved, is passed over without error.
        For Each obj As Wholesaler In WholesalerList
            Dim row As WholesalersDataset.WholesalerRow = tableWholesaler.FindByID(obj.ID)
            If row IsNot Nothing Then
                ' Delete child table WholesalerContact records
                DeletetableWholesalerContactRow(row.GetWholesalerContactRows)
                ' Delete child table WholesalerAddress records
                DeletetableWholesalerAddressRow(row.GetWholesalerAddressRows)
                ' Contacts and addresses are deleted before the parent, while the parent row is
                ' still readable; this method leaves the wholesaler's FormulaVendorList and
                ' NonFormulaVendorList rows in place. Delete removes a row added in this session
                ' outright, but only marks an existing row as Deleted.
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>Delete existing records from Wholesaler table in DAL dataset</summary>
    Private Sub DeletetableWholesalerRow(rows() As WholesalersDataset.WholesalerRow)
        ' Applies the same child-first cascade as the list overload, but to rows already in hand,
        ' so no key lookup is needed.
        For Each row In rows
            ' Delete child table WholesalerContact records
            DeletetableWholesalerContactRow(row.GetWholesalerContactRows)
            ' Delete child table WholesalerAddress records
            DeletetableWholesalerAddressRow(row.GetWholesalerAddressRows)
            row.Delete()
        Next
    End Sub
    ''' <summary>Updates Wholesaler dataset table with records from Wholesaler collection</summary>
    Private Sub LoadWholesalerList(tableWholesaler As WholesalersDataset.WholesalerDataTable)
        ' Each parent row is written before its children, so a child's Wholesaler_ID can refer to
        ' a parent row already in the table. Deletions run only after the whole list has been
        ' processed, so an object in both WholesalerList and WholesalerDeletedList is first
        ' written and then deleted.
        For Each obj As Wholesaler In _entity.WholesalerList
            ' Select Case True runs only the first Case whose flag is True, so an object flagged
            ' both new and changed takes the isNew branch. An object with neither flag leaves its
            ' row untouched, though its children are still processed below.
            Select Case True
                Case obj.isNew
                    Dim row As WholesalersDataset.WholesalerRow = tableWholesaler.FindByID(obj.ID)
                    ' A new object whose ID already has a row overwrites that row instead of being
                    ' added, which keeps AddWholesalerRow from raising a duplicate primary key
                    ' error.
                    If row Is Nothing Then
                        ' Create new dataset row
                        row = CType(tableWholesaler.NewRow, WholesalersDataset.WholesalerRow)
                        ' Load row from collection entity
                        UpdatetableWholesalerRow(row, obj)
                        ' Add row to dataset table
                        tableWholesaler.AddWholesalerRow(row)
                    Else
                        ' Load row from collection entity
                        UpdatetableWholesalerRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As WholesalersDataset.WholesalerRow = tableWholesaler.FindByID(obj.ID)
                    ' A changed object with no matching row is skipped without creating one, so
                    ' only the isNew branch ever adds rows.
                    If row IsNot Nothing Then
                        ' Load row from collection entity
                        UpdatetableWholesalerRow(row, obj)
                    End If
            End Select
            ' Load child records from WholesalerAddress and WholesalerContact tables
            If tableWholesaler.FindByID(obj.ID) IsNot Nothing Then
                ' Children are synchronised only when the parent row exists after the insert or
                ' update above; the address and contact tables come from the same dataset that
                ' owns the Wholesaler table.
                Dim tableWholesalerAddress As WholesalersDataset.WholesalerAddressDataTable = CType(tableWholesaler.DataSet, WholesalersDataset).WholesalerAddress
                ' Each wholesaler's own current and deleted address lists are passed, so child
                ' changes apply per parent rather than across the entity.
                LoadWholesalerAddressList(obj.WholesalerAddressList, obj.WholesalerAddressDeletedList, tableWholesalerAddress)
                Dim tableWholesalerContact As WholesalersDataset.WholesalerContactDataTable = CType(tableWholesaler.DataSet, WholesalersDataset).WholesalerContact
                LoadWholesalerContactList(obj.WholesalerContactList, obj.WholesalerContactDeletedList, tableWholesalerContact)
            End If
        Next
        ' Delete any rows marked for deletion - record state will be unchanged; delete will occur on 'Save'
        DeletetableWholesalerRow(_entity.WholesalerDeletedList, tableWholesaler)
    End Sub

#End Region

#Region " Private Methods FormulaVendorList table "
    ''' <summary>Loads FormulaVendorList table records into CHILD FormulaVendorListList collection</summary>
    Private Sub LoadFormulaVendorList(rows() As WholesalersDataset.FormulaVendorListRow, FormulaVendorListList As ServiceList(Of FormulaVendorList))
        ' Rows arrive as the related child rows of one parent, so every object built here belongs
        ' to that wholesaler. LoadCollectionIntoDataset never writes this list back to its table.
        For Each _row As WholesalersDataset.FormulaVendorListRow In rows
            ' Create new BO instance
            Dim _obj As New FormulaVendorList
            ' Load properties
            ' LA_ID
            _obj.LA_ID = _row.LA_ID
            ' FFVendorID
            _obj.FFVendorID = _row.FFVendorID
            ' StoreName
            _obj.StoreName = _row.StoreName
            ' StreetAddrLine1
            If _row.IsStreetAddrLine1Null Then
                _obj.StreetAddrLine1 = Nothing
            Else
                _obj.StreetAddrLine1 = _row.StreetAddrLine1
            End If
            ' City
            If _row.IsCityNull Then
                _obj.City = Nothing
            Else
                _obj.City = _row.City
            End If
            ' VendorStatusCd
            If _row.IsVendorStatusCdNull Then
                ' VendorStatusCd becomes String.Empty when null, while StreetAddrLine1 and City
                ' become Nothing, so code testing for a missing value must allow for both forms.
                _obj.VendorStatusCd = String.Empty
            Else
                _obj.VendorStatusCd = _row.VendorStatusCd
            End If
            ' Wholesaler_ID
            _obj.Wholesaler_ID = _row.Wholesaler_ID
            ' FFLocalAgencyID
            _obj.FFLocalAgencyID = _row.FFLocalAgencyID
            ' StatusCodeDc
            _obj.StatusCodeDc = _row.StatusCodeDc
            ' ID
            _obj.ID = _row.ID
            ' Add to collection
            FormulaVendorListList.Add(_obj)
        Next
    End Sub

#End Region

#Region " Private Methods WholesalerAddress table "
    ''' <summary>Loads WholesalerAddress table records into CHILD WholesalerAddressList collection</summary>
    Private Sub LoadWholesalerAddress(rows() As WholesalersDataset.WholesalerAddressRow, WholesalerAddressList As ServiceList(Of WholesalerAddress))
        ' City, State, ZipCode and the audit columns are read without an Is...Null test, so the
        ' typed accessor throws if any of them holds DBNull.
        For Each _row As WholesalersDataset.WholesalerAddressRow In rows
            ' Create new BO instance
            Dim _obj As New WholesalerAddress
            ' Load properties
            ' ID
            _obj.ID = _row.ID
            ' Wholesaler_ID
            _obj.Wholesaler_ID = _row.Wholesaler_ID
            ' AddressTypeCd
            If _row.IsAddressTypeCdNull Then
                ' AddressTypeCd loads as String.Empty when null; UpdatetableWholesalerAddressRow
                ' turns an empty value back into DBNull.
                _obj.AddressTypeCd = String.Empty
            Else
                _obj.AddressTypeCd = _row.AddressTypeCd
            End If
            ' StreetAddrLine1
            If _row.IsStreetAddrLine1Null Then
                _obj.StreetAddrLine1 = Nothing
            Else
                _obj.StreetAddrLine1 = _row.StreetAddrLine1
            End If
            ' StreetAddrLine2
            If _row.IsStreetAddrLine2Null Then
                _obj.StreetAddrLine2 = Nothing
            Else
                _obj.StreetAddrLine2 = _row.StreetAddrLine2
            End If
            ' Location
            If _row.IsLocationNull Then
                _obj.Location = Nothing
            Else
                _obj.Location = _row.Location
            End If
            ' Suite
            If _row.IsSuiteNull Then
                _obj.Suite = Nothing
            Else
                _obj.Suite = _row.Suite
            End If
            ' POBox
            If _row.IsPOBoxNull Then
                _obj.POBox = Nothing
            Else
                _obj.POBox = _row.POBox
            End If
            ' City
            _obj.City = _row.City
            ' State
            _obj.State = _row.State
            ' ZipCode
            _obj.ZipCode = _row.ZipCode
            ' ZipPlus4
            If _row.IsZipPlus4Null Then
                _obj.ZipPlus4 = Nothing
            Else
                _obj.ZipPlus4 = _row.ZipPlus4
            End If
            ' CountyNm
            If _row.IsCountyNmNull Then
                _obj.CountyNm = Nothing
            Else
                _obj.CountyNm = _row.CountyNm
            End If
            ' InsertStfpID
            _obj.InsertStfpID = _row.InsertStfpID
            ' InsertDt
            _obj.InsertDt = _row.InsertDt
            ' ModifyStfpID
            _obj.ModifyStfpID = _row.ModifyStfpID
            ' ModifyDt
            _obj.ModifyDt = _row.ModifyDt
            ' Add to collection
            WholesalerAddressList.Add(_obj)
        Next
    End Sub

    ''' <summary>Update record on WholesalerAddress table in DAL dataset from BO collection</summary>
    Private Sub UpdatetableWholesalerAddressRow(row As WholesalersDataset.WholesalerAddressRow, obj As WholesalerAddress)
        ' ID
        row.ID = obj.ID
        ' Wholesaler_ID
        row.Wholesaler_ID = obj.Wholesaler_ID
        ' AddressTypeCd
        If Not String.IsNullOrEmpty(obj.AddressTypeCd) Then
            row.AddressTypeCd = obj.AddressTypeCd
        Else
            row.SetAddressTypeCdNull()
        End If
        ' StreetAddrLine1
        If Not String.IsNullOrEmpty(obj.StreetAddrLine1) Then
            row.StreetAddrLine1 = obj.StreetAddrLine1
        Else
            row.SetStreetAddrLine1Null()
        End If
        ' StreetAddrLine2
        If Not String.IsNullOrEmpty(obj.StreetAddrLine2) Then
            row.StreetAddrLine2 = obj.StreetAddrLine2
        Else
            row.SetStreetAddrLine2Null()
        End If
        ' Location
        If Not String.IsNullOrEmpty(obj.Location) Then
            row.Location = obj.Location
        Else
            row.SetLocationNull()
        End If
        ' Suite
        If Not String.IsNullOrEmpty(obj.Suite) Then
            row.Suite = obj.Suite
        Else
            row.SetSuiteNull()
        End If
        ' POBox
        If Not String.IsNullOrEmpty(obj.POBox) Then
            row.POBox = obj.POBox
        Else
            row.SetPOBoxNull()
        End If
        ' City
        row.City = obj.City
        ' State
        row.State = obj.State
        ' ZipCode
        row.ZipCode = obj.ZipCode
        ' ZipPlus4
        If Not String.IsNullOrEmpty(obj.ZipPlus4) Then
            row.ZipPlus4 = obj.ZipPlus4
        Else
            row.SetZipPlus4Null()
        End If
        ' CountyNm
        If Not String.IsNullOrEmpty(obj.CountyNm) Then
            row.CountyNm = obj.CountyNm
        Else
            row.SetCountyNmNull()
        End If
        ' InsertStfpID
        row.InsertStfpID = obj.InsertStfpID
        ' InsertDt
        If obj.isNew Then
            ' Follows the parent's timestamp rule: a new address gets current UTC times for both
            ' InsertDt and ModifyDt, and a changed one keeps InsertDt and gets a fresh ModifyDt.
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' ModifyStfpID
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>Delete existing record from WholesalerAddress table in DAL dataset based on obj collection item</summary>
    Private Sub DeletetableWholesalerAddressRow(WholesalerAddressList As ServiceList(Of WholesalerAddress), tableWholesalerAddress As WholesalersDataset.WholesalerAddressDataTable)
        ' The lookup uses each address's own ID across the whole table; the address's
        ' Wholesaler_ID is not compared.
        For Each obj As WholesalerAddress In WholesalerAddressList
            Dim row As WholesalersDataset.WholesalerAddressRow = tableWholesalerAddress.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>Delete existing records from WholesalerAddress table in DAL dataset</summary>
    Private Sub DeletetableWholesalerAddressRow(rows() As WholesalersDataset.WholesalerAddressRow)
        ' Called when a parent is deleted, to drop every address of that wholesaler regardless of
        ' each address object's flags.
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Applies one wholesaler's address list to the WholesalerAddress table using the same insert,
    ''' update and delete rules as LoadWholesalerList, with no further child tables.
    ''' </summary>
    Private Sub LoadWholesalerAddressList(WholesalerAddressList As ServiceList(Of WholesalerAddress), WholesalerAddressDeletedList As ServiceList(Of WholesalerAddress), tableWholesalerAddress As WholesalersDataset.WholesalerAddressDataTable)
        For Each obj As WholesalerAddress In WholesalerAddressList
            ' Case order matters here as in the parent loop: isNew is tested first, so an address
            ' flagged both new and changed is handled as new.
            Select Case True
                Case obj.isNew
                    Dim row As WholesalersDataset.WholesalerAddressRow = tableWholesalerAddress.FindByID(obj.ID)
                    ' A Nothing result means the ID is not yet in the table; the row is filled
                    ' before AddWholesalerAddressRow, so it enters the table with its columns
                    ' already set.
                    If row Is Nothing Then
                        ' Create new dataset row
                        row = CType(tableWholesalerAddress.NewRow, WholesalersDataset.WholesalerAddressRow)
                        ' Load row from collection entity
                        UpdatetableWholesalerAddressRow(row, obj)
                        ' Add row to dataset table
                        tableWholesalerAddress.AddWholesalerAddressRow(row)
                    Else
                        ' Load row from collection entity
                        UpdatetableWholesalerAddressRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As WholesalersDataset.WholesalerAddressRow = tableWholesalerAddress.FindByID(obj.ID)
                    ' A changed address whose ID has no row is skipped, so only the isNew branch
                    ' adds address rows.
                    If row IsNot Nothing Then
                        ' Load row from collection entity
                        UpdatetableWholesalerAddressRow(row, obj)
                    End If
            End Select
            tableWholesalerAddress.FindByID(obj.ID)
        Next
        ' Delete any rows marked for deletion - record state will be unchanged; delete will occur on 'Save'
        DeletetableWholesalerAddressRow(WholesalerAddressDeletedList, tableWholesalerAddress)
    End Sub

#End Region

#Region " Private Methods NonFormulaVendorList table "
    ''' <summary>Loads NonFormulaVendorList table records into CHILD NonFormulaVendorListList collection</summary>
    Private Sub LoadNonFormulaVendorList(rows() As WholesalersDataset.NonFormulaVendorListRow, NonFormulaVendorListList As ServiceList(Of NonFormulaVendorList))
        ' Rows become NonFormulaVendorList objects on load, with the same null rules as
        ' FormulaVendorList, and no method in this class writes them back.
        For Each _row As WholesalersDataset.NonFormulaVendorListRow In rows
            ' Create new BO instance
            Dim _obj As New NonFormulaVendorList
            ' Load properties
            ' LA_ID
            _obj.LA_ID = _row.LA_ID
            ' FFVendorID
            _obj.FFVendorID = _row.FFVendorID
            ' StoreName
            _obj.StoreName = _row.StoreName
            ' StreetAddrLine1
            If _row.IsStreetAddrLine1Null Then
                _obj.StreetAddrLine1 = Nothing
            Else
                _obj.StreetAddrLine1 = _row.StreetAddrLine1
            End If
            ' City
            If _row.IsCityNull Then
                _obj.City = Nothing
            Else
                _obj.City = _row.City
            End If
            ' VendorStatusCd
            If _row.IsVendorStatusCdNull Then
                _obj.VendorStatusCd = String.Empty
            Else
                _obj.VendorStatusCd = _row.VendorStatusCd
            End If
            ' Wholesaler_ID
            _obj.Wholesaler_ID = _row.Wholesaler_ID
            ' FFLocalAgencyID
            _obj.FFLocalAgencyID = _row.FFLocalAgencyID
            ' StatusCodeDc
            _obj.StatusCodeDc = _row.StatusCodeDc
            ' ID
            _obj.ID = _row.ID
            ' Add to collection
            NonFormulaVendorListList.Add(_obj)
        Next
    End Sub

#End Region

#Region " Private Methods WholesalerContact table "
    ''' <summary>Loads WholesalerContact table records into CHILD WholesalerContactList collection</summary>
    Private Sub LoadWholesalerContact(rows() As WholesalersDataset.WholesalerContactRow, WholesalerContactList As ServiceList(Of WholesalerContact))
        ' FirstName, LastName, ContactTitle, BusPhoneNr, BusFaxNr and EmailAddress become Nothing
        ' when null, while ContactTypeCd, BusPhoneAreaCd, BusFaxAreaCd and AddressTypeCd become
        ' String.Empty. UpdatetableWholesalerContactRow saves both forms as DBNull.
        For Each _row As WholesalersDataset.WholesalerContactRow In rows
            ' Create new BO instance
            Dim _obj As New WholesalerContact
            ' Load properties
            ' ID
            _obj.ID = _row.ID
            ' Wholesaler_ID
            _obj.Wholesaler_ID = _row.Wholesaler_ID
            ' FirstName
            If _row.IsFirstNameNull Then
                _obj.FirstName = Nothing
            Else
                _obj.FirstName = _row.FirstName
            End If
            ' LastName
            If _row.IsLastNameNull Then
                _obj.LastName = Nothing
            Else
                _obj.LastName = _row.LastName
            End If
            ' ContactTypeCd
            If _row.IsContactTypeCdNull Then
                _obj.ContactTypeCd = String.Empty
            Else
                _obj.ContactTypeCd = _row.ContactTypeCd
            End If
            ' ContactTitle
            If _row.IsContactTitleNull Then
                _obj.ContactTitle = Nothing
            Else
                _obj.ContactTitle = _row.ContactTitle
            End If
            ' BusPhoneNr
            If _row.IsBusPhoneNrNull Then
                _obj.BusPhoneNr = Nothing
            Else
                _obj.BusPhoneNr = _row.BusPhoneNr
            End If
            ' BusPhoneAreaCd
            If _row.IsBusPhoneAreaCdNull Then
                _obj.BusPhoneAreaCd = String.Empty
            Else
                _obj.BusPhoneAreaCd = _row.BusPhoneAreaCd
            End If
            ' BusFaxNr
            If _row.IsBusFaxNrNull Then
                _obj.BusFaxNr = Nothing
            Else
                _obj.BusFaxNr = _row.BusFaxNr
            End If
            ' BusFaxAreaCd
            If _row.IsBusFaxAreaCdNull Then
                _obj.BusFaxAreaCd = String.Empty
            Else
                _obj.BusFaxAreaCd = _row.BusFaxAreaCd
            End If
            ' EmailAddress
            If _row.IsEmailAddressNull Then
                _obj.EmailAddress = Nothing
            Else
                _obj.EmailAddress = _row.EmailAddress
            End If
            ' AddressTypeCd
            If _row.IsAddressTypeCdNull Then
                _obj.AddressTypeCd = String.Empty
            Else
                _obj.AddressTypeCd = _row.AddressTypeCd
            End If
            ' InsertStfpID
            _obj.InsertStfpID = _row.InsertStfpID
            ' InsertDt
            _obj.InsertDt = _row.InsertDt
            ' ModifyStfpID
            _obj.ModifyStfpID = _row.ModifyStfpID
            ' ModifyDt
            _obj.ModifyDt = _row.ModifyDt
            ' Add to collection
            WholesalerContactList.Add(_obj)
        Next
    End Sub

    ''' <summary>Update record on WholesalerContact table in DAL dataset from BO collection</summary>
    Private Sub UpdatetableWholesalerContactRow(row As WholesalersDataset.WholesalerContactRow, obj As WholesalerContact)
        ' ID
        row.ID = obj.ID
        ' Wholesaler_ID
        row.Wholesaler_ID = obj.Wholesaler_ID
        ' FirstName
        If Not String.IsNullOrEmpty(obj.FirstName) Then
            ' Example: a contact with FirstName "" and LastName "X" writes DBNull and "X";
            ' reloading it gives FirstName Nothing and LastName "X".
            row.FirstName = obj.FirstName
        Else
            row.SetFirstNameNull()
        End If
        ' LastName
        If Not String.IsNullOrEmpty(obj.LastName) Then
            row.LastName = obj.LastName
        Else
            row.SetLastNameNull()
        End If
        ' ContactTypeCd
        If Not String.IsNullOrEmpty(obj.ContactTypeCd) Then
            row.ContactTypeCd = obj.ContactTypeCd
        Else
            row.SetContactTypeCdNull()
        End If
        ' ContactTitle
        If Not String.IsNullOrEmpty(obj.ContactTitle) Then
            row.ContactTitle = obj.ContactTitle
        Else
            row.SetContactTitleNull()
        End If
        ' BusPhoneNr
        If Not String.IsNullOrEmpty(obj.BusPhoneNr) Then
            row.BusPhoneNr = obj.BusPhoneNr
        Else
            row.SetBusPhoneNrNull()
        End If
        ' BusPhoneAreaCd
        If Not String.IsNullOrEmpty(obj.BusPhoneAreaCd) Then
            row.BusPhoneAreaCd = obj.BusPhoneAreaCd
        Else
            row.SetBusPhoneAreaCdNull()
        End If
        ' BusFaxNr
        If Not String.IsNullOrEmpty(obj.BusFaxNr) Then
            row.BusFaxNr = obj.BusFaxNr
        Else
            row.SetBusFaxNrNull()
        End If
        ' BusFaxAreaCd
        If Not String.IsNullOrEmpty(obj.BusFaxAreaCd) Then
            row.BusFaxAreaCd = obj.BusFaxAreaCd
        Else
            row.SetBusFaxAreaCdNull()
        End If
        ' EmailAddress
        If Not String.IsNullOrEmpty(obj.EmailAddress) Then
            row.EmailAddress = obj.EmailAddress
        Else
            row.SetEmailAddressNull()
        End If
        ' AddressTypeCd
        If Not String.IsNullOrEmpty(obj.AddressTypeCd) Then
            row.AddressTypeCd = obj.AddressTypeCd
        Else
            row.SetAddressTypeCdNull()
        End If
        ' InsertStfpID
        row.InsertStfpID = obj.InsertStfpID
        ' InsertDt
        If obj.isNew Then
            ' Same timestamp rule as the parent and address rows: isNew overrides InsertDt with
            ' the current UTC time, and isNew or isChanged refreshes ModifyDt.
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' ModifyStfpID
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>Delete existing record from WholesalerContact table in DAL dataset based on obj collection item</summary>
    Private Sub DeletetableWholesalerContactRow(WholesalerContactList As ServiceList(Of WholesalerContact), tableWholesalerContact As WholesalersDataset.WholesalerContactDataTable)
        ' Matches by contact ID across the whole table, without checking Wholesaler_ID; IDs with
        ' no row are ignored.
        For Each obj As WholesalerContact In WholesalerContactList
            Dim row As WholesalersDataset.WholesalerContactRow = tableWholesalerContact.FindByID(obj.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub
    ''' <summary>Delete existing records from WholesalerContact table in DAL dataset</summary>
    Private Sub DeletetableWholesalerContactRow(rows() As WholesalersDataset.WholesalerContactRow)
        ' Used by the parent delete to remove every contact row of a wholesaler, whatever the
        ' contact objects' flags.
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Applies one wholesaler's contact list to the WholesalerContact table with the same insert,
    ''' update and delete rules as the address helper; deletions from WholesalerContactDeletedList
    ''' run after all inserts and updates.
    ''' </summary>
    Private Sub LoadWholesalerContactList(WholesalerContactList As ServiceList(Of WholesalerContact), WholesalerContactDeletedList As ServiceList(Of WholesalerContact), tableWholesalerContact As WholesalersDataset.WholesalerContactDataTable)
        For Each obj As WholesalerContact In WholesalerContactList
            Select Case True
                Case obj.isNew
                    Dim row As WholesalersDataset.WholesalerContactRow = tableWholesalerContact.FindByID(obj.ID)
                    ' Fills the new row before AddWholesalerContactRow adds it; an existing row
                    ' for a new object's ID is overwritten instead, which avoids a duplicate key.
                    If row Is Nothing Then
                        ' Create new dataset row
                        row = CType(tableWholesalerContact.NewRow, WholesalersDataset.WholesalerContactRow)
                        ' Load row from collection entity
                        UpdatetableWholesalerContactRow(row, obj)
                        ' Add row to dataset table
                        tableWholesalerContact.AddWholesalerContactRow(row)
                    Else
                        ' Load row from collection entity
                        UpdatetableWholesalerContactRow(row, obj)
                    End If
                Case obj.isChanged
                    Dim row As WholesalersDataset.WholesalerContactRow = tableWholesalerContact.FindByID(obj.ID)
                    ' A changed contact with no matching row is skipped, so no row is created
                    ' outside the isNew branch.
                    If row IsNot Nothing Then
                        ' Load row from collection entity
                        UpdatetableWholesalerContactRow(row, obj)
                    End If
            End Select
            tableWholesalerContact.FindByID(obj.ID)
        Next
        ' Delete any rows marked for deletion - record state will be unchanged; delete will occur on 'Save'
        DeletetableWholesalerContactRow(WholesalerContactDeletedList, tableWholesalerContact)
    End Sub

#End Region

End Class
