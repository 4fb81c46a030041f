''' <summary>
''' A caller of the library, as the service would be: a VendorDataset read from the database
''' becomes an entity, the client edits it, and the edits go back into the dataset.
''' </summary>
Module Program

    ''' <summary>
    ''' Clerk and Agency are made once per run, so every row and address built here shares the same
    ''' staff and agency IDs.
    ''' </summary>
    Private ReadOnly Clerk As Guid = Guid.NewGuid()
    Private ReadOnly Agency As Guid = Guid.NewGuid()

    Sub Main()
        Dim data As New VendorDataset()
        AddVendor(data, 1001, "Corner Grocery", "Salem")
        AddVendor(data, 1002, "Valley Market", "Eugene")
        ' AcceptChanges marks the seeded rows Unchanged, so the row states printed at the end come
        ' only from what LoadCollectionIntoDataset does.
        data.AcceptChanges()

        Dim convertor As New VendorConvertor()
        Dim entity = convertor.LoadDatasetIntoCollection(data)
        For Each vendor In entity.VendorList
            Console.WriteLine($"Vendor {vendor.FFVendorID} {vendor.StoreName}, {vendor.VendorAddressList.Count} address(es)")
        Next

        ' Index 1 is the second entry of VendorList; both the name edit and the new address go
        ' onto that one vendor.
        Dim changed = entity.VendorList(1)
        changed.StoreName = "Valley Market West"
        changed.isChanged = True
        ' Vend_ID is the edited vendor's ID, which links the new address to that vendor.
        changed.VendorAddressList.Add(New VendorAddress With {
            .ID = Guid.NewGuid(), .Vend_ID = changed.ID, .AddressTypeCd = "M", .AddressUseCd = "MAIL",
            .City = "Springfield", .InsertStfpID = Clerk, .ModifyStfpID = Clerk, .isNew = True})
        ' The entity is written back into the same dataset it was read from, not into a fresh one.
        convertor.LoadCollectionIntoDataset(data, entity)

        For Each row As VendorDataset.VendorRow In data.Vendor.Rows
            Console.WriteLine($"Vendor row {row.StoreName}: {row.RowState}")
        Next
        For Each row As VendorDataset.VendorAddressRow In data.VendorAddress.Rows
            Console.WriteLine($"Address row {row.City}: {row.RowState}")
        Next
    End Sub

    Private Sub AddVendor(ByVal data As VendorDataset, ByVal number As Integer, ByVal name As String, ByVal city As String)
        ' NewRow gives a row that is not yet in the table; every column is filled before
        ' AddVendorRow adds it.
        Dim vendor = CType(data.Vendor.NewRow(), VendorDataset.VendorRow)
        vendor.ID = Guid.NewGuid()
        vendor.LA_ID = Agency
        vendor.FFVendorID = number
        vendor.StoreName = name
        vendor.FMNPIn = False
        vendor.InsertStfpID = Clerk
        vendor.InsertDt = Date.UtcNow
        vendor.ModifyStfpID = Clerk
        vendor.ModifyDt = Date.UtcNow
        data.Vendor.AddVendorRow(vendor)

        Dim address = CType(data.VendorAddress.NewRow(), VendorDataset.VendorAddressRow)
        address.ID = Guid.NewGuid()
        ' Vend_ID reuses the ID of the vendor row just added, which links the address to that
        ' vendor.
        address.Vend_ID = vendor.ID
        address.AddressTypeCd = "P"
        address.AddressUseCd = "STORE"
        address.City = city
        address.InsertStfpID = Clerk
        address.InsertDt = Date.UtcNow
        address.ModifyStfpID = Clerk
        address.ModifyDt = Date.UtcNow
        data.VendorAddress.AddVendorAddressRow(address)
    End Sub

End Module
