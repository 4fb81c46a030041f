''' <summary>The chain convertors' jobs, through ChainsDataset and ChainsDatasetReadOnly.</summary>
Public Class ChainsConvertorTests

    <Fact>
    Public Sub LoadsChainsWithAddressesContactsAndVendors()
        ' AssertLoads receives the dataset, its convertor and the two names, and hands back the
        ' loaded entity, which the asserts below then inspect.
        Dim entity As ChainsDatasetEntity = AssertLoads(New ChainsDataset(), New ChainsConvertor(), "VendorChain", "TaxID")

        Assert.Equal(2, entity.VendorChainList.Count)
        ' The first chain must come back with TaxID as Nothing, not an empty or default value.
        Assert.Null(entity.VendorChainList(0).TaxID)
        ' Single() fails unless the second chain holds exactly one vendor list entry, and
        ' Assert.Single then requires exactly one address under it.
        Assert.Single(entity.VendorChainList(1).VendorListList.Single().VendorAddressReadOnlyList)
    End Sub

    <Fact>
    Public Sub WritesChainsBack()
        ' The write-back check is driven by the case data named "Chains".
        AssertWritesBack(Cases("Chains"))
    End Sub

    <Fact>
    Public Sub LoadsReadOnlyChains()
        Dim entity As ChainsDatasetReadOnlyEntity = AssertLoads(New ChainsDatasetReadOnly(), New ChainsReadOnlyConvertor(), "VendorChainReadOnly", "TaxID")

        Assert.Equal(2, entity.VendorChainReadOnlyList.Count)
        Assert.Single(entity.VendorChainReadOnlyList(1).ChainContactReadOnlyList)
    End Sub

    <Fact>
    Public Sub WritesReadOnlyChainsBack()
        AssertWritesBack(Cases("ChainsReadOnly"))
    End Sub

End Class
