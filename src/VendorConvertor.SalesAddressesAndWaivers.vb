' Converts between the vendor dataset's typed rows and the service-list business objects for
' several child tables: limiting-criteria checklists, event logs, monthly sales, sales, addresses
' and food waivers. Each Load method that takes a row array builds one new object per row and
' appends it to the caller's list, turning database nulls into Nothing or an empty value. Each
' Load...List method works in the other direction. It walks a list of objects, adds or updates
' rows according to each object's isNew and isChanged flags through the matching Updatetable...Row
' method, and then deletes the rows named in a separate deleted list. The Deletetable...Row
' overloads either look rows up by ID or delete a given array of rows directly.
Imports System
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.VendorManagement.Datasets

Partial Public Class VendorConvertor

    ''' <summary>
    ''' Deletes the row whose ID matches each object in the list. An object with no matching row is
    ''' skipped without error. Calling Delete on a row still in the Added state removes it from the
    ''' table entirely, while any other row is only marked Deleted.
    ''' </summary>
    Private Sub DeletetableLimitingCriteriaChecklistRow(ByVal LimitingCriteriaChecklistList As ServiceList(Of LimitingCriteriaChecklist), ByVal tableLimitingCriteriaChecklist As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistDataTable)
        For Each iLimitingCriteriaChecklist As LimitingCriteriaChecklist In LimitingCriteriaChecklistList
            ' FindByID is the typed table's primary-key lookup and returns Nothing when no row has
            ' that ID.
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistRow = tableLimitingCriteriaChecklist.FindByID(iLimitingCriteriaChecklist.ID)
            If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row in the array without a lookup, so each element must be a non-null row. The
    ''' loop runs over the caller's array, not the table's Rows collection, so rows leaving the
    ''' table do not disturb the enumeration.
    ''' </summary>
    Private Sub DeletetableLimitingCriteriaChecklistRow(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistRow)
        Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Pushes the checklist objects back into the table. Select Case True takes the first case that
    ''' is true, so an object flagged both isNew and isChanged is handled as new.
    ''' </summary>
    Private Sub LoadLimitingCriteriaChecklistList(ByVal LimitingCriteriaChecklistList As ServiceList(Of LimitingCriteriaChecklist), ByVal LimitingCriteriaChecklistDeletedList As ServiceList(Of LimitingCriteriaChecklist), ByVal tableLimitingCriteriaChecklist As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistDataTable)
        Dim iLimitingCriteriaChecklist As LimitingCriteriaChecklist
        For Each iLimitingCriteriaChecklist In  LimitingCriteriaChecklistList
            Select Case True
                Case iLimitingCriteriaChecklist.isNew
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistRow = tableLimitingCriteriaChecklist.FindByID(iLimitingCriteriaChecklist.ID)
                    ' If a new object's ID is already in the table, that row is updated in place
                    ' instead of being added again, because adding a second row with the same
                    ' primary key would throw.
                    If row Is Nothing Then
                        row = CType(tableLimitingCriteriaChecklist.NewRow, TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistRow)
                        UpdatetableLimitingCriteriaChecklistRow(row, iLimitingCriteriaChecklist)
                        ' The row is filled before it is added, so it enters the table with its
                        ' columns already set and in the Added state.
                        tableLimitingCriteriaChecklist.AddLimitingCriteriaChecklistRow(row)
                    Else
                        UpdatetableLimitingCriteriaChecklistRow(row, iLimitingCriteriaChecklist)
                    End If
                ' A changed object with no row for its ID is skipped silently. An object flagged
                ' neither new nor changed leaves the table untouched.
                Case iLimitingCriteriaChecklist.isChanged
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.LimitingCriteriaChecklistRow = tableLimitingCriteriaChecklist.FindByID(iLimitingCriteriaChecklist.ID)
                    If row IsNot Nothing Then
                        UpdatetableLimitingCriteriaChecklistRow(row, iLimitingCriteriaChecklist)
                    End If
            End Select
            tableLimitingCriteriaChecklist.FindByID(iLimitingCriteriaChecklist.ID)
        Next
        ' Deletions run after all adds and updates. An object that appears in both lists therefore
        ' ends up deleted, and a row added earlier in this same call is dropped rather than
        ' marked.
        DeletetableLimitingCriteriaChecklistRow(LimitingCriteriaChecklistDeletedList, tableLimitingCriteriaChecklist)
    End Sub

    ''' <summary>
    ''' Appends one EventLogs object per row to the given list without clearing it first, so calling
    ''' this twice with the same rows produces duplicate entries.
    ''' </summary>
    Private Sub LoadEventLogs(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.EventLogsRow, ByVal EventLogsList As ServiceList( Of EventLogs))
        Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.EventLogsRow
        Dim j As EventLogs
        For Each row In rows
            j = New EventLogs()
            ' Each nullable column is tested with its Is...Null method before its typed property
            ' is read, because by default that property throws on a null value. A null vendor ID
            ' is read as Guid.Empty, while the other nullable columns become Nothing.
            If row.IsVendIdNull() Then
                j.VendId = Guid.Empty
            Else
                j.VendId = row.VendId
            End If
            If row.IsEventTypeNull() Then
                ' Assigning Nothing gives the property the default value for its type.
                j.EventType = Nothing
            Else
                j.EventType = row.EventType
            End If
            If row.IsEventDescriptionNull() Then
                j.EventDescription = Nothing
            Else
                j.EventDescription = row.EventDescription
            End If
            If row.IsEventDateNull() Then
                j.EventDate = Nothing
            Else
                j.EventDate = row.EventDate
            End If
            If row.IsModifierNull() Then
                j.Modifier = Nothing
            Else
                j.Modifier = row.Modifier
            End If
            EventLogsList.Add(j)
        Next
    End Sub

    ''' <summary>
    ''' Copies monthly sales rows into new objects and appends them to the list. Only RedemptionAmt
    ''' is tested for null. The ID, month, vendor and insert columns are read directly.
    ''' </summary>
    Private Sub LoadVendorMonthlySales(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow, ByVal VendorMonthlySalesList As ServiceList( Of VendorMonthlySales))
        Dim iVendorMonthlySales As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow
        Dim j As VendorMonthlySales
        For Each iVendorMonthlySales In rows
            j = New VendorMonthlySales()
            j.ID = iVendorMonthlySales.ID
            j.CountMonth = iVendorMonthlySales.CountMonth
            j.Vend_ID = iVendorMonthlySales.Vend_ID
            ' A null redemption amount stays Nothing on the object, and
            ' UpdatetableVendorMonthlySalesRow turns a value-less amount back into a null, so the
            ' round trip keeps the amount absent rather than zero.
            If iVendorMonthlySales.IsRedemptionAmtNull() Then
                j.RedemptionAmt = Nothing
            Else
                j.RedemptionAmt = iVendorMonthlySales.RedemptionAmt
            End If
            j.InsertStfpID = iVendorMonthlySales.InsertStfpID
            j.InsertDt = iVendorMonthlySales.InsertDt
            VendorMonthlySalesList.Add(j)
        Next
    End Sub

    ''' <summary>
    ''' Copies every mapped field from the object into the row. It is used both for a fresh row
    ''' before it is added and for an existing row found by ID, so it must set every column itself.
    ''' </summary>
    Private Sub UpdatetableVendorMonthlySalesRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow, ByVal obj As VendorMonthlySales)
        row.ID = obj.ID
        row.CountMonth = obj.CountMonth
        row.Vend_ID = obj.Vend_ID
        ' An amount with no value is stored as a database null rather than zero.
        If obj.RedemptionAmt.HasValue Then
            row.RedemptionAmt = obj.RedemptionAmt.Value
        Else
            row.SetRedemptionAmtNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' Only a new object gets its insert time stamped with the current UTC time. Otherwise the
        ' InsertDt loaded earlier is written back, so saving an old record again keeps its
        ' original creation time.
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
    End Sub

    ''' <summary>
    ''' Uses the same lookup-and-delete rule as the checklist overload, applied to monthly sales
    ''' rows.
    ''' </summary>
    Private Sub DeletetableVendorMonthlySalesRow(ByVal VendorMonthlySalesList As ServiceList(Of VendorMonthlySales), ByVal tableVendorMonthlySales As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesDataTable)
        For Each iVendorMonthlySales As VendorMonthlySales In  VendorMonthlySalesList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow = tableVendorMonthlySales.FindByID(iVendorMonthlySales.ID)
             If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given monthly sales row directly. Every element must be a non-null row of this
    ''' table.
    ''' </summary>
    Private Sub DeletetableVendorMonthlySalesRow(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow)
        Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Follows the same add, update and delete sequence as LoadLimitingCriteriaChecklistList, using
    ''' UpdatetableVendorMonthlySalesRow to fill the rows.
    ''' </summary>
    Private Sub LoadVendorMonthlySalesList(ByVal VendorMonthlySalesList As ServiceList(Of VendorMonthlySales), ByVal VendorMonthlySalesDeletedList As ServiceList(Of VendorMonthlySales), ByVal tableVendorMonthlySales As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesDataTable)
        Dim iVendorMonthlySales As VendorMonthlySales
        For Each iVendorMonthlySales In  VendorMonthlySalesList
            Select Case True
                ' For example, an object with isNew True and ID 12, when the table has no row 12,
                ' gets a new row that is filled and added. If row 12 already exists, that row is
                ' overwritten in place.
                Case iVendorMonthlySales.isNew
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow = tableVendorMonthlySales.FindByID(iVendorMonthlySales.ID)
                    If row Is Nothing Then
                        row = CType(tableVendorMonthlySales.NewRow, TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow)
                        UpdatetableVendorMonthlySalesRow(row, iVendorMonthlySales)
                        tableVendorMonthlySales.AddVendorMonthlySalesRow(row)
                    Else
                        UpdatetableVendorMonthlySalesRow(row, iVendorMonthlySales)
                    End If
                Case iVendorMonthlySales.isChanged
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorMonthlySalesRow = tableVendorMonthlySales.FindByID(iVendorMonthlySales.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorMonthlySalesRow(row, iVendorMonthlySales)
                    End If
            End Select
            tableVendorMonthlySales.FindByID(iVendorMonthlySales.ID)
        Next
        ' Removes the rows named in the deleted list only after every live object has been
        ' applied.
        DeletetableVendorMonthlySalesRow(VendorMonthlySalesDeletedList, tableVendorMonthlySales)
    End Sub

    ''' <summary>
    ''' Copies sales rows into new objects and appends them to the list, checking only the code,
    ''' amount and date columns for null.
    ''' </summary>
    Private Sub LoadVendorSales(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow, ByVal VendorSalesList As ServiceList( Of VendorSales))
        Dim iVendorSales As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow
        Dim j As VendorSales
        For Each iVendorSales In rows
            j = New VendorSales()
            j.ID = iVendorSales.ID
            j.RecordedDt = iVendorSales.RecordedDt
            j.Vend_ID = iVendorSales.Vend_ID
            ' A null ProofFSSalesCd becomes String.Empty rather than Nothing.
            ' UpdatetableVendorSalesRow stores an empty string as null, so the column reads back
            ' as null after a round trip.
            If iVendorSales.IsProofFSSalesCdNull() Then
                j.ProofFSSalesCd = String.Empty
            Else
                j.ProofFSSalesCd = iVendorSales.ProofFSSalesCd
            End If
            If iVendorSales.IsEligibleFoodSalesNull() Then
                j.EligibleFoodSales = Nothing
            Else
                j.EligibleFoodSales = iVendorSales.EligibleFoodSales
            End If
            If iVendorSales.IsSalesBeginDtNull() Then
                j.SalesBeginDt = Nothing
            Else
                j.SalesBeginDt = iVendorSales.SalesBeginDt
            End If
            If iVendorSales.IsSalesEndDtNull() Then
                j.SalesEndDt = Nothing
            Else
                j.SalesEndDt = iVendorSales.SalesEndDt
            End If
            If iVendorSales.IsFoodStampSalesNull() Then
                j.FoodStampSales = Nothing
            Else
                j.FoodStampSales = iVendorSales.FoodStampSales
            End If
            ' The audit columns are copied as they are, so a later save of an unchanged object
            ' writes the same values back.
            j.InsertStfpID = iVendorSales.InsertStfpID
            j.InsertDt = iVendorSales.InsertDt
            j.ModifyStfpID = iVendorSales.ModifyStfpID
            j.ModifyDt = iVendorSales.ModifyDt
            VendorSalesList.Add(j)
        Next
    End Sub

    ''' <summary>
    ''' Fills a sales row from the object. Nullable values with no value, and blank codes, become
    ''' database nulls, and the audit times are chosen by the object's flags.
    ''' </summary>
    Private Sub UpdatetableVendorSalesRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow, ByVal obj As VendorSales)
        row.ID = obj.ID
        row.RecordedDt = obj.RecordedDt
        row.Vend_ID = obj.Vend_ID
        ' IsNullOrEmpty treats Nothing and an empty string the same way, so either one stores a
        ' database null.
        If Not String.IsNullOrEmpty(obj.ProofFSSalesCd) Then
            row.ProofFSSalesCd = obj.ProofFSSalesCd
        Else
            row.SetProofFSSalesCdNull()
        End If
        If obj.EligibleFoodSales.HasValue Then
            row.EligibleFoodSales = obj.EligibleFoodSales.Value
        Else
            row.SetEligibleFoodSalesNull()
        End If
        If obj.SalesBeginDt.HasValue Then
            row.SalesBeginDt = obj.SalesBeginDt.Value
        Else
            row.SetSalesBeginDtNull()
        End If
        If obj.SalesEndDt.HasValue Then
            row.SalesEndDt = obj.SalesEndDt.Value
        Else
            row.SetSalesEndDtNull()
        End If
        If obj.FoodStampSales.HasValue Then
            row.FoodStampSales = obj.FoodStampSales.Value
        Else
            row.SetFoodStampSalesNull()
        End If
        row.InsertStfpID = obj.InsertStfpID
        ' InsertDt is stamped only for new objects, which preserves the creation time on later
        ' updates.
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' ModifyDt is restamped for new or changed objects. For example, isNew False with
        ' isChanged True gives Date.UtcNow, while both flags False keep obj.ModifyDt as loaded.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
    End Sub

    ''' <summary>
    ''' Deletes the sales row matching each listed object's ID and skips IDs that are not in the
    ''' table.
    ''' </summary>
    Private Sub DeletetableVendorSalesRow(ByVal VendorSalesList As ServiceList(Of VendorSales), ByVal tableVendorSales As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesDataTable)
        For Each iVendorSales As VendorSales In  VendorSalesList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow = tableVendorSales.FindByID(iVendorSales.ID)
             If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given sales row with no lookup.
    ''' </summary>
    Private Sub DeletetableVendorSalesRow(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow)
        Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Applies new and changed sales objects to the table, then processes the deleted list,
    ''' following the same order as the other list loaders.
    ''' </summary>
    Private Sub LoadVendorSalesList(ByVal VendorSalesList As ServiceList(Of VendorSales), ByVal VendorSalesDeletedList As ServiceList(Of VendorSales), ByVal tableVendorSales As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesDataTable)
        Dim iVendorSales As VendorSales
        For Each iVendorSales In  VendorSalesList
            Select Case True
                Case iVendorSales.isNew
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow = tableVendorSales.FindByID(iVendorSales.ID)
                    If row Is Nothing Then
                        row = CType(tableVendorSales.NewRow, TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow)
                        UpdatetableVendorSalesRow(row, iVendorSales)
                        tableVendorSales.AddVendorSalesRow(row)
                    Else
                        UpdatetableVendorSalesRow(row, iVendorSales)
                    End If
                ' A changed object whose row is not found is ignored, so no row is created for it.
                Case iVendorSales.isChanged
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorSalesRow = tableVendorSales.FindByID(iVendorSales.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorSalesRow(row, iVendorSales)
                    End If
            End Select
            tableVendorSales.FindByID(iVendorSales.ID)
        Next
        ' Runs last, so a row added earlier in this loop for an object that is also in the deleted
        ' list is removed outright.
        DeletetableVendorSalesRow(VendorSalesDeletedList, tableVendorSales)
    End Sub

    ''' <summary>
    ''' Copies address rows into new objects and appends them to the list. Every optional string
    ''' column that is null becomes Nothing on the object.
    ''' </summary>
    Private Sub LoadVendorAddress(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow, ByVal VendorAddressList As ServiceList( Of VendorAddress))
        Dim iVendorAddress As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow
        Dim j As VendorAddress
        For Each iVendorAddress In rows
            j = New VendorAddress()
            j.ID = iVendorAddress.ID
            j.Vend_ID = iVendorAddress.Vend_ID
            ' The address type and use codes are read without a null test, unlike the street and
            ' city fields below.
            j.AddressTypeCd = iVendorAddress.AddressTypeCd
            j.AddressUseCd = iVendorAddress.AddressUseCd
            If iVendorAddress.IsStreetAddrLine1Null() Then
                j.StreetAddrLine1 = Nothing
            Else
                j.StreetAddrLine1 = iVendorAddress.StreetAddrLine1
            End If
            If iVendorAddress.IsStreetAddrLine2Null() Then
                j.StreetAddrLine2 = Nothing
            Else
                j.StreetAddrLine2 = iVendorAddress.StreetAddrLine2
            End If
            If iVendorAddress.IsLocationNull() Then
                j.Location = Nothing
            Else
                j.Location = iVendorAddress.Location
            End If
            If iVendorAddress.IsSuiteNull() Then
                j.Suite = Nothing
            Else
                j.Suite = iVendorAddress.Suite
            End If
            If iVendorAddress.IsPOBoxNull() Then
                j.POBox = Nothing
            Else
                j.POBox = iVendorAddress.POBox
            End If
            If iVendorAddress.IsCityNull() Then
                j.City = Nothing
            Else
                j.City = iVendorAddress.City
            End If
            If iVendorAddress.IsStateNull() Then
                j.State = Nothing
            Else
                j.State = iVendorAddress.State
            End If
            If iVendorAddress.IsZipCodeNull() Then
                j.ZipCode = Nothing
            Else
                j.ZipCode = iVendorAddress.ZipCode
            End If
            If iVendorAddress.IsZipPlus4Null() Then
                j.ZipPlus4 = Nothing
            Else
                j.ZipPlus4 = iVendorAddress.ZipPlus4
            End If
            If iVendorAddress.IsCountyNmNull() Then
                j.CountyNm = Nothing
            Else
                j.CountyNm = iVendorAddress.CountyNm
            End If
            ' The audit stamps are carried over unchanged so that UpdatetableVendorAddressRow can
            ' write them back for records that were not modified.
            j.InsertStfpID = iVendorAddress.InsertStfpID
            j.InsertDt = iVendorAddress.InsertDt
            j.ModifyStfpID = iVendorAddress.ModifyStfpID
            j.ModifyDt = iVendorAddress.ModifyDt
            If iVendorAddress.IsLocationDescriptionNull() Then
                j.LocationDescription = Nothing
            Else
                j.LocationDescription = iVendorAddress.LocationDescription
            End If
            ' NoDistinctPhyAddrIn is nullable on the object, and the update method writes a
            ' missing value back as a database null.
            If iVendorAddress.IsNoDistinctPhyAddrInNull() Then
                j.NoDistinctPhyAddrIn = Nothing
            Else
                j.NoDistinctPhyAddrIn = iVendorAddress.NoDistinctPhyAddrIn
            End If
            VendorAddressList.Add(j)
        Next
    End Sub

    ''' <summary>
    ''' Fills an address row from the object, overwriting every mapped column whether the row is new
    ''' or already in the table.
    ''' </summary>
    Private Sub UpdatetableVendorAddressRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow, ByVal obj As VendorAddress)
        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.AddressTypeCd = obj.AddressTypeCd
        row.AddressUseCd = obj.AddressUseCd
        ' Every optional string column follows the same rule: a blank or Nothing value is stored
        ' as a database null, so an empty string never reaches the table.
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
        ' Stamps the current UTC time as the insert time only when the object is new.
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        row.ModifyStfpID = obj.ModifyStfpID
        ' Restamps the modify time whenever the object is new or changed, and otherwise keeps the
        ' time loaded from the row.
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
        ' An indicator with no value is stored as a database null instead of a default.
        If obj.NoDistinctPhyAddrIn.HasValue Then
            row.NoDistinctPhyAddrIn = obj.NoDistinctPhyAddrIn.Value
        Else
            row.SetNoDistinctPhyAddrInNull()
        End If
    End Sub

    ''' <summary>
    ''' Marks for deletion each address row whose ID appears in the list and passes over IDs that
    ''' are not found.
    ''' </summary>
    Private Sub DeletetableVendorAddressRow(ByVal VendorAddressList As ServiceList(Of VendorAddress), ByVal tableVendorAddress As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressDataTable)
        For Each iVendorAddress As VendorAddress In  VendorAddressList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow = tableVendorAddress.FindByID(iVendorAddress.ID)
             If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given address row. The array is walked directly, so a null element would fail.
    ''' </summary>
    Private Sub DeletetableVendorAddressRow(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow)
        Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Adds rows for new addresses, updates rows for changed ones, and then deletes the rows named
    ''' in the deleted list, in that order.
    ''' </summary>
    Private Sub LoadVendorAddressList(ByVal VendorAddressList As ServiceList(Of VendorAddress), ByVal VendorAddressDeletedList As ServiceList(Of VendorAddress), ByVal tableVendorAddress As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressDataTable)
        Dim iVendorAddress As VendorAddress
        For Each iVendorAddress In  VendorAddressList
            Select Case True
                Case iVendorAddress.isNew
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow = tableVendorAddress.FindByID(iVendorAddress.ID)
                    If row Is Nothing Then
                        row = CType(tableVendorAddress.NewRow, TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow)
                        UpdatetableVendorAddressRow(row, iVendorAddress)
                        tableVendorAddress.AddVendorAddressRow(row)
                    Else
                        UpdatetableVendorAddressRow(row, iVendorAddress)
                    End If
                ' A changed address whose ID has no row in the table is skipped without adding a
                ' row.
                Case iVendorAddress.isChanged
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.VendorAddressRow = tableVendorAddress.FindByID(iVendorAddress.ID)
                    If row IsNot Nothing Then
                        UpdatetableVendorAddressRow(row, iVendorAddress)
                    End If
            End Select
            tableVendorAddress.FindByID(iVendorAddress.ID)
        Next
        ' Deletion comes after updates, so an address that is in both lists does not survive.
        DeletetableVendorAddressRow(VendorAddressDeletedList, tableVendorAddress)
    End Sub

    ''' <summary>
    ''' Copies food waiver rows into new objects and appends them to the list. Only EndDt is tested
    ''' for null, and the other columns are read directly.
    ''' </summary>
    Private Sub LoadFoodWaiver(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow, ByVal FoodWaiverList As ServiceList( Of FoodWaiver))
        Dim iFoodWaiver As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow
        Dim j As FoodWaiver
        For Each iFoodWaiver In rows
            j = New FoodWaiver()
            j.ID = iFoodWaiver.ID
            j.Vend_ID = iFoodWaiver.Vend_ID
            j.RecordedDt = iFoodWaiver.RecordedDt
            j.WaiverType = iFoodWaiver.WaiverType
            j.BeginDt = iFoodWaiver.BeginDt
            ' A waiver with a null end date gets Nothing for EndDt, and UpdatetableFoodWaiverRow
            ' turns a missing end date back into a database null.
            If iFoodWaiver.IsEndDtNull() Then
                j.EndDt = Nothing
            Else
                j.EndDt = iFoodWaiver.EndDt
            End If
            j.Comment = iFoodWaiver.Comment
            j.InsertStfpID = iFoodWaiver.InsertStfpID
            j.InsertDt = iFoodWaiver.InsertDt
            j.ModifyDt = iFoodWaiver.ModifyDt
            j.ModifyStfpID = iFoodWaiver.ModifyStfpID
            FoodWaiverList.Add(j)
        Next
    End Sub

    ''' <summary>
    ''' Fills a waiver row from the object. BeginDt and Comment are written directly, while EndDt
    ''' may be null.
    ''' </summary>
    Private Sub UpdatetableFoodWaiverRow(ByVal row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow, ByVal obj As FoodWaiver)
        row.ID = obj.ID
        row.Vend_ID = obj.Vend_ID
        row.RecordedDt = obj.RecordedDt
        row.WaiverType = obj.WaiverType
        row.BeginDt = obj.BeginDt
        If obj.EndDt.HasValue Then
            row.EndDt = obj.EndDt.Value
        Else
            row.SetEndDtNull()
        End If
        row.Comment = obj.Comment
        row.InsertStfpID = obj.InsertStfpID
        ' Only new waivers get a fresh insert time, and existing ones keep the value they were
        ' loaded with.
        If obj.isNew Then
            row.InsertDt = Date.UtcNow
        Else
            row.InsertDt = obj.InsertDt
        End If
        ' ModifyDt is set to the current UTC time for new or changed waivers. For example, an
        ' unchanged, existing waiver keeps its loaded ModifyDt.
        If obj.isChanged Or obj.isNew Then
            row.ModifyDt = Date.UtcNow
        Else
            row.ModifyDt = obj.ModifyDt
        End If
        ' The modifier ID is copied from the object every time, whatever the flags say.
        row.ModifyStfpID = obj.ModifyStfpID
    End Sub

    ''' <summary>
    ''' Deletes the waiver row matching each object's ID and skips IDs that have no row.
    ''' </summary>
    Private Sub DeletetableFoodWaiverRow(ByVal FoodWaiverList As ServiceList(Of FoodWaiver), ByVal tableFoodWaiver As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverDataTable)
        For Each iFoodWaiver As FoodWaiver In  FoodWaiverList
            Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow = tableFoodWaiver.FindByID(iFoodWaiver.ID)
             If row IsNot Nothing Then
                row.Delete()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes each given waiver row directly.
    ''' </summary>
    Private Sub DeletetableFoodWaiverRow(ByVal    rows() As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow)
        Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow
        For Each row In rows
            row.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Applies new and changed waivers to the table, then deletes the rows named in the deleted
    ''' list. Objects that are neither new nor changed cause no table change.
    ''' </summary>
    Private Sub LoadFoodWaiverList(ByVal FoodWaiverList As ServiceList(Of FoodWaiver), ByVal FoodWaiverDeletedList As ServiceList(Of FoodWaiver), ByVal tableFoodWaiver As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverDataTable)
        Dim iFoodWaiver As FoodWaiver
        For Each iFoodWaiver In  FoodWaiverList
            Select Case True
                ' A new waiver whose ID is already present updates that row instead of being added
                ' again, which avoids a duplicate primary key.
                Case iFoodWaiver.isNew
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow = tableFoodWaiver.FindByID(iFoodWaiver.ID)
                    If row Is Nothing Then
                        row = CType(tableFoodWaiver.NewRow, TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow)
                        UpdatetableFoodWaiverRow(row, iFoodWaiver)
                        tableFoodWaiver.AddFoodWaiverRow(row)
                    Else
                        UpdatetableFoodWaiverRow(row, iFoodWaiver)
                    End If
                Case iFoodWaiver.isChanged
                    Dim row As TALMEBEX.Services.VendorManagement.Datasets.VendorDataset.FoodWaiverRow = tableFoodWaiver.FindByID(iFoodWaiver.ID)
                    If row IsNot Nothing Then
                        UpdatetableFoodWaiverRow(row, iFoodWaiver)
                    End If
            End Select
            tableFoodWaiver.FindByID(iFoodWaiver.ID)
        Next
        ' Runs after every live waiver has been applied, so the deleted list decides the final
        ' state of any ID that appears in both lists.
        DeletetableFoodWaiverRow(FoodWaiverDeletedList, tableFoodWaiver)
    End Sub
End Class
