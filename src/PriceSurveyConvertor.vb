''' <summary>
''' Converts between a typed PriceSurveyDataset and a PriceSurveyDatasetEntity made of
''' business-object lists, in both directions. LoadDatasetIntoCollection builds a fresh entity by
''' copying each non-deleted row of eight tables into objects, nesting survey list details, survey
''' results (with their result details) and survey vendors under their parent objects.
''' LoadCollectionIntoDataset goes the other way for five of those tables: objects flagged new are
''' added or overwrite a row with the same ID, objects flagged changed update their row, children
''' are merged under parent rows that exist, and each level's deleted list is applied last, children
''' before parents. Both public methods store the entity in the shared _entity field that every
''' private loader reads or fills, and objects are matched to rows only by ID.
''' </summary>
Public Class PriceSurveyConvertor
    ''' <summary>
    ''' Working entity shared by all private loaders; each public method overwrites it on entry, so
    ''' two conversions running on the same instance at once would write into each other's entity.
    ''' </summary>
    Private _entity As PriceSurveyDatasetEntity
    ''' <summary>
    ''' Exposes the same field the loaders use; a value set here is replaced as soon as either
    ''' public method runs, so it mainly serves to read back the last entity built or written.
    ''' </summary>
    Public Overridable Property Entity() As PriceSurveyDatasetEntity
        Get
            Return _entity
        End Get
        Set(ByVal value As PriceSurveyDatasetEntity)
            _entity = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the entity it builds and also leaves it in Entity; the dataset itself is only read,
    ''' never modified.
    ''' </summary>
    Public Overridable Function LoadDatasetIntoCollection(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset) As PriceSurveyDatasetEntity
        ' A new entity on every call, so loading a second dataset does not append to the lists of
        ' the first one.
        _entity = New PriceSurveyDatasetEntity
        'load datasets
        LoadSurveyList(thisDataset.SurveyList)
        LoadDetailProducts(thisDataset.DetailProducts)
        LoadPeerGroupVendor(thisDataset.PeerGroupVendor)
        LoadContainerPeerGroupReadOnly(thisDataset.ContainerPeerGroupReadOnly)
        LoadPriceSurvey(thisDataset.PriceSurvey)
        LoadContainerPeerGroup(thisDataset.ContainerPeerGroup)
        LoadDetailProductPGReadOnly(thisDataset.DetailProductPGReadOnly)
        LoadSurveyProduct(thisDataset.SurveyProduct)



        Return _entity
    End Function
    ''' <summary>
    ''' Merges the entity's lists into the given dataset in place, leaving row states as Added,
    ''' Modified or Deleted for whatever persists the dataset afterwards; AcceptChanges is not
    ''' called here. Only five tables are written; DetailProducts, PeerGroupVendor and
    ''' ContainerPeerGroupReadOnly are read by the load direction but never written back.
    ''' </summary>
    Public Overridable Sub LoadCollectionIntoDataset(ByVal thisDataset As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset, ByVal entity As PriceSurveyDatasetEntity)
        ' The loaders read the lists through _entity, so it has to point at the passed entity
        ' before any of the calls below.
        _entity = entity


        ' Each parent loader merges its own child tables right after the parent rows, so a child
        ' row is only added once its parent row is present in the dataset.
        LoadSurveyListList(thisDataset.SurveyList)
        LoadPriceSurveyList(thisDataset.PriceSurvey)
        LoadContainerPeerGroupList(thisDataset.ContainerPeerGroup)
        LoadDetailProductPGReadOnlyList(thisDataset.DetailProductPGReadOnly)
        LoadSurveyProductList(thisDataset.SurveyProduct)


    End Sub


    'Based on this pricesurveyProcess_GetActiveSurveyLists
    Private Sub LoadSurveyList(ByVal tableSurveyList As Datasets.PriceSurveyDataset.SurveyListDataTable)
        ' Copies each SurveyList row into a SurveyList object and nests that row's
        ' SurveyListDetail children under it via the relation accessor.
        For Each rowSurveyList As Datasets.PriceSurveyDataset.SurveyListRow In tableSurveyList.Rows
            ' Reading column values of a row in the Deleted state throws
            ' DeletedRowInaccessibleException, so such rows are skipped instead of being copied.
            If rowSurveyList.RowState = DataRowState.Deleted Then Continue For
            Dim objSurveyList As New BusinessObjects.SurveyList
            objSurveyList.ID = rowSurveyList.ID
            objSurveyList.Name = rowSurveyList.Name
            objSurveyList.HasMultiplesIn = rowSurveyList.HasMultiplesIn
            objSurveyList.InsertStfpID = rowSurveyList.InsertStfpID
            objSurveyList.InsertDt = rowSurveyList.InsertDt
            objSurveyList.ModifyStfpID = rowSurveyList.ModifyStfpID
            objSurveyList.ModifyDt = rowSurveyList.ModifyDt
            ' The detail objects go into the new object's own list before the object is added to
            ' the entity, so the list arrives complete.
            LoadSurveyListDetail(rowSurveyList.GetSurveyListDetailRows(), objSurveyList.SurveyListDetailList)
            _entity.SurveyListList.Add(objSurveyList)
        Next
    End Sub

    ''' <summary>
    ''' Copies every column from the object to the row and decides the two timestamps from the
    ''' object's flags rather than taking them blindly from the object.
    ''' </summary>
    Private Sub UpdatetableSurveyListRow(ByVal row As Datasets.PriceSurveyDataset.SurveyListRow, ByVal obj As SurveyList)
        row.ID = obj.ID
        row.Name = obj.Name
        row.HasMultiplesIn = obj.HasMultiplesIn
        row.InsertStfpID = obj.InsertStfpID
        ' A new object gets InsertDt stamped now in UTC, whatever it carried; any other object
        ' keeps the InsertDt it was loaded with.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' Example: an object loaded and then edited (isChanged True, isNew False) keeps its
        ' InsertDt but gets a fresh ModifyDt; an untouched object keeps both values. For a new
        ' object the two stamps come from separate UtcNow reads and can differ slightly.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes by ID lookup; an object whose ID has no row in the table is skipped without error,
    ''' so an empty list or stale IDs do nothing.
    ''' </summary>
    Private Sub DeletetableSurveyListRow(ByVal SurveyListList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyList), ByVal tableSurveyList As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.SurveyListDataTable)
        For Each objSurveyList As BusinessObjects.SurveyList In SurveyListList
            Dim rowSurveyList As Datasets.PriceSurveyDataset.SurveyListRow = tableSurveyList.FindByID(objSurveyList.ID)

            If Not rowSurveyList Is Nothing Then
                'remove any children first
                DeletetableSurveyListDetailRow(rowSurveyList.GetSurveyListDetailRows)

                ' DataRow.Delete removes a row that was added since the last AcceptChanges
                ' outright, and otherwise marks it Deleted so a later update can remove it from
                ' storage.
                rowSurveyList.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same cascade as the list overload but works on rows already in hand, with no ID lookup.
    ''' </summary>
    Private Sub DeletetableSurveyListRow(ByVal rows() As Datasets.PriceSurveyDataset.SurveyListRow)
        For Each rowSurveyList As Datasets.PriceSurveyDataset.SurveyListRow In rows

            'remove any children first
            DeletetableSurveyListDetailRow(rowSurveyList.GetSurveyListDetailRows)

            rowSurveyList.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Writes new and changed SurveyList objects into the table, merges each one's details, then
    ''' applies the entity's deleted list.
    ''' </summary>
    Private Sub LoadSurveyListList(ByVal tableSurveyList As Datasets.PriceSurveyDataset.SurveyListDataTable)
        For Each objSurveyList As BusinessObjects.SurveyList In _entity.SurveyListList
            ' Select Case True runs the first case that is True, so an object flagged both new and
            ' changed is handled as new; an object flagged neither gets no row update but still
            ' has its details merged below.
            Select Case True
                Case objSurveyList.isNew
                    ' A new object may already have a row with its ID, in which case that row is
                    ' overwritten rather than a second one added.
                    Dim rowSurveyList As Datasets.PriceSurveyDataset.SurveyListRow = tableSurveyList.FindByID(objSurveyList.ID)
                    If rowSurveyList Is Nothing Then
                        ' The row is filled before it is added so that the key and required
                        ' columns hold values when AddSurveyListRow checks the table's
                        ' constraints.
                        rowSurveyList = tableSurveyList.NewRow
                        UpdatetableSurveyListRow(rowSurveyList, objSurveyList)
                        tableSurveyList.AddSurveyListRow(rowSurveyList)
                    Else
                        ' Overwriting an existing row for a new object also resets its InsertDt to
                        ' now through UpdatetableSurveyListRow.
                        UpdatetableSurveyListRow(rowSurveyList, objSurveyList)
                    End If
                ' A changed object whose ID is not in the table writes nothing, and because the
                ' lookup below also finds nothing its details are skipped as well.
                Case objSurveyList.isChanged
                    Dim rowSurveyList As Datasets.PriceSurveyDataset.SurveyListRow = tableSurveyList.FindByID(objSurveyList.ID)
                    If Not rowSurveyList Is Nothing Then
                        UpdatetableSurveyListRow(rowSurveyList, objSurveyList)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.SurveyListRow = tableSurveyList.FindByID(objSurveyList.ID)
            ' Details are only merged under a parent row that exists, so detail rows are not added
            ' for a parent that has no row.
            If Not myRow Is Nothing Then
                ' The detail table is reached through the dataset that owns this table; the table
                ' must belong to a PriceSurveyDataset or this cast fails.
                LoadSurveyListDetailList(objSurveyList.SurveyListDetailList, objSurveyList.SurveyListDetailDeletedList, CType(tableSurveyList.DataSet, Datasets.PriceSurveyDataset).SurveyListDetail)
            End If
        Next
        ' Deletions run after all inserts and updates. Example: an ID added above as new and also
        ' listed as deleted is removed again, and since its row is in the Added state Delete drops
        ' it entirely.
        DeletetableSurveyListRow(_entity.SurveyListDeletedList, tableSurveyList)
    End Sub

    ''' <summary>
    ''' Appends one SurveyListDetail object per given row to the caller's list without clearing it
    ''' first.
    ''' </summary>
    Private Sub LoadSurveyListDetail(ByVal rows() As Datasets.PriceSurveyDataset.SurveyListDetailRow, ByVal SurveyListDetailList As Base.BusinessObjects.ServiceList(Of SurveyListDetail))
        For Each rowSurveyListDetail As Datasets.PriceSurveyDataset.SurveyListDetailRow In rows
            Dim objSurveyListDetail As New BusinessObjects.SurveyListDetail
            objSurveyListDetail.ID = rowSurveyListDetail.ID
            objSurveyListDetail.SL_ID = rowSurveyListDetail.SL_ID
            objSurveyListDetail.DP_ID = rowSurveyListDetail.DP_ID
            objSurveyListDetail.InsertStfpID = rowSurveyListDetail.InsertStfpID
            objSurveyListDetail.InsertDt = rowSurveyListDetail.InsertDt
            objSurveyListDetail.ModifyStfpID = rowSurveyListDetail.ModifyStfpID
            objSurveyListDetail.ModifyDt = rowSurveyListDetail.ModifyDt
            SurveyListDetailList.Add(objSurveyListDetail)
        Next
    End Sub

    ''' <summary>
    ''' The row is tied to its parent only through the SL_ID copied from the object, so that value
    ''' must equal the parent SurveyList ID for the relation to find it.
    ''' </summary>
    Private Sub UpdatetableSurveyListDetailRow(ByVal row As Datasets.PriceSurveyDataset.SurveyListDetailRow, ByVal obj As SurveyListDetail)
        row.ID = obj.ID
        row.SL_ID = obj.SL_ID
        row.DP_ID = obj.DP_ID
        row.InsertStfpID = obj.InsertStfpID
        ' Same stamping rule as the parent rows: new objects get InsertDt now, others keep their
        ' own.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is refreshed for new or changed objects and copied unchanged otherwise.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Removes detail rows named in a deleted list, skipping IDs with no row.
    ''' </summary>
    Private Sub DeletetableSurveyListDetailRow(ByVal SurveyListDetailList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyListDetail), ByVal tableSurveyListDetail As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.SurveyListDetailDataTable)
        For Each objSurveyListDetail As BusinessObjects.SurveyListDetail In SurveyListDetailList
            Dim rowSurveyListDetail As Datasets.PriceSurveyDataset.SurveyListDetailRow = tableSurveyListDetail.FindByID(objSurveyListDetail.ID)

            If Not rowSurveyListDetail Is Nothing Then
                rowSurveyListDetail.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row passed in; called when the parent SurveyList row is being deleted.
    ''' </summary>
    Private Sub DeletetableSurveyListDetailRow(ByVal rows() As Datasets.PriceSurveyDataset.SurveyListDetailRow)
        For Each rowSurveyListDetail As Datasets.PriceSurveyDataset.SurveyListDetailRow In rows

            rowSurveyListDetail.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Same merge pattern as LoadSurveyListList, but the object list, the deleted list and the
    ''' target table are all passed in by the parent loader.
    ''' </summary>
    Private Sub LoadSurveyListDetailList(ByVal SurveyListDetailList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyListDetail), ByVal SurveyListDetailDeletedList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyListDetail), ByVal tableSurveyListDetail As Datasets.PriceSurveyDataset.SurveyListDetailDataTable)
        For Each objSurveyListDetail As BusinessObjects.SurveyListDetail In SurveyListDetailList
            Select Case True
                ' isNew wins over isChanged here too; an existing row with the same ID is
                ' overwritten instead of duplicated.
                Case objSurveyListDetail.isNew
                    Dim rowSurveyListDetail As Datasets.PriceSurveyDataset.SurveyListDetailRow = tableSurveyListDetail.FindByID(objSurveyListDetail.ID)
                    If rowSurveyListDetail Is Nothing Then
                        rowSurveyListDetail = tableSurveyListDetail.NewRow
                        UpdatetableSurveyListDetailRow(rowSurveyListDetail, objSurveyListDetail)
                        tableSurveyListDetail.AddSurveyListDetailRow(rowSurveyListDetail)
                    Else
                        UpdatetableSurveyListDetailRow(rowSurveyListDetail, objSurveyListDetail)
                    End If

                ' A changed detail whose ID has no row is left out without error.
                Case objSurveyListDetail.isChanged
                    Dim rowSurveyListDetail As Datasets.PriceSurveyDataset.SurveyListDetailRow = tableSurveyListDetail.FindByID(objSurveyListDetail.ID)
                    If Not rowSurveyListDetail Is Nothing Then
                        UpdatetableSurveyListDetailRow(rowSurveyListDetail, objSurveyListDetail)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.SurveyListDetailRow = tableSurveyListDetail.FindByID(objSurveyListDetail.ID)
            If Not myRow Is Nothing Then
            End If
        Next
        ' The deleted details of this one parent are applied after its upserts.
        DeletetableSurveyListDetailRow(SurveyListDetailDeletedList, tableSurveyListDetail)
    End Sub


    'Based on this pricesurveyProcess_GetAvailableProducts
    Private Sub LoadDetailProducts(ByVal tableDetailProducts As Datasets.PriceSurveyDataset.DetailProductsDataTable)
        ' Load-only table: copies each non-deleted row into a DetailProducts object; nothing in
        ' this class writes it back.
        For Each rowDetailProducts As Datasets.PriceSurveyDataset.DetailProductsRow In tableDetailProducts.Rows
            If rowDetailProducts.RowState = DataRowState.Deleted Then Continue For
            Dim objDetailProducts As New BusinessObjects.DetailProducts
            ' Database nulls in UPC and Quantity become Nothing; a null ContainerSizeCd becomes
            ' String.Empty, so after loading an empty code cannot be told apart from a null one.
            If rowDetailProducts.IsUPCNull Then objDetailProducts.UPC = Nothing Else objDetailProducts.UPC = rowDetailProducts.UPC
            objDetailProducts.Description = rowDetailProducts.Description
            If rowDetailProducts.IsQuantityNull Then objDetailProducts.Quantity = Nothing Else objDetailProducts.Quantity = rowDetailProducts.Quantity
            If rowDetailProducts.IsContainerSizeCdNull Then objDetailProducts.ContainerSizeCd = String.Empty Else objDetailProducts.ContainerSizeCd = rowDetailProducts.ContainerSizeCd
            objDetailProducts.Name = rowDetailProducts.Name
            objDetailProducts.ID = rowDetailProducts.ID
            objDetailProducts.PCon_ID = rowDetailProducts.PCon_ID
            _entity.DetailProductsList.Add(objDetailProducts)
        Next
    End Sub


    'Based on this pricesurveyProcess_Load1PeerGroupVendors
    Private Sub LoadPeerGroupVendor(ByVal tablePeerGroupVendor As Datasets.PriceSurveyDataset.PeerGroupVendorDataTable)
        ' Load-only table: one PeerGroupVendor object per non-deleted row, with no write-back
        ' counterpart here.
        For Each rowPeerGroupVendor As Datasets.PriceSurveyDataset.PeerGroupVendorRow In tablePeerGroupVendor.Rows
            If rowPeerGroupVendor.RowState = DataRowState.Deleted Then Continue For
            Dim objPeerGroupVendor As New BusinessObjects.PeerGroupVendor
            objPeerGroupVendor.LA_ID = rowPeerGroupVendor.LA_ID
            objPeerGroupVendor.FFVendorID = rowPeerGroupVendor.FFVendorID
            objPeerGroupVendor.StoreName = rowPeerGroupVendor.StoreName
            objPeerGroupVendor.ID = rowPeerGroupVendor.ID
            objPeerGroupVendor.WIC50Percent = rowPeerGroupVendor.WIC50Percent
            objPeerGroupVendor.PeerGroupNumber = rowPeerGroupVendor.PeerGroupNumber
            ' A null store type code is carried as String.Empty.
            If rowPeerGroupVendor.IsPGStoreTypeCdNull Then objPeerGroupVendor.PGStoreTypeCd = String.Empty Else objPeerGroupVendor.PGStoreTypeCd = rowPeerGroupVendor.PGStoreTypeCd
            objPeerGroupVendor.PeerGroupID = rowPeerGroupVendor.PeerGroupID
            _entity.PeerGroupVendorList.Add(objPeerGroupVendor)
        Next
    End Sub


    'Based on this pricesurveyProcess_Load1PeerGroup
    Private Sub LoadContainerPeerGroupReadOnly(ByVal tableContainerPeerGroupReadOnly As Datasets.PriceSurveyDataset.ContainerPeerGroupReadOnlyDataTable)
        ' Load-only table: one ContainerPeerGroupReadOnly object per non-deleted row; a null
        ' ContainerSizeCd becomes String.Empty and a null StandardDeviation becomes Nothing.
        For Each rowContainerPeerGroupReadOnly As Datasets.PriceSurveyDataset.ContainerPeerGroupReadOnlyRow In tableContainerPeerGroupReadOnly.Rows
            If rowContainerPeerGroupReadOnly.RowState = DataRowState.Deleted Then Continue For
            Dim objContainerPeerGroupReadOnly As New BusinessObjects.ContainerPeerGroupReadOnly
            If rowContainerPeerGroupReadOnly.IsContainerSizeCdNull Then objContainerPeerGroupReadOnly.ContainerSizeCd = String.Empty Else objContainerPeerGroupReadOnly.ContainerSizeCd = rowContainerPeerGroupReadOnly.ContainerSizeCd
            objContainerPeerGroupReadOnly.Name = rowContainerPeerGroupReadOnly.Name
            objContainerPeerGroupReadOnly.PG_ID = rowContainerPeerGroupReadOnly.PG_ID
            objContainerPeerGroupReadOnly.PriceAmt = rowContainerPeerGroupReadOnly.PriceAmt
            If rowContainerPeerGroupReadOnly.IsStandardDeviationNull Then objContainerPeerGroupReadOnly.StandardDeviation = Nothing Else objContainerPeerGroupReadOnly.StandardDeviation = rowContainerPeerGroupReadOnly.StandardDeviation
            objContainerPeerGroupReadOnly.Factor = rowContainerPeerGroupReadOnly.Factor
            objContainerPeerGroupReadOnly.PCon_ID = rowContainerPeerGroupReadOnly.PCon_ID
            objContainerPeerGroupReadOnly.ContainerPeerGroupID = rowContainerPeerGroupReadOnly.ContainerPeerGroupID
            objContainerPeerGroupReadOnly.EffectiveDt = rowContainerPeerGroupReadOnly.EffectiveDt
            _entity.ContainerPeerGroupReadOnlyList.Add(objContainerPeerGroupReadOnly)
        Next
    End Sub


    'Based on this pricesurveyProcess_GetAllSurveys
    Private Sub LoadPriceSurvey(ByVal tablePriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyDataTable)
        ' Copies each non-deleted PriceSurvey row and nests two child collections, its survey
        ' results and its survey vendors, under the object.
        For Each rowPriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyRow In tablePriceSurvey.Rows
            If rowPriceSurvey.RowState = DataRowState.Deleted Then Continue For
            Dim objPriceSurvey As New BusinessObjects.PriceSurvey
            objPriceSurvey.ID = rowPriceSurvey.ID
            objPriceSurvey.SL_ID = rowPriceSurvey.SL_ID
            objPriceSurvey.Name = rowPriceSurvey.Name
            ' A null DueDt becomes Nothing and a null TypeCd becomes String.Empty;
            ' UpdatetablePriceSurveyRow reverses both mappings.
            If rowPriceSurvey.IsDueDtNull Then objPriceSurvey.DueDt = Nothing Else objPriceSurvey.DueDt = rowPriceSurvey.DueDt
            If rowPriceSurvey.IsTypeCdNull Then objPriceSurvey.TypeCd = String.Empty Else objPriceSurvey.TypeCd = rowPriceSurvey.TypeCd
            objPriceSurvey.PrintIn = rowPriceSurvey.PrintIn
            objPriceSurvey.Status = rowPriceSurvey.Status
            objPriceSurvey.InsertStfpID = rowPriceSurvey.InsertStfpID
            objPriceSurvey.InsertDt = rowPriceSurvey.InsertDt
            objPriceSurvey.ModifyStfpID = rowPriceSurvey.ModifyStfpID
            objPriceSurvey.ModifyDt = rowPriceSurvey.ModifyDt
            ' Results are loaded with their own nested details, so one call here fills two levels.
            LoadSurveyResult(rowPriceSurvey.GetSurveyResultRows(), objPriceSurvey.SurveyResultList)
            LoadSurveyVendor(rowPriceSurvey.GetSurveyVendorRows(), objPriceSurvey.SurveyVendorList)
            _entity.PriceSurveyList.Add(objPriceSurvey)
        Next
    End Sub

    ''' <summary>
    ''' Nullable values and empty codes are written back as database nulls through the typed
    ''' Set...Null methods instead of being stored as values.
    ''' </summary>
    Private Sub UpdatetablePriceSurveyRow(ByVal row As Datasets.PriceSurveyDataset.PriceSurveyRow, ByVal obj As PriceSurvey)
        row.ID = obj.ID
        row.SL_ID = obj.SL_ID
        row.Name = obj.Name
        ' No DueDt on the object clears the column rather than leaving the previous date in place.
        If obj.DueDt.HasValue Then
            row.DueDt = obj.DueDt.Value
        Else
            row.SetDueDtNull()
        End If
        ' Example: TypeCd loaded as String.Empty from a null column is written back as null again;
        ' a column that held an actual empty string also comes back as null.
        If Not String.IsNullOrEmpty(obj.TypeCd) Then
            row.TypeCd = obj.TypeCd
        Else
            row.SetTypeCdNull()
        End If
        row.PrintIn = obj.PrintIn
        row.Status = obj.Status
        row.InsertStfpID = obj.InsertStfpID
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes each listed survey whose row exists, first marking its vendor and result rows
    ''' deleted; the result deletion in turn removes each result's detail rows.
    ''' </summary>
    Private Sub DeletetablePriceSurveyRow(ByVal PriceSurveyList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of PriceSurvey), ByVal tablePriceSurvey As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.PriceSurveyDataTable)
        For Each objPriceSurvey As BusinessObjects.PriceSurvey In PriceSurveyList
            Dim rowPriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyRow = tablePriceSurvey.FindByID(objPriceSurvey.ID)

            If Not rowPriceSurvey Is Nothing Then
                'remove any children first
                DeletetableSurveyVendorRow(rowPriceSurvey.GetSurveyVendorRows)
                DeletetableSurveyResultRow(rowPriceSurvey.GetSurveyResultRows)
                ' The parent is deleted only after both child sets, so no vendor or result row is
                ' left pointing at a deleted survey.
                rowPriceSurvey.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Row-based overload with the same cascade of vendors, then results, then the survey itself.
    ''' </summary>
    Private Sub DeletetablePriceSurveyRow(ByVal rows() As Datasets.PriceSurveyDataset.PriceSurveyRow)
        For Each rowPriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyRow In rows

            'remove any children first
            DeletetableSurveyVendorRow(rowPriceSurvey.GetSurveyVendorRows)
            DeletetableSurveyResultRow(rowPriceSurvey.GetSurveyResultRows)
            rowPriceSurvey.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Merges PriceSurvey objects into the table, then each one's results and vendors, then applies
    ''' the deleted list.
    ''' </summary>
    Private Sub LoadPriceSurveyList(ByVal tablePriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyDataTable)
        For Each objPriceSurvey As BusinessObjects.PriceSurvey In _entity.PriceSurveyList
            ' The first True case wins: new objects are inserted or overwrite a row with the same
            ' ID, changed ones only update a row that exists.
            Select Case True
                Case objPriceSurvey.isNew
                    Dim rowPriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyRow = tablePriceSurvey.FindByID(objPriceSurvey.ID)
                    If rowPriceSurvey Is Nothing Then
                        rowPriceSurvey = tablePriceSurvey.NewRow
                        UpdatetablePriceSurveyRow(rowPriceSurvey, objPriceSurvey)
                        tablePriceSurvey.AddPriceSurveyRow(rowPriceSurvey)
                    Else
                        UpdatetablePriceSurveyRow(rowPriceSurvey, objPriceSurvey)
                    End If
                Case objPriceSurvey.isChanged
                    Dim rowPriceSurvey As Datasets.PriceSurveyDataset.PriceSurveyRow = tablePriceSurvey.FindByID(objPriceSurvey.ID)
                    If Not rowPriceSurvey Is Nothing Then
                        UpdatetablePriceSurveyRow(rowPriceSurvey, objPriceSurvey)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.PriceSurveyRow = tablePriceSurvey.FindByID(objPriceSurvey.ID)
            ' Both child collections are merged only when the survey row exists after the upsert;
            ' a changed survey with no row skips its results and vendors too.
            If Not myRow Is Nothing Then
                ' Results are merged before vendors; each result merge also merges that result's
                ' details.
                LoadSurveyResultList(objPriceSurvey.SurveyResultList, objPriceSurvey.SurveyResultDeletedList, CType(tablePriceSurvey.DataSet, Datasets.PriceSurveyDataset).SurveyResult)
                LoadSurveyVendorList(objPriceSurvey.SurveyVendorList, objPriceSurvey.SurveyVendorDeletedList, CType(tablePriceSurvey.DataSet, Datasets.PriceSurveyDataset).SurveyVendor)
            End If
        Next
        ' Survey deletions run last, so children merged above for a survey that is also in the
        ' deleted list end up deleted with it.
        DeletetablePriceSurveyRow(_entity.PriceSurveyDeletedList, tablePriceSurvey)
    End Sub

    ''' <summary>
    ''' Appends one SurveyResult per given row to the caller's list and loads each one's result
    ''' details through its relation.
    ''' </summary>
    Private Sub LoadSurveyResult(ByVal rows() As Datasets.PriceSurveyDataset.SurveyResultRow, ByVal SurveyResultList As Base.BusinessObjects.ServiceList(Of SurveyResult))
        For Each rowSurveyResult As Datasets.PriceSurveyDataset.SurveyResultRow In rows
            Dim objSurveyResult As New BusinessObjects.SurveyResult
            objSurveyResult.ID = rowSurveyResult.ID
            objSurveyResult.PS_ID = rowSurveyResult.PS_ID
            objSurveyResult.ProcessDt = rowSurveyResult.ProcessDt
            objSurveyResult.InsertStfpID = rowSurveyResult.InsertStfpID
            objSurveyResult.InsertDt = rowSurveyResult.InsertDt
            objSurveyResult.ModifyStfpID = rowSurveyResult.ModifyStfpID
            objSurveyResult.ModifyDt = rowSurveyResult.ModifyDt
            LoadSurveyResultsDetail(rowSurveyResult.GetSurveyResultsDetailRows(), objSurveyResult.SurveyResultsDetailList)
            SurveyResultList.Add(objSurveyResult)
        Next
    End Sub

    ''' <summary>
    ''' PS_ID is taken from the object, so it must match the parent PriceSurvey ID for the relation
    ''' to link the row.
    ''' </summary>
    Private Sub UpdatetableSurveyResultRow(ByVal row As Datasets.PriceSurveyDataset.SurveyResultRow, ByVal obj As SurveyResult)
        row.ID = obj.ID
        row.PS_ID = obj.PS_ID
        row.ProcessDt = obj.ProcessDt
        row.InsertStfpID = obj.InsertStfpID
        ' New results are stamped with the current UTC time for InsertDt; others keep their stored
        ' value.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is refreshed for new or changed results only.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' For each listed result whose row exists, its detail rows are deleted before the result row.
    ''' </summary>
    Private Sub DeletetableSurveyResultRow(ByVal SurveyResultList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyResult), ByVal tableSurveyResult As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.SurveyResultDataTable)
        For Each objSurveyResult As BusinessObjects.SurveyResult In SurveyResultList
            Dim rowSurveyResult As Datasets.PriceSurveyDataset.SurveyResultRow = tableSurveyResult.FindByID(objSurveyResult.ID)

            If Not rowSurveyResult Is Nothing Then
                'remove any children first
                DeletetableSurveyResultsDetailRow(rowSurveyResult.GetSurveyResultsDetailRows)
                rowSurveyResult.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Used by the survey cascade; deletes each result's details, then the result itself.
    ''' </summary>
    Private Sub DeletetableSurveyResultRow(ByVal rows() As Datasets.PriceSurveyDataset.SurveyResultRow)
        For Each rowSurveyResult As Datasets.PriceSurveyDataset.SurveyResultRow In rows

            'remove any children first
            DeletetableSurveyResultsDetailRow(rowSurveyResult.GetSurveyResultsDetailRows)
            rowSurveyResult.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Same merge pattern for results, receiving the survey's result list, its deleted list and the
    ''' SurveyResult table.
    ''' </summary>
    Private Sub LoadSurveyResultList(ByVal SurveyResultList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyResult), ByVal SurveyResultDeletedList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyResult), ByVal tableSurveyResult As Datasets.PriceSurveyDataset.SurveyResultDataTable)
        For Each objSurveyResult As BusinessObjects.SurveyResult In SurveyResultList
            Select Case True
                ' New results overwrite a row with the same ID or are added; changed ones only
                ' update an existing row.
                Case objSurveyResult.isNew
                    Dim rowSurveyResult As Datasets.PriceSurveyDataset.SurveyResultRow = tableSurveyResult.FindByID(objSurveyResult.ID)
                    If rowSurveyResult Is Nothing Then
                        rowSurveyResult = tableSurveyResult.NewRow
                        UpdatetableSurveyResultRow(rowSurveyResult, objSurveyResult)
                        tableSurveyResult.AddSurveyResultRow(rowSurveyResult)
                    Else
                        UpdatetableSurveyResultRow(rowSurveyResult, objSurveyResult)
                    End If
                Case objSurveyResult.isChanged
                    Dim rowSurveyResult As Datasets.PriceSurveyDataset.SurveyResultRow = tableSurveyResult.FindByID(objSurveyResult.ID)
                    If Not rowSurveyResult Is Nothing Then
                        UpdatetableSurveyResultRow(rowSurveyResult, objSurveyResult)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.SurveyResultRow = tableSurveyResult.FindByID(objSurveyResult.ID)
            ' Details are merged only when the result row exists, reaching the detail table
            ' through the owning dataset.
            If Not myRow Is Nothing Then
                LoadSurveyResultsDetailList(objSurveyResult.SurveyResultsDetailList, objSurveyResult.SurveyResultsDetailDeletedList, CType(tableSurveyResult.DataSet, Datasets.PriceSurveyDataset).SurveyResultsDetail)
            End If
        Next
        ' Deleted results of this survey are applied after its upserts, cascading to their
        ' details.
        DeletetableSurveyResultRow(SurveyResultDeletedList, tableSurveyResult)
    End Sub

    ''' <summary>
    ''' Appends one SurveyResultsDetail per row, mapping database nulls to Guid.Empty for the two ID
    ''' columns and to Nothing for the numeric ones.
    ''' </summary>
    Private Sub LoadSurveyResultsDetail(ByVal rows() As Datasets.PriceSurveyDataset.SurveyResultsDetailRow, ByVal SurveyResultsDetailList As Base.BusinessObjects.ServiceList(Of SurveyResultsDetail))
        For Each rowSurveyResultsDetail As Datasets.PriceSurveyDataset.SurveyResultsDetailRow In rows
            Dim objSurveyResultsDetail As New BusinessObjects.SurveyResultsDetail
            objSurveyResultsDetail.ID = rowSurveyResultsDetail.ID
            objSurveyResultsDetail.SR_ID = rowSurveyResultsDetail.SR_ID
            ' A null CPG_ID or OLDCPG_ID is carried as Guid.Empty rather than as no value.
            If rowSurveyResultsDetail.IsCPG_IDNull Then objSurveyResultsDetail.CPG_ID = Guid.Empty Else objSurveyResultsDetail.CPG_ID = rowSurveyResultsDetail.CPG_ID
            If rowSurveyResultsDetail.IsOLDCPG_IDNull Then objSurveyResultsDetail.OLDCPG_ID = Guid.Empty Else objSurveyResultsDetail.OLDCPG_ID = rowSurveyResultsDetail.OLDCPG_ID
            ' Sample, both average and override prices, both standard deviations become Nothing
            ' when their columns are null.
            If rowSurveyResultsDetail.IsSampleNull Then objSurveyResultsDetail.Sample = Nothing Else objSurveyResultsDetail.Sample = rowSurveyResultsDetail.Sample
            If rowSurveyResultsDetail.IsAvgPriceAmtNull Then objSurveyResultsDetail.AvgPriceAmt = Nothing Else objSurveyResultsDetail.AvgPriceAmt = rowSurveyResultsDetail.AvgPriceAmt
            If rowSurveyResultsDetail.IsOverridePriceAmtNull Then objSurveyResultsDetail.OverridePriceAmt = Nothing Else objSurveyResultsDetail.OverridePriceAmt = rowSurveyResultsDetail.OverridePriceAmt
            If rowSurveyResultsDetail.IsOverrideStandardDeviationNull Then objSurveyResultsDetail.OverrideStandardDeviation = Nothing Else objSurveyResultsDetail.OverrideStandardDeviation = rowSurveyResultsDetail.OverrideStandardDeviation
            objSurveyResultsDetail.InsertStfpID = rowSurveyResultsDetail.InsertStfpID
            objSurveyResultsDetail.InsertDt = rowSurveyResultsDetail.InsertDt
            objSurveyResultsDetail.ModifyStfpID = rowSurveyResultsDetail.ModifyStfpID
            objSurveyResultsDetail.ModifyDt = rowSurveyResultsDetail.ModifyDt
            If rowSurveyResultsDetail.IsStandardDeviationNull Then objSurveyResultsDetail.StandardDeviation = Nothing Else objSurveyResultsDetail.StandardDeviation = rowSurveyResultsDetail.StandardDeviation
            SurveyResultsDetailList.Add(objSurveyResultsDetail)
        Next
    End Sub

    ''' <summary>
    ''' Writes a result detail row; both Guid columns treat Guid.Empty the same as no value, which
    ''' undoes the mapping in LoadSurveyResultsDetail.
    ''' </summary>
    Private Sub UpdatetableSurveyResultsDetailRow(ByVal row As Datasets.PriceSurveyDataset.SurveyResultsDetailRow, ByVal obj As SurveyResultsDetail)
        row.ID = obj.ID
        row.SR_ID = obj.SR_ID
        ' Example: a null CPG_ID loaded as Guid.Empty has a value, fails the Guid.Empty test and
        ' is written as null again, so a null column round-trips as null.
        If obj.CPG_ID.HasValue Then
            If Not obj.CPG_ID.Equals(Guid.Empty) Then
                row.CPG_ID = obj.CPG_ID.Value
            Else
                row.SetCPG_IDNull()
            End If
        Else
            row.SetCPG_IDNull()
        End If

        If obj.OLDCPG_ID.HasValue Then
            If Not obj.OLDCPG_ID.Equals(Guid.Empty) Then
                row.OLDCPG_ID = obj.OLDCPG_ID.Value
            Else
                row.SetOLDCPG_IDNull()
            End If
        Else
            row.SetOLDCPG_IDNull()
        End If

        ' Each optional numeric is written when present and cleared to null otherwise, so removing
        ' a value on the object clears the stored one.
        If obj.Sample.HasValue Then
            row.Sample = obj.Sample.Value
        Else
            row.SetSampleNull()
        End If
        If obj.AvgPriceAmt.HasValue Then
            row.AvgPriceAmt = obj.AvgPriceAmt.Value
        Else
            row.SetAvgPriceAmtNull()
        End If
        If obj.OverridePriceAmt.HasValue Then
            row.OverridePriceAmt = obj.OverridePriceAmt.Value
        Else
            row.SetOverridePriceAmtNull()
        End If
        If obj.OverrideStandardDeviation.HasValue Then
            row.OverrideStandardDeviation = obj.OverrideStandardDeviation.Value
        Else
            row.SetOverrideStandardDeviationNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New details are stamped with the current UTC time for InsertDt; others keep their own.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is refreshed for new or changed details and copied otherwise.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        ' StandardDeviation follows the same present-or-null rule as the other optional numerics.
        If obj.StandardDeviation.HasValue Then
            row.StandardDeviation = obj.StandardDeviation.Value
        Else
            row.SetStandardDeviationNull()
        End If
    End Sub

    ''' <summary>
    ''' Deletes listed detail rows by ID, ignoring IDs with no row.
    ''' </summary>
    Private Sub DeletetableSurveyResultsDetailRow(ByVal SurveyResultsDetailList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyResultsDetail), ByVal tableSurveyResultsDetail As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.SurveyResultsDetailDataTable)
        For Each objSurveyResultsDetail As BusinessObjects.SurveyResultsDetail In SurveyResultsDetailList
            Dim rowSurveyResultsDetail As Datasets.PriceSurveyDataset.SurveyResultsDetailRow = tableSurveyResultsDetail.FindByID(objSurveyResultsDetail.ID)

            If Not rowSurveyResultsDetail Is Nothing Then
                rowSurveyResultsDetail.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every detail row passed in; called when their parent result is deleted.
    ''' </summary>
    Private Sub DeletetableSurveyResultsDetailRow(ByVal rows() As Datasets.PriceSurveyDataset.SurveyResultsDetailRow)
        For Each rowSurveyResultsDetail As Datasets.PriceSurveyDataset.SurveyResultsDetailRow In rows

            rowSurveyResultsDetail.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Merges result details with the same rules as the other levels; this is the lowest level,
    ''' with no children of its own.
    ''' </summary>
    Private Sub LoadSurveyResultsDetailList(ByVal SurveyResultsDetailList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyResultsDetail), ByVal SurveyResultsDetailDeletedList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyResultsDetail), ByVal tableSurveyResultsDetail As Datasets.PriceSurveyDataset.SurveyResultsDetailDataTable)
        For Each objSurveyResultsDetail As BusinessObjects.SurveyResultsDetail In SurveyResultsDetailList
            Select Case True
                ' New details overwrite a row with the same ID or are added after being filled;
                ' changed ones only update an existing row.
                Case objSurveyResultsDetail.isNew
                    Dim rowSurveyResultsDetail As Datasets.PriceSurveyDataset.SurveyResultsDetailRow = tableSurveyResultsDetail.FindByID(objSurveyResultsDetail.ID)
                    If rowSurveyResultsDetail Is Nothing Then
                        rowSurveyResultsDetail = tableSurveyResultsDetail.NewRow
                        UpdatetableSurveyResultsDetailRow(rowSurveyResultsDetail, objSurveyResultsDetail)
                        tableSurveyResultsDetail.AddSurveyResultsDetailRow(rowSurveyResultsDetail)
                    Else
                        UpdatetableSurveyResultsDetailRow(rowSurveyResultsDetail, objSurveyResultsDetail)
                    End If
                Case objSurveyResultsDetail.isChanged
                    Dim rowSurveyResultsDetail As Datasets.PriceSurveyDataset.SurveyResultsDetailRow = tableSurveyResultsDetail.FindByID(objSurveyResultsDetail.ID)
                    If Not rowSurveyResultsDetail Is Nothing Then
                        UpdatetableSurveyResultsDetailRow(rowSurveyResultsDetail, objSurveyResultsDetail)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.SurveyResultsDetailRow = tableSurveyResultsDetail.FindByID(objSurveyResultsDetail.ID)
            If Not myRow Is Nothing Then

            End If
        Next
        ' This result's deleted details are applied after its upserts.
        DeletetableSurveyResultsDetailRow(SurveyResultsDetailDeletedList, tableSurveyResultsDetail)
    End Sub

    ''' <summary>
    ''' Appends one SurveyVendor per given row to the caller's list; the two dates and the four
    ''' response and product-flag columns become Nothing when null.
    ''' </summary>
    Private Sub LoadSurveyVendor(ByVal rows() As Datasets.PriceSurveyDataset.SurveyVendorRow, ByVal SurveyVendorList As Base.BusinessObjects.ServiceList(Of SurveyVendor))
        For Each rowSurveyVendor As Datasets.PriceSurveyDataset.SurveyVendorRow In rows
            Dim objSurveyVendor As New BusinessObjects.SurveyVendor
            objSurveyVendor.ID = rowSurveyVendor.ID
            objSurveyVendor.PS_ID = rowSurveyVendor.PS_ID
            objSurveyVendor.Vend_ID = rowSurveyVendor.Vend_ID
            If rowSurveyVendor.IsReceivedDtNull Then objSurveyVendor.ReceivedDt = Nothing Else objSurveyVendor.ReceivedDt = rowSurveyVendor.ReceivedDt
            If rowSurveyVendor.IsCompleteddtNull Then objSurveyVendor.Completeddt = Nothing Else objSurveyVendor.Completeddt = rowSurveyVendor.Completeddt
            objSurveyVendor.InsertStfpID = rowSurveyVendor.InsertStfpID
            objSurveyVendor.InsertDt = rowSurveyVendor.InsertDt
            objSurveyVendor.ModifyStfpID = rowSurveyVendor.ModifyStfpID
            objSurveyVendor.ModifyDt = rowSurveyVendor.ModifyDt
            ' These four response and product-flag values come from nullable columns and are
            ' Nothing when the column is null.
            If rowSurveyVendor.IsProductResponsesNull Then objSurveyVendor.ProductResponses = Nothing Else objSurveyVendor.ProductResponses = rowSurveyVendor.ProductResponses
            If rowSurveyVendor.IsContainsCVVProductNull Then objSurveyVendor.ContainsCVVProduct = Nothing Else objSurveyVendor.ContainsCVVProduct = rowSurveyVendor.ContainsCVVProduct
            If rowSurveyVendor.IsContainsNonCVVProductNull Then objSurveyVendor.ContainsNonCVVProduct = Nothing Else objSurveyVendor.ContainsNonCVVProduct = rowSurveyVendor.ContainsNonCVVProduct
            If rowSurveyVendor.IsNonCVVProductResponsesNull Then objSurveyVendor.NonCVVProductResponses = Nothing Else objSurveyVendor.NonCVVProductResponses = rowSurveyVendor.NonCVVProductResponses
            SurveyVendorList.Add(objSurveyVendor)
        Next
    End Sub

    ''' <summary>
    ''' Writes a vendor row; a missing received or completed date clears the column rather than
    ''' keeping an earlier one.
    ''' </summary>
    Private Sub UpdatetableSurveyVendorRow(ByVal row As Datasets.PriceSurveyDataset.SurveyVendorRow, ByVal obj As SurveyVendor)
        row.ID = obj.ID
        row.PS_ID = obj.PS_ID
        row.Vend_ID = obj.Vend_ID
        ' Only a ReceivedDt that has a value is written; otherwise the column is set to null.
        If obj.ReceivedDt.HasValue Then
            row.ReceivedDt = obj.ReceivedDt.Value
        Else
            row.SetReceivedDtNull()
        End If
        ' Completeddt follows the same present-or-null rule.
        If obj.Completeddt.HasValue Then
            row.Completeddt = obj.Completeddt.Value
        Else
            row.SetCompleteddtNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' New vendors are stamped with the current UTC time for InsertDt; others keep their stored
        ' value.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is refreshed for new or changed vendors and copied unchanged otherwise.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes listed vendor rows by ID, skipping IDs with no row.
    ''' </summary>
    Private Sub DeletetableSurveyVendorRow(ByVal SurveyVendorList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyVendor), ByVal tableSurveyVendor As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.SurveyVendorDataTable)
        For Each objSurveyVendor As BusinessObjects.SurveyVendor In SurveyVendorList
            Dim rowSurveyVendor As Datasets.PriceSurveyDataset.SurveyVendorRow = tableSurveyVendor.FindByID(objSurveyVendor.ID)

            If Not rowSurveyVendor Is Nothing Then
                rowSurveyVendor.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every vendor row passed in; called from the survey cascade.
    ''' </summary>
    Private Sub DeletetableSurveyVendorRow(ByVal rows() As Datasets.PriceSurveyDataset.SurveyVendorRow)
        For Each rowSurveyVendor As Datasets.PriceSurveyDataset.SurveyVendorRow In rows

            rowSurveyVendor.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Merges a survey's vendors into the SurveyVendor table and then applies its deleted vendors.
    ''' </summary>
    Private Sub LoadSurveyVendorList(ByVal SurveyVendorList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyVendor), ByVal SurveyVendorDeletedList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyVendor), ByVal tableSurveyVendor As Datasets.PriceSurveyDataset.SurveyVendorDataTable)
        For Each objSurveyVendor As BusinessObjects.SurveyVendor In SurveyVendorList
            Select Case True
                ' New vendors overwrite a row with the same ID or are added after being filled;
                ' changed ones only update an existing row.
                Case objSurveyVendor.isNew
                    Dim rowSurveyVendor As Datasets.PriceSurveyDataset.SurveyVendorRow = tableSurveyVendor.FindByID(objSurveyVendor.ID)
                    If rowSurveyVendor Is Nothing Then
                        rowSurveyVendor = tableSurveyVendor.NewRow
                        UpdatetableSurveyVendorRow(rowSurveyVendor, objSurveyVendor)
                        tableSurveyVendor.AddSurveyVendorRow(rowSurveyVendor)
                    Else
                        UpdatetableSurveyVendorRow(rowSurveyVendor, objSurveyVendor)
                    End If
                Case objSurveyVendor.isChanged
                    Dim rowSurveyVendor As Datasets.PriceSurveyDataset.SurveyVendorRow = tableSurveyVendor.FindByID(objSurveyVendor.ID)
                    If Not rowSurveyVendor Is Nothing Then
                        UpdatetableSurveyVendorRow(rowSurveyVendor, objSurveyVendor)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.SurveyVendorRow = tableSurveyVendor.FindByID(objSurveyVendor.ID)
            If Not myRow Is Nothing Then

            End If
        Next
        ' Vendor deletions run after this survey's upserts.
        DeletetableSurveyVendorRow(SurveyVendorDeletedList, tableSurveyVendor)
    End Sub


    'Based on this pricesurveyProcess_Load1PeerGroupContainers
    Private Sub LoadContainerPeerGroup(ByVal tableContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupDataTable)
        ' Copies each non-deleted ContainerPeerGroup row into an object; this is a flat list with
        ' no nested children.
        For Each rowContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupRow In tableContainerPeerGroup.Rows
            If rowContainerPeerGroup.RowState = DataRowState.Deleted Then Continue For
            Dim objContainerPeerGroup As New BusinessObjects.ContainerPeerGroup
            objContainerPeerGroup.ID = rowContainerPeerGroup.ID
            objContainerPeerGroup.PCon_ID = rowContainerPeerGroup.PCon_ID
            objContainerPeerGroup.PG_ID = rowContainerPeerGroup.PG_ID
            objContainerPeerGroup.PriceAmt = rowContainerPeerGroup.PriceAmt
            ' A null StandardDeviation becomes Nothing and is written back as null by
            ' UpdatetableContainerPeerGroupRow.
            If rowContainerPeerGroup.IsStandardDeviationNull Then objContainerPeerGroup.StandardDeviation = Nothing Else objContainerPeerGroup.StandardDeviation = rowContainerPeerGroup.StandardDeviation
            objContainerPeerGroup.Factor = rowContainerPeerGroup.Factor
            objContainerPeerGroup.InsertStfpID = rowContainerPeerGroup.InsertStfpID
            objContainerPeerGroup.InsertDt = rowContainerPeerGroup.InsertDt
            objContainerPeerGroup.ModifyStfpID = rowContainerPeerGroup.ModifyStfpID
            objContainerPeerGroup.ModifyDt = rowContainerPeerGroup.ModifyDt
            objContainerPeerGroup.EffectiveDt = rowContainerPeerGroup.EffectiveDt
            _entity.ContainerPeerGroupList.Add(objContainerPeerGroup)
        Next
    End Sub

    ''' <summary>
    ''' Writes a container peer-group row; InsertDt and ModifyDt follow the stamping rules while
    ''' EffectiveDt is copied as given and never stamped.
    ''' </summary>
    Private Sub UpdatetableContainerPeerGroupRow(ByVal row As Datasets.PriceSurveyDataset.ContainerPeerGroupRow, ByVal obj As ContainerPeerGroup)
        row.ID = obj.ID
        row.PCon_ID = obj.PCon_ID
        row.PG_ID = obj.PG_ID
        row.PriceAmt = obj.PriceAmt
        ' A StandardDeviation with no value clears the column to null.
        If obj.StandardDeviation.HasValue Then
            row.StandardDeviation = obj.StandardDeviation.Value
        Else
            row.SetStandardDeviationNull()
        End If
        row.Factor = obj.Factor
        row.InsertStfpID = obj.InsertStfpID
        ' New rows get InsertDt now; ModifyDt is refreshed for new or changed objects.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        row.EffectiveDt = obj.EffectiveDt
    End Sub

    ''' <summary>
    ''' Deletes listed rows by ID; there are no child rows to remove first.
    ''' </summary>
    Private Sub DeletetableContainerPeerGroupRow(ByVal ContainerPeerGroupList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of ContainerPeerGroup), ByVal tableContainerPeerGroup As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.ContainerPeerGroupDataTable)
        For Each objContainerPeerGroup As BusinessObjects.ContainerPeerGroup In ContainerPeerGroupList
            Dim rowContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupRow = tableContainerPeerGroup.FindByID(objContainerPeerGroup.ID)

            If Not rowContainerPeerGroup Is Nothing Then
                rowContainerPeerGroup.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row passed in, with no ID lookup.
    ''' </summary>
    Private Sub DeletetableContainerPeerGroupRow(ByVal rows() As Datasets.PriceSurveyDataset.ContainerPeerGroupRow)
        For Each rowContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupRow In rows

            rowContainerPeerGroup.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Upserts the entity's container peer-group objects, then applies its deleted list.
    ''' </summary>
    Private Sub LoadContainerPeerGroupList(ByVal tableContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupDataTable)
        For Each objContainerPeerGroup As BusinessObjects.ContainerPeerGroup In _entity.ContainerPeerGroupList
            Select Case True
                ' The first True case wins: new objects insert or overwrite a row with the same
                ' ID, changed ones only update a row that exists.
                Case objContainerPeerGroup.isNew
                    Dim rowContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupRow = tableContainerPeerGroup.FindByID(objContainerPeerGroup.ID)
                    If rowContainerPeerGroup Is Nothing Then
                        rowContainerPeerGroup = tableContainerPeerGroup.NewRow
                        UpdatetableContainerPeerGroupRow(rowContainerPeerGroup, objContainerPeerGroup)
                        tableContainerPeerGroup.AddContainerPeerGroupRow(rowContainerPeerGroup)
                    Else
                        UpdatetableContainerPeerGroupRow(rowContainerPeerGroup, objContainerPeerGroup)
                    End If
                Case objContainerPeerGroup.isChanged
                    Dim rowContainerPeerGroup As Datasets.PriceSurveyDataset.ContainerPeerGroupRow = tableContainerPeerGroup.FindByID(objContainerPeerGroup.ID)
                    If Not rowContainerPeerGroup Is Nothing Then
                        UpdatetableContainerPeerGroupRow(rowContainerPeerGroup, objContainerPeerGroup)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.ContainerPeerGroupRow = tableContainerPeerGroup.FindByID(objContainerPeerGroup.ID)
            If Not myRow Is Nothing Then
            End If
        Next
        ' Deletions are applied after all upserts at this level.
        DeletetableContainerPeerGroupRow(_entity.ContainerPeerGroupDeletedList, tableContainerPeerGroup)
    End Sub


    'Based on this pricesurveyProcess_Load1PeerGroupProducts
    Private Sub LoadDetailProductPGReadOnly(ByVal tableDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyDataTable)
        ' Despite the read-only name this table is written back by
        ' LoadDetailProductPGReadOnlyList; nulls in SubCatLevelIn and StandardDeviation become
        ' Nothing.
        For Each rowDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow In tableDetailProductPGReadOnly.Rows
            If rowDetailProductPGReadOnly.RowState = DataRowState.Deleted Then Continue For
            Dim objDetailProductPGReadOnly As New BusinessObjects.DetailProductPGReadOnly
            objDetailProductPGReadOnly.ID = rowDetailProductPGReadOnly.ID
            objDetailProductPGReadOnly.DP_ID = rowDetailProductPGReadOnly.DP_ID
            objDetailProductPGReadOnly.PG_ID = rowDetailProductPGReadOnly.PG_ID
            If rowDetailProductPGReadOnly.IsSubCatLevelInNull Then objDetailProductPGReadOnly.SubCatLevelIn = Nothing Else objDetailProductPGReadOnly.SubCatLevelIn = rowDetailProductPGReadOnly.SubCatLevelIn
            objDetailProductPGReadOnly.PriceAmt = rowDetailProductPGReadOnly.PriceAmt
            If rowDetailProductPGReadOnly.IsStandardDeviationNull Then objDetailProductPGReadOnly.StandardDeviation = Nothing Else objDetailProductPGReadOnly.StandardDeviation = rowDetailProductPGReadOnly.StandardDeviation
            objDetailProductPGReadOnly.Factor = rowDetailProductPGReadOnly.Factor
            objDetailProductPGReadOnly.InsertDt = rowDetailProductPGReadOnly.InsertDt
            objDetailProductPGReadOnly.InsertStfpID = rowDetailProductPGReadOnly.InsertStfpID
            objDetailProductPGReadOnly.ModifyDt = rowDetailProductPGReadOnly.ModifyDt
            objDetailProductPGReadOnly.ModifyStfpID = rowDetailProductPGReadOnly.ModifyStfpID
            objDetailProductPGReadOnly.EffectiveDt = rowDetailProductPGReadOnly.EffectiveDt
            _entity.DetailProductPGReadOnlyList.Add(objDetailProductPGReadOnly)
        Next
    End Sub

    ''' <summary>
    ''' Same stamping rules as the other writers: InsertDt now for new objects, ModifyDt now for new
    ''' or changed ones, EffectiveDt copied as given.
    ''' </summary>
    Private Sub UpdatetableDetailProductPGReadOnlyRow(ByVal row As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow, ByVal obj As DetailProductPGReadOnly)
        row.ID = obj.ID
        row.DP_ID = obj.DP_ID
        row.PG_ID = obj.PG_ID
        ' Optional values with no value clear their columns to null.
        If obj.SubCatLevelIn.HasValue Then
            row.SubCatLevelIn = obj.SubCatLevelIn.Value
        Else
            row.SetSubCatLevelInNull()
        End If
        row.PriceAmt = obj.PriceAmt
        If obj.StandardDeviation.HasValue Then
            row.StandardDeviation = obj.StandardDeviation.Value
        Else
            row.SetStandardDeviationNull()
        End If
        row.Factor = obj.Factor
        ' New objects get InsertDt stamped now; others keep their stored InsertDt.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' ModifyDt is refreshed for new or changed objects and copied unchanged otherwise.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        row.EffectiveDt = obj.EffectiveDt
    End Sub

    ''' <summary>
    ''' Deletes listed rows by ID, skipping IDs that have no row.
    ''' </summary>
    Private Sub DeletetableDetailProductPGReadOnlyRow(ByVal DetailProductPGReadOnlyList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of DetailProductPGReadOnly), ByVal tableDetailProductPGReadOnly As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.DetailProductPGReadOnlyDataTable)
        For Each objDetailProductPGReadOnly As BusinessObjects.DetailProductPGReadOnly In DetailProductPGReadOnlyList
            Dim rowDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow = tableDetailProductPGReadOnly.FindByID(objDetailProductPGReadOnly.ID)

            If Not rowDetailProductPGReadOnly Is Nothing Then
                rowDetailProductPGReadOnly.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row passed in, with no ID lookup.
    ''' </summary>
    Private Sub DeletetableDetailProductPGReadOnlyRow(ByVal rows() As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow)
        For Each rowDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow In rows

            rowDetailProductPGReadOnly.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Upserts the entity's objects for this table, then applies its deleted list.
    ''' </summary>
    Private Sub LoadDetailProductPGReadOnlyList(ByVal tableDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyDataTable)
        For Each objDetailProductPGReadOnly As BusinessObjects.DetailProductPGReadOnly In _entity.DetailProductPGReadOnlyList
            Select Case True
                ' New objects insert or overwrite a row with the same ID; changed ones update only
                ' a row that exists.
                Case objDetailProductPGReadOnly.isNew
                    Dim rowDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow = tableDetailProductPGReadOnly.FindByID(objDetailProductPGReadOnly.ID)
                    If rowDetailProductPGReadOnly Is Nothing Then
                        rowDetailProductPGReadOnly = tableDetailProductPGReadOnly.NewRow
                        UpdatetableDetailProductPGReadOnlyRow(rowDetailProductPGReadOnly, objDetailProductPGReadOnly)
                        tableDetailProductPGReadOnly.AddDetailProductPGReadOnlyRow(rowDetailProductPGReadOnly)
                    Else
                        UpdatetableDetailProductPGReadOnlyRow(rowDetailProductPGReadOnly, objDetailProductPGReadOnly)
                    End If
                Case objDetailProductPGReadOnly.isChanged
                    Dim rowDetailProductPGReadOnly As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow = tableDetailProductPGReadOnly.FindByID(objDetailProductPGReadOnly.ID)
                    If Not rowDetailProductPGReadOnly Is Nothing Then
                        UpdatetableDetailProductPGReadOnlyRow(rowDetailProductPGReadOnly, objDetailProductPGReadOnly)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.DetailProductPGReadOnlyRow = tableDetailProductPGReadOnly.FindByID(objDetailProductPGReadOnly.ID)
            If Not myRow Is Nothing Then
            End If
        Next
        ' Deletions run after the upserts.
        DeletetableDetailProductPGReadOnlyRow(_entity.DetailProductPGReadOnlyDeletedList, tableDetailProductPGReadOnly)
    End Sub


    'Based on this pricesurveyProcess_GetProductsInSurvey
    Private Sub LoadSurveyProduct(ByVal tableSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductDataTable)
        ' Copies each non-deleted SurveyProduct row into a flat list; rows link to vendors and
        ' products only through the SV_ID and DP_ID values.
        For Each rowSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductRow In tableSurveyProduct.Rows
            If rowSurveyProduct.RowState = DataRowState.Deleted Then Continue For
            Dim objSurveyProduct As New BusinessObjects.SurveyProduct
            objSurveyProduct.ID = rowSurveyProduct.ID
            objSurveyProduct.SV_ID = rowSurveyProduct.SV_ID
            objSurveyProduct.DP_ID = rowSurveyProduct.DP_ID
            ' A null PriceAmt becomes Nothing so an unanswered price stays distinct from a zero
            ' price.
            If rowSurveyProduct.IsPriceAmtNull Then objSurveyProduct.PriceAmt = Nothing Else objSurveyProduct.PriceAmt = rowSurveyProduct.PriceAmt
            objSurveyProduct.ExternalIn = rowSurveyProduct.ExternalIn
            objSurveyProduct.InsertStfpID = rowSurveyProduct.InsertStfpID
            objSurveyProduct.InsertDt = rowSurveyProduct.InsertDt
            objSurveyProduct.ModifyStfpID = rowSurveyProduct.ModifyStfpID
            objSurveyProduct.ModifyDt = rowSurveyProduct.ModifyDt
            ' A null cvv becomes Nothing.
            If rowSurveyProduct.IscvvNull Then objSurveyProduct.cvv = Nothing Else objSurveyProduct.cvv = rowSurveyProduct.cvv
            _entity.SurveyProductList.Add(objSurveyProduct)
        Next
    End Sub

    ''' <summary>
    ''' Writes a survey product row; PriceAmt with no value is stored as null.
    ''' </summary>
    Private Sub UpdatetableSurveyProductRow(ByVal row As Datasets.PriceSurveyDataset.SurveyProductRow, ByVal obj As SurveyProduct)
        row.ID = obj.ID
        row.SV_ID = obj.SV_ID
        row.DP_ID = obj.DP_ID
        ' Clearing PriceAmt on the object clears the stored price instead of keeping the old one.
        If obj.PriceAmt.HasValue Then
            row.PriceAmt = obj.PriceAmt.Value
        Else
            row.SetPriceAmtNull()
        End If
        row.ExternalIn = obj.ExternalIn
        row.InsertStfpID = obj.InsertStfpID
        ' New products get InsertDt now; ModifyDt is refreshed for new or changed ones.
        If obj.isNew Then
            row.InsertDt = System.DateTime.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = System.DateTime.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes listed rows by ID, skipping IDs with no row.
    ''' </summary>
    Private Sub DeletetableSurveyProductRow(ByVal SurveyProductList As TALMEBEX.Services.Base.BusinessObjects.ServiceList(Of SurveyProduct), ByVal tableSurveyProduct As TALMEBEX.Services.VendorManagement.Datasets.PriceSurveyDataset.SurveyProductDataTable)
        For Each objSurveyProduct As BusinessObjects.SurveyProduct In SurveyProductList
            Dim rowSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductRow = tableSurveyProduct.FindByID(objSurveyProduct.ID)

            If Not rowSurveyProduct Is Nothing Then
                rowSurveyProduct.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row passed in, with no ID lookup.
    ''' </summary>
    Private Sub DeletetableSurveyProductRow(ByVal rows() As Datasets.PriceSurveyDataset.SurveyProductRow)
        For Each rowSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductRow In rows

            rowSurveyProduct.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Upserts the entity's survey products and then applies the deleted list.
    ''' </summary>
    Private Sub LoadSurveyProductList(ByVal tableSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductDataTable)
        For Each objSurveyProduct As BusinessObjects.SurveyProduct In _entity.SurveyProductList
            Select Case True
                ' New products insert or overwrite a row with the same ID; changed ones update
                ' only an existing row.
                Case objSurveyProduct.isNew
                    Dim rowSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductRow = tableSurveyProduct.FindByID(objSurveyProduct.ID)
                    If rowSurveyProduct Is Nothing Then
                        rowSurveyProduct = tableSurveyProduct.NewRow
                        UpdatetableSurveyProductRow(rowSurveyProduct, objSurveyProduct)
                        tableSurveyProduct.AddSurveyProductRow(rowSurveyProduct)
                    Else
                        UpdatetableSurveyProductRow(rowSurveyProduct, objSurveyProduct)
                    End If
                Case objSurveyProduct.isChanged
                    Dim rowSurveyProduct As Datasets.PriceSurveyDataset.SurveyProductRow = tableSurveyProduct.FindByID(objSurveyProduct.ID)
                    If Not rowSurveyProduct Is Nothing Then
                        UpdatetableSurveyProductRow(rowSurveyProduct, objSurveyProduct)
                    End If
            End Select
            'update any children as well
            Dim myRow As Datasets.PriceSurveyDataset.SurveyProductRow = tableSurveyProduct.FindByID(objSurveyProduct.ID)
            If Not myRow Is Nothing Then
            End If
        Next
        ' Deletions are applied last, after every upsert for this table.
        DeletetableSurveyProductRow(_entity.SurveyProductDeletedList, tableSurveyProduct)
    End Sub

End Class
