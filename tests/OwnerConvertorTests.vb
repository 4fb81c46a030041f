''' <summary>The owner convertors' jobs, through OwnerDataset and OwnerDatasetReadOnly.</summary>
Public Class OwnerConvertorTests

    <Fact>
    Public Sub LoadsOwnersWithAddressesContactsVendorsAndChains()
        ' AliasName is nulled in the first VendorOwner row, so item 0 must read it back as
        ' Nothing.
        Dim entity As OwnerDatasetEntity = AssertLoads(New OwnerDataset(), New OwnerConvertor(), "VendorOwner", "AliasName")

        Assert.Equal(2, entity.VendorOwnerList.Count)
        Assert.Null(entity.VendorOwnerList(0).AliasName)
        ' Each relation gets one child row, so the second owner holds one vendor-list item with
        ' one address; Single also fails on none.
        Assert.Single(entity.VendorOwnerList(1).OwnerVendorListList.Single().VendorAddressList)
        Assert.Single(entity.VendorOwnerList(1).OwnerChainListList)
    End Sub

    <Fact>
    Public Sub WritesOwnersBack()
        ' The Owner case names VendorAddress as read only, so its rows must stay Unchanged while
        ' the other one-key tables are written.
        AssertWritesBack(Cases("Owner"))
    End Sub

    <Fact>
    Public Sub LoadsReadOnlyOwners()
        Dim entity As OwnerDatasetReadOnlyEntity = AssertLoads(New OwnerDatasetReadOnly(), New OwnersReadOnlyConvertor(), "VendorOwnerReadOnly", "AliasName")

        Assert.Equal(2, entity.VendorOwnerReadOnlyList.Count)
        Assert.Single(entity.VendorOwnerReadOnlyList(1).OwnerContactReadOnlyList)
    End Sub

    <Fact>
    Public Sub WritesReadOnlyOwnersBack()
        ' Only tables of OwnerDatasetReadOnly with a one-column primary key count as written; any
        ' other table must keep every row Unchanged.
        AssertWritesBack(Cases("OwnerReadOnly"))
    End Sub

End Class
