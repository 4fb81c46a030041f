' Converts ARF business objects and their D4, E2 and D5 child objects to and from rows of the
' typed VendorDataset. The methods that take row arrays build objects from rows, and LoadARFD4
' calls LoadARFE2 to fill each D4 object's E2 list. The Load...List methods walk the object lists
' from the top down: each new or changed object is written into its row through the matching
' Updatetable... method, its children are then pushed into the child tables of the same dataset,
' and the deleted list is processed only after the whole list is done. Deletes cascade by hand,
' removing child rows before the parent row. In both directions, Guid.Empty or an empty string in
' an object stands for a database null in the row.
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement
Imports TALMEBEX.Services.VendorManagement.Constants
Imports TALMEBEX.Services.VendorManagement.Datasets

Partial Public Class VendorConvertor


#Region "ARF Conversions"

#Region "Vendor ARF List"

#Region "Update"

    ''' <summary>
    ''' Copies every ARF property into the row, turning "no value" forms into column nulls and
    ''' stamping the audit dates. LoadARFList calls it both for freshly created rows and for rows
    ''' found by ID, so it must fully overwrite the row.
    ''' </summary>
    Private Sub UpdatetableARFRow(ByVal row As VendorDataset.ARFRow, ByVal obj As ARF)


        row.ID = obj.ID
        ' A Nullable Guid with no value and one holding Guid.Empty both end as a null column. For
        ' example, Vend_ID = Guid.Empty gives HasValue True and Equals(Guid.Empty) True, so
        ' SetVend_IDNull runs. The same two-level test is used for ACHOR_ID and VendorAdj_ID.
        If obj.Vend_ID.HasValue Then
            If Not obj.Vend_ID.Equals(Guid.Empty) Then row.Vend_ID = obj.Vend_ID.Value Else row.SetVend_IDNull()
        Else
            row.SetVend_IDNull()
        End If
        If obj.ACHOR_ID.HasValue Then
            If Not obj.ACHOR_ID.Equals(Guid.Empty) Then row.ACHOR_ID = obj.ACHOR_ID.Value Else row.SetACHOR_IDNull()
        Else
            row.SetACHOR_IDNull()
        End If
        ' IsNullOrEmpty treats Nothing and "" alike, so an empty string is stored as null and
        ' never as a zero-length value.
        If Not String.IsNullOrEmpty(obj.FileNm) Then row.FileNm = obj.FileNm Else row.SetFileNmNull()
        If Not String.IsNullOrEmpty(obj.X993VersionCd) Then row.X993VersionCd = obj.X993VersionCd Else row.SetX993VersionCdNull()
        If Not String.IsNullOrEmpty(obj.ForwardInstitutionID) Then row.ForwardInstitutionID = obj.ForwardInstitutionID Else row.SetForwardInstitutionIDNull()
        If Not String.IsNullOrEmpty(obj.AcquiringInstutitionID) Then row.AcquiringInstutitionID = obj.AcquiringInstutitionID Else row.SetAcquiringInstutitionIDNull()
        If obj.RecordCount.HasValue Then row.RecordCount = obj.RecordCount.Value Else row.SetRecordCountNull()
        If obj.SettlementAmt.HasValue Then row.SettlementAmt = obj.SettlementAmt.Value Else row.SetSettlementAmtNull()
        If obj.DiscountAmt.HasValue Then row.DiscountAmt = obj.DiscountAmt.Value Else row.SetDiscountAmtNull()
        If obj.VendorAdj_ID.HasValue Then
            If Not obj.VendorAdj_ID.Equals(Guid.Empty) Then row.VendorAdj_ID = obj.VendorAdj_ID.Value Else row.SetVendorAdj_IDNull()
        Else
            row.SetVendorAdj_IDNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' For a new object, both InsertDt and ModifyDt become the current UTC time. For a changed
        ' object that is not new, InsertDt keeps the object's value and ModifyDt is restamped. For
        ' an object that is neither, both dates are copied unchanged.
        If obj.isNew() Then row.InsertDt = DateTime.UtcNow Else row.InsertDt = obj.InsertDt
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then row.ModifyDt = DateTime.UtcNow Else row.ModifyDt = obj.ModifyDt
        If obj.FileCreateDtTime.HasValue Then row.FileCreateDtTime = obj.FileCreateDtTime.Value Else row.SetFileCreateDtTimeNull()
        If obj.SettlementDt.HasValue Then row.SettlementDt = obj.SettlementDt.Value Else row.SetSettlementDtNull()

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Removes the rows matching the objects in a deleted list, looked up by primary key. Objects
    ''' whose ID has no row in the table are silently skipped.
    ''' </summary>
    Private Sub DeletetableARFRow(ByVal ARFList As ServiceList(Of ARF), ByVal tableARF As VendorDataset.ARFDataTable)

        Dim object_so As ARF
        Dim row_ri As VendorDataset.ARFRow

        For Each object_so In ARFList
            row_ri = tableARF.FindByID(object_so.ID)
            If Not row_ri Is Nothing Then
                ' The D5 and D4 children are fetched through the parent row's relation accessors,
                ' so they are removed while the parent is still intact and no child rows are left
                ' pointing at a deleted ARF row.
                DeletetableARFD5Row(row_ri.GetARFD5Rows)
                DeletetableARFD4Row(row_ri.GetARFD4Rows)
                ' DataRow.Delete removes a row that was only added since the last AcceptChanges
                ' outright; an existing row is marked Deleted so the adapter can issue a delete.
                row_ri.Delete()
            End If
        Next


    End Sub

    ''' <summary>
    ''' Row-array overload, applying the same child-first cascade to rows that are already in hand
    ''' instead of looking them up from objects.
    ''' </summary>
    Private Sub DeletetableARFRow(ByVal rows() As VendorDataset.ARFRow)

        For Each row_s As VendorDataset.ARFRow In rows
            DeletetableARFD5Row(row_s.GetARFD5Rows)
            DeletetableARFD4Row(row_s.GetARFD4Rows)
            row_s.Delete()
        Next

    End Sub

#End Region

#Region "Load Tables"

    ''' <summary>
    ''' Pushes an ARF object list into the ARF table, then recurses into the D4 and D5 child tables.
    ''' Deletions from ARFDeletedList run last.
    ''' </summary>
    Private Sub LoadARFList(ByVal ARFList As ServiceList(Of ARF), ByVal ARFDeletedList As ServiceList(Of ARF), ByVal tableARF As VendorDataset.ARFDataTable)

        Dim object_so As ARF
        Dim row_ri As VendorDataset.ARFRow
        Dim tableARFD4 As VendorDataset.ARFD4DataTable
        Dim tableARFD5 As VendorDataset.ARFD5DataTable


        For Each object_so In ARFList
            ' Select Case True runs only the first matching branch. An object that reports both
            ' IsNew and isChanged takes the new branch, and one that reports neither causes no
            ' write to its own row.
            Select Case True
                Case object_so.IsNew
                    ' A "new" object whose ID already has a row is updated in place instead of
                    ' added again. Calling AddARFRow with a duplicate primary key would raise a
                    ' constraint error, so repeating a load of the same new objects stays
                    ' harmless.
                    row_ri = tableARF.FindByID(object_so.ID)
                    If row_ri Is Nothing Then
                        row_ri = tableARF.NewRow
                        UpdatetableARFRow(row_ri, object_so)
                        tableARF.AddARFRow(row_ri)
                    Else
                        UpdatetableARFRow(row_ri, object_so)
                    End If
                ' A changed object without a matching row is ignored rather than inserted; only
                ' objects flagged as new create rows.
                Case object_so.isChanged
                    row_ri = tableARF.FindByID(object_so.ID)
                    If Not row_ri Is Nothing Then UpdatetableARFRow(row_ri, object_so)
            End Select
            ' Children are processed whenever the parent row exists, including for unchanged
            ' parents. Edits made only to D4 or D5 objects therefore still reach the dataset.
            If Not tableARF.FindByID(object_so.ID) Is Nothing Then
                ' The child tables are reached through the ARF table's owning DataSet, so tableARF
                ' must belong to a VendorDataset. A table with no dataset would make this cast
                ' yield Nothing and fail on the member access.
                tableARFD4 = CType(tableARF.DataSet, VendorDataset).ARFD4
                LoadARFD4List(object_so.ARFD4List, object_so.ARFD4DeletedList, tableARFD4)
                tableARFD5 = CType(tableARF.DataSet, VendorDataset).ARFD5
                LoadARFD5List(object_so.ARFD5List, object_so.ARFD5DeletedList, tableARFD5)
            End If

        Next
        ' Deletions come after all inserts and updates. An object that appears in both lists is
        ' therefore written first and then deleted.
        DeletetableARFRow(ARFDeletedList, tableARF)

    End Sub

#End Region

#End Region

#Region "Vendor ARF Row Item D4"

#Region "Load"

    ''' <summary>
    ''' Builds one ARFD4 object per row, with its E2 children, and appends it to ARFD4List without
    ''' clearing what the list already holds.
    ''' </summary>
    Private Sub LoadARFD4(ByVal rows() As VendorDataset.ARFD4Row, ByVal ARFD4List As ServiceList(Of ARFD4))

        Dim object_so As ARFD4
        For Each row_ri As VendorDataset.ARFD4Row In rows


            object_so = New ARFD4

            object_so.ID = row_ri.ID
            object_so.ARF_ID = row_ri.ARF_ID
            ' A null Guid column is loaded as Guid.Empty rather than as an empty Nullable.
            ' UpdatetableARFD4Row maps Guid.Empty back to null, so an unchanged round trip keeps
            ' the column null.
            If row_ri.IsEBTC_IDNull Then
                object_so.EBTC_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                object_so.EBTC_ID = New Nullable(Of Guid)(row_ri.EBTC_ID)
            End If
            If row_ri.IsEBTCI_IDNull Then
                object_so.EBTCI_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                object_so.EBTCI_ID = New Nullable(Of Guid)(row_ri.EBTCI_ID)
            End If
            object_so.ClaimedAmt = row_ri.ClaimedAmt
            object_so.DiscountAmt = row_ri.DiscountAmt
            object_so.PaidAmt = row_ri.PaidAmt
            object_so.MRCCd = row_ri.MRCCd
            object_so.RecSeqNr = row_ri.RecSeqNr
            If row_ri.IsTerminalNull Then
                object_so.Terminal = Nothing
            Else
                object_so.Terminal = row_ri.Terminal
            End If
            ' Unlike the Guid columns, a null Boolean is loaded as a Nullable with no value;
            ' UpdatetableARFD4Row turns that back into a null column.
            If row_ri.IsIncludeVenAdjInNull Then
                object_so.IncludeVenAdjIn = New Nullable(Of Boolean)
            Else
                object_so.IncludeVenAdjIn = New Nullable(Of Boolean)(row_ri.IncludeVenAdjIn)
            End If
            If row_ri.IsOutsideHoursCdNull Then
                object_so.OutsideHoursCd = String.Empty
            Else
                object_so.OutsideHoursCd = row_ri.OutsideHoursCd
            End If
            object_so.InsertStfpID = row_ri.InsertStfpID
            object_so.InsertDt = row_ri.InsertDt
            object_so.ModifyStfpID = row_ri.ModifyStfpID
            object_so.ModifyDt = row_ri.ModifyDt
            ' CardNr, MRCCodeDescription, ARFFileName and X993VersionCd are read from the row
            ' here, but UpdatetableARFD4Row does not write any of them, so edits to them on the
            ' object do not reach this table.
            If row_ri.IsCardNrNull Then
                object_so.CardNr = Nothing
            Else
                object_so.CardNr = New Nullable(Of Decimal)(row_ri.CardNr)
            End If
            If row_ri.IsMRCCodeDescriptionNull Then
                object_so.MRCCodeDescription = Nothing
            Else
                object_so.MRCCodeDescription = row_ri.MRCCodeDescription
            End If
            If row_ri.IsARFFileNameNull Then
                object_so.ARFFileName = Nothing
            Else
                object_so.ARFFileName = row_ri.ARFFileName
            End If
            If row_ri.IsX993VersionCdNull Then
                object_so.X993VersionCd = String.Empty
            Else
                object_so.X993VersionCd = row_ri.X993VersionCd
            End If
            object_so.TransmissionDtTime = row_ri.TransmissionDtTime
            object_so.LocalTxnDtTime = row_ri.LocalTxnDtTime
            If row_ri.IsPOSCCNull Then
                object_so.POSCC = Nothing
            Else
                object_so.POSCC = row_ri.POSCC
            End If
            If row_ri.IsTraceNrNull Then
                object_so.TraceNr = New Nullable(Of Integer)
            Else
                object_so.TraceNr = New Nullable(Of Integer)(row_ri.TraceNr)
            End If
            If row_ri.IsARFNameNull Then
                object_so.ARFName = Nothing
            Else
                object_so.ARFName = row_ri.ARFName
            End If

            ' E2 children are attached before the D4 object is added to the list, so callers see
            ' each object complete.
            LoadARFE2(row_ri.GetARFE2Rows, object_so.ARFE2List)
            ARFD4List.Add(object_so)

        Next

    End Sub
#End Region

#Region "Update"

    ''' <summary>
    ''' Writes an ARFD4 object into its row using the same null and audit-date rules as
    ''' UpdatetableARFRow. ARF_ID ties the row to its parent ARF row.
    ''' </summary>
    Private Sub UpdatetableARFD4Row(ByVal row As VendorDataset.ARFD4Row, ByVal obj As ARFD4)


        row.ID = obj.ID
        row.ARF_ID = obj.ARF_ID
        If obj.EBTC_ID.HasValue Then
            If Not obj.EBTC_ID.Equals(Guid.Empty) Then row.EBTC_ID = obj.EBTC_ID.Value Else row.SetEBTC_IDNull()
        Else
            row.SetEBTC_IDNull()
        End If
        If obj.EBTCI_ID.HasValue Then
            If Not obj.EBTCI_ID.Equals(Guid.Empty) Then row.EBTCI_ID = obj.EBTCI_ID.Value Else row.SetEBTCI_IDNull()
        Else
            row.SetEBTCI_IDNull()
        End If
        ' These columns are copied without null checks, so the object has to carry real values for
        ' them.
        row.ClaimedAmt = obj.ClaimedAmt
        row.DiscountAmt = obj.DiscountAmt
        row.PaidAmt = obj.PaidAmt
        row.MRCCd = obj.MRCCd
        row.RecSeqNr = obj.RecSeqNr
        If Not String.IsNullOrEmpty(obj.Terminal) Then row.Terminal = obj.Terminal Else row.SetTerminalNull()
        If obj.IncludeVenAdjIn.HasValue Then row.IncludeVenAdjIn = obj.IncludeVenAdjIn.Value Else row.SetIncludeVenAdjInNull()
        If Not String.IsNullOrEmpty(obj.OutsideHoursCd) Then row.OutsideHoursCd = obj.OutsideHoursCd Else row.SetOutsideHoursCdNull()
        row.InsertStfpID = obj.InsertStfpID
        ' Audit dates follow the same rule as for ARF rows: new objects get fresh InsertDt and
        ' ModifyDt values, and changed objects get only a fresh ModifyDt.
        If obj.isNew() Then row.InsertDt = DateTime.UtcNow Else row.InsertDt = obj.InsertDt
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then row.ModifyDt = DateTime.UtcNow Else row.ModifyDt = obj.ModifyDt
        row.TransmissionDtTime = obj.TransmissionDtTime
        row.LocalTxnDtTime = obj.LocalTxnDtTime
        If Not String.IsNullOrEmpty(obj.POSCC) Then row.POSCC = obj.POSCC Else row.SetPOSCCNull()
        If obj.TraceNr.HasValue Then row.TraceNr = obj.TraceNr.Value Else row.SetTraceNrNull()
        If Not String.IsNullOrEmpty(obj.ARFName) Then row.ARFName = obj.ARFName Else row.SetARFNameNull()

    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Removes the D4 rows for objects in a deleted list by ID, clearing their E2 rows first. IDs
    ''' with no row are skipped.
    ''' </summary>
    Private Sub DeletetableARFD4Row(ByVal ARFD4List As ServiceList(Of ARFD4), ByVal tableARFD4 As VendorDataset.ARFD4DataTable)

        Dim object_so As ARFD4
        Dim row_ri As VendorDataset.ARFD4Row

        For Each object_so In ARFD4List
            row_ri = tableARFD4.FindByID(object_so.ID)
            If Not row_ri Is Nothing Then
                DeletetableARFE2Row(row_ri.GetARFE2Rows)
                row_ri.Delete()
            End If
        Next


    End Sub

    ''' <summary>
    ''' Row-array overload called from the ARF delete cascade. Each D4 row's E2 rows go before the
    ''' D4 row itself.
    ''' </summary>
    Private Sub DeletetableARFD4Row(ByVal rows() As VendorDataset.ARFD4Row)

        For Each row_s As VendorDataset.ARFD4Row In rows
            DeletetableARFE2Row(row_s.GetARFE2Rows)
            row_s.Delete()
        Next

    End Sub

#End Region

#Region "Load Tables"

    ''' <summary>
    ''' Same insert, update and cascade pass as LoadARFList, one level down. Each D4 object's E2
    ''' list goes into the ARFE2 table of the same dataset, and D4 deletions run last.
    ''' </summary>
    Private Sub LoadARFD4List(ByVal ARFD4List As ServiceList(Of ARFD4), ByVal ARFD4DeletedList As ServiceList(Of ARFD4), ByVal tableARFD4 As VendorDataset.ARFD4DataTable)

        Dim object_so As ARFD4
        Dim row_ri As VendorDataset.ARFD4Row
        Dim tableARFE2 As VendorDataset.ARFE2DataTable


        For Each object_so In ARFD4List
            Select Case True
                Case object_so.IsNew
                    row_ri = tableARFD4.FindByID(object_so.ID)
                    If row_ri Is Nothing Then
                        row_ri = tableARFD4.NewRow
                        UpdatetableARFD4Row(row_ri, object_so)
                        tableARFD4.AddARFD4Row(row_ri)
                    Else
                        UpdatetableARFD4Row(row_ri, object_so)
                    End If
                Case object_so.isChanged
                    row_ri = tableARFD4.FindByID(object_so.ID)
                    If Not row_ri Is Nothing Then UpdatetableARFD4Row(row_ri, object_so)
            End Select
            ' E2 children are processed for every D4 object that has a row, whether or not the D4
            ' object itself changed.
            If Not tableARFD4.FindByID(object_so.ID) Is Nothing Then
                tableARFE2 = CType(tableARFD4.DataSet, VendorDataset).ARFE2
                LoadARFE2List(object_so.ARFE2List, object_so.ARFE2DeletedList, tableARFE2)
            End If

        Next
        ' D4 deletion runs after the loop, so rows added or updated above for objects also listed
        ' as deleted end up deleted.
        DeletetableARFD4Row(ARFD4DeletedList, tableARFD4)

    End Sub

#End Region

#End Region

#Region "Vendor ARFD4 E2 Item"

#Region "Load"

    ''' <summary>
    ''' Builds one ARFE2 object per row and appends it to ARFE2List. LoadARFD4 calls it for each D4
    ''' row.
    ''' </summary>
    Private Sub LoadARFE2(ByVal rows() As VendorDataset.ARFE2Row, ByVal ARFE2List As ServiceList(Of ARFE2))

        Dim object_so As ARFE2
        For Each row_ri As VendorDataset.ARFE2Row In rows

            object_so = New ARFE2

            object_so.ID = row_ri.ID
            object_so.ARFD4_ID = row_ri.ARFD4_ID
            object_so.CategoryNr = row_ri.CategoryNr
            object_so.SubCategoryNr = row_ri.SubCategoryNr
            object_so.PurchasedUnits = row_ri.PurchasedUnits
            ' As with the D4 Guids, a null DP_ID or DPI_ID becomes Guid.Empty, which
            ' UpdatetableARFE2Row writes back as null.
            If row_ri.IsDP_IDNull Then
                object_so.DP_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                object_so.DP_ID = New Nullable(Of Guid)(row_ri.DP_ID)
            End If
            If row_ri.IsDPI_IDNull Then
                object_so.DPI_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                object_so.DPI_ID = New Nullable(Of Guid)(row_ri.DPI_ID)
            End If
            object_so.ClaimedAmt = row_ri.ClaimedAmt
            object_so.PaidAmt = row_ri.PaidAmt
            object_so.MRCCd = row_ri.MRCCd
            object_so.OrigAddSeqNr = row_ri.OrigAddSeqNr
            If row_ri.IsItemDiscountAmtNull Then
                object_so.ItemDiscountAmt = New Nullable(Of Decimal)
            Else
                object_so.ItemDiscountAmt = New Nullable(Of Decimal)(row_ri.ItemDiscountAmt)
            End If
            ' A null UPCPLULength becomes a Nullable(Of Byte) with no value, matching the HasValue
            ' test in UpdatetableARFE2Row.
            If row_ri.IsUPCPLULengthNull Then
                object_so.UPCPLULength = New Nullable(Of Byte)
            Else
                object_so.UPCPLULength = New Nullable(Of Byte)(row_ri.UPCPLULength)
            End If
            If row_ri.IsIncludeVenAdjInNull Then
                object_so.IncludeVenAdjIn = New Nullable(Of Boolean)
            Else
                object_so.IncludeVenAdjIn = New Nullable(Of Boolean)(row_ri.IncludeVenAdjIn)
            End If
            If row_ri.IsHRVACdNull Then
                object_so.HRVACd = String.Empty
            Else
                object_so.HRVACd = row_ri.HRVACd
            End If
            If row_ri.IsPriceAmtNull Then
                object_so.PriceAmt = New Nullable(Of Decimal)
            Else
                object_so.PriceAmt = New Nullable(Of Decimal)(row_ri.PriceAmt)
            End If
            If row_ri.IsStandardDeviationNull Then
                object_so.StandardDeviation = New Nullable(Of Decimal)
            Else
                object_so.StandardDeviation = New Nullable(Of Decimal)(row_ri.StandardDeviation)
            End If
            ' Audit columns are copied as stored; UpdatetableARFE2Row decides later whether to
            ' restamp them.
            object_so.InsertStfpID = row_ri.InsertStfpID
            object_so.InsertDt = row_ri.InsertDt
            object_so.ModifyStfpID = row_ri.ModifyStfpID
            object_so.ModifyDt = row_ri.ModifyDt
            If row_ri.IsUPCPLUDescNull Then
                object_so.UPCPLUDesc = Nothing
            Else
                object_so.UPCPLUDesc = row_ri.UPCPLUDesc
            End If
            If row_ri.IsDisplayFoodCategoryDescriptionNull Then
                object_so.DisplayFoodCategoryDescription = Nothing
            Else
                object_so.DisplayFoodCategoryDescription = row_ri.DisplayFoodCategoryDescription
            End If
            If row_ri.IsDisplayFoodSubCategoryDescriptionNull Then
                object_so.DisplayFoodSubcategoryDescription = Nothing
            Else
                object_so.DisplayFoodSubcategoryDescription = row_ri.DisplayFoodSubCategoryDescription
            End If
            If row_ri.IsMRCCodeDescriptionNull Then
                object_so.MRCCodeDescription = Nothing
            Else
                object_so.MRCCodeDescription = row_ri.MRCCodeDescription
            End If
            If row_ri.IsDisplayFoodSubCategoryDescriptionNull Then
                object_so.DisplayFoodSubcategoryDescription = Nothing
            Else
                object_so.DisplayFoodSubcategoryDescription = row_ri.DisplayFoodSubCategoryDescription
            End If
            If row_ri.IsRequestedUnitsNull Then
                object_so.RequestedUnits = New Nullable(Of Decimal)
            Else
                object_so.RequestedUnits = New Nullable(Of Decimal)(row_ri.RequestedUnits)
            End If

            ARFE2List.Add(object_so)

        Next

    End Sub
#End Region

#Region "Update"

    ''' <summary>
    ''' Writes an ARFE2 object into its row. Guids are handled the same way as in the D4 and ARF
    ''' updates: Guid.Empty or no value becomes null.
    ''' </summary>
    Private Sub UpdatetableARFE2Row(ByVal row As VendorDataset.ARFE2Row, ByVal obj As ARFE2)


        row.ID = obj.ID
        row.ARFD4_ID = obj.ARFD4_ID
        row.CategoryNr = obj.CategoryNr
        row.SubCategoryNr = obj.SubCategoryNr
        row.PurchasedUnits = obj.PurchasedUnits
        If obj.DP_ID.HasValue Then
            If Not obj.DP_ID.Equals(Guid.Empty) Then row.DP_ID = obj.DP_ID.Value Else row.SetDP_IDNull()
        Else
            row.SetDP_IDNull()
        End If
        If obj.DPI_ID.HasValue Then
            If Not obj.DPI_ID.Equals(Guid.Empty) Then row.DPI_ID = obj.DPI_ID.Value Else row.SetDPI_IDNull()
        Else
            row.SetDPI_IDNull()
        End If
        row.ClaimedAmt = obj.ClaimedAmt
        row.PaidAmt = obj.PaidAmt
        row.MRCCd = obj.MRCCd
        row.OrigAddSeqNr = obj.OrigAddSeqNr
        ' Nullable numeric and Boolean fields are written only when HasValue; otherwise the column
        ' is set to null. For example, PriceAmt with no value calls SetPriceAmtNull.
        If obj.ItemDiscountAmt.HasValue Then row.ItemDiscountAmt = obj.ItemDiscountAmt.Value Else row.SetItemDiscountAmtNull()
        If obj.UPCPLULength.HasValue Then row.UPCPLULength = obj.UPCPLULength.Value Else row.SetUPCPLULengthNull()
        If obj.IncludeVenAdjIn.HasValue Then row.IncludeVenAdjIn = obj.IncludeVenAdjIn.Value Else row.SetIncludeVenAdjInNull()
        If Not String.IsNullOrEmpty(obj.HRVACd) Then row.HRVACd = obj.HRVACd Else row.SetHRVACdNull()
        If obj.PriceAmt.HasValue Then row.PriceAmt = obj.PriceAmt.Value Else row.SetPriceAmtNull()
        If obj.StandardDeviation.HasValue Then row.StandardDeviation = obj.StandardDeviation.Value Else row.SetStandardDeviationNull()
        row.InsertStfpID = obj.InsertStfpID
        ' New E2 objects get the current UTC time for both dates, changed ones only for ModifyDt,
        ' and others keep their stored dates.
        If obj.isNew() Then row.InsertDt = DateTime.UtcNow Else row.InsertDt = obj.InsertDt
        row.ModifyStfpID = obj.ModifyStfpID
        If obj.isChanged Or obj.isNew Then row.ModifyDt = DateTime.UtcNow Else row.ModifyDt = obj.ModifyDt
        If obj.RequestedUnits.HasValue Then row.RequestedUnits = obj.RequestedUnits.Value Else row.SetRequestedUnitsNull()


    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Removes E2 rows for objects in a deleted list by ID. E2 is the lowest level here, so there
    ''' are no children to clear.
    ''' </summary>
    Private Sub DeletetableARFE2Row(ByVal ARFE2List As ServiceList(Of ARFE2), ByVal tableARFE2 As VendorDataset.ARFE2DataTable)

        Dim object_so As ARFE2
        Dim row_ri As VendorDataset.ARFE2Row

        For Each object_so In ARFE2List
            row_ri = tableARFE2.FindByID(object_so.ID)
            If Not row_ri Is Nothing Then
                row_ri.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Row-array overload used by the D4 delete cascade.
    ''' </summary>
    Private Sub DeletetableARFE2Row(ByVal rows() As VendorDataset.ARFE2Row)
        For Each row_s As VendorDataset.ARFE2Row In rows
            row_s.Delete()
        Next
    End Sub

#End Region

#Region "Load Table"

    ''' <summary>
    ''' Pushes an E2 object list into the ARFE2 table: new objects are added or updated in place,
    ''' changed objects are updated only when their row exists, and deletions run after the loop.
    ''' </summary>
    Private Sub LoadARFE2List(ByVal ARFE2List As ServiceList(Of ARFE2), ByVal ARFE2DeletedList As ServiceList(Of ARFE2), ByVal tableARFE2 As VendorDataset.ARFE2DataTable)

        Dim object_so As ARFE2
        Dim row_ri As VendorDataset.ARFE2Row


        For Each object_so In ARFE2List
            Select Case True
                Case object_so.IsNew
                    row_ri = tableARFE2.FindByID(object_so.ID)
                    If row_ri Is Nothing Then
                        row_ri = tableARFE2.NewRow
                        UpdatetableARFE2Row(row_ri, object_so)
                        tableARFE2.AddARFE2Row(row_ri)
                    Else
                        UpdatetableARFE2Row(row_ri, object_so)
                    End If
                Case object_so.isChanged
                    row_ri = tableARFE2.FindByID(object_so.ID)
                    If Not row_ri Is Nothing Then UpdatetableARFE2Row(row_ri, object_so)
            End Select
            tableARFE2.FindByID(object_so.ID)

        Next
        ' E2 deletions run after inserts and updates, matching the order used at the ARF and D4
        ' levels.
        DeletetableARFE2Row(ARFE2DeletedList, tableARFE2)

    End Sub
#End Region

#End Region

#Region "Vendor ARF Row Item D5"

#Region "Load"

    ''' <summary>
    ''' Builds one ARFD5 object per row and appends it to ARFD5List. D5 objects carry no child list.
    ''' </summary>
    Private Sub LoadARFD5(ByVal rows() As VendorDataset.ARFD5Row, ByVal ARFD5List As ServiceList(Of ARFD5))

        Dim object_so As ARFD5
        For Each row_ri As VendorDataset.ARFD5Row In rows

            object_so = New ARFD5
            object_so.ID = row_ri.ID
            object_so.ARF_ID = row_ri.ARF_ID
            ' A null VendorAdj_ID is loaded as Guid.Empty, keeping the same Guid-empty-means-null
            ' rule as the other levels.
            If row_ri.IsVendorAdj_IDNull Then
                object_so.VendorAdj_ID = New Nullable(Of Guid)(Guid.Empty)
            Else
                object_so.VendorAdj_ID = New Nullable(Of Guid)(row_ri.VendorAdj_ID)
            End If
            object_so.AdjustCd = row_ri.AdjustCd
            object_so.AdjustAmt = row_ri.AdjustAmt
            If row_ri.IsCardNrNull Then
                object_so.CardNr = New Nullable(Of Decimal)
            Else
                object_so.CardNr = New Nullable(Of Decimal)(row_ri.CardNr)
            End If
            If row_ri.IsOrigMessageTypeCdNull Then
                object_so.OrigMessageTypeCd = String.Empty
            Else
                object_so.OrigMessageTypeCd = row_ri.OrigMessageTypeCd
            End If
            If row_ri.IsOrigSysTraceAuditNrNull Then
                object_so.OrigSysTraceAuditNr = New Nullable(Of Integer)
            Else
                object_so.OrigSysTraceAuditNr = New Nullable(Of Integer)(row_ri.OrigSysTraceAuditNr)
            End If
            If row_ri.IsOrigAcqInstIDNull Then
                object_so.OrigAcqInstID = Nothing
            Else
                object_so.OrigAcqInstID = row_ri.OrigAcqInstID
            End If
            ' AdjustMemo is copied without a null check, unlike the optional columns around it, so
            ' the row is expected to hold a value.
            object_so.AdjustMemo = row_ri.AdjustMemo
            object_so.InsertStfpID = row_ri.InsertStfpID
            object_so.InsertDt = row_ri.InsertDt
            If row_ri.IsOrigDtTimeNull Then
                object_so.OrigDtTime = New Nullable(Of DateTime)
            Else
                object_so.OrigDtTime = New Nullable(Of DateTime)(row_ri.OrigDtTime)
            End If
            If row_ri.IsMessageTypeCdNull Then
                object_so.MessageTypeCd = String.Empty
            Else
                object_so.MessageTypeCd = row_ri.MessageTypeCd
            End If
            If row_ri.IsMRCCdNull Then
                object_so.MRCCd = String.Empty
            Else
                object_so.MRCCd = row_ri.MRCCd
            End If
            ' Transmission and local transaction times are DateTimeOffset here, and a null column
            ' gives a Nullable with no value rather than a default time.
            If row_ri.IsTransmissionDtTimeNull Then
                object_so.TransmissionDtTime = New Nullable(Of DateTimeOffset)
            Else
                object_so.TransmissionDtTime = New Nullable(Of DateTimeOffset)(row_ri.TransmissionDtTime)
            End If
            If row_ri.IsLocalTxnDtTimeNull Then
                object_so.LocalTxnDtTime = New Nullable(Of DateTimeOffset)
            Else
                object_so.LocalTxnDtTime = New Nullable(Of DateTimeOffset)(row_ri.LocalTxnDtTime)
            End If
            If row_ri.IsInitiatingUserIDNull Then
                object_so.InitiatingUserID = Nothing
            Else
                object_so.InitiatingUserID = row_ri.InitiatingUserID
            End If
            If row_ri.IsWorkstationIDNull Then
                object_so.WorkstationID = Nothing
            Else
                object_so.WorkstationID = row_ri.WorkstationID
            End If
            If row_ri.IsARFNameNull Then
                object_so.ARFName = Nothing
            Else
                object_so.ARFName = row_ri.ARFName
            End If

            ' The object is appended to the caller's list as is; nothing here sets its new or
            ' changed state.
            ARFD5List.Add(object_so)

        Next


    End Sub
#End Region

#End Region

#End Region

End Class
