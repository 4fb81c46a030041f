''' <summary>The wholesaler convertors' jobs, through WholesalersDataset and WholesalerDatasetReadOnly.</summary>
Public Class WholesalerConvertorTests

    <Fact>
    Public Sub LoadsWholesalersWithAddressesContactsAndVendors()
        ' TaxID is nulled in the first Wholesaler row, so the first wholesaler item must hold
        ' Nothing.
        Dim entity As WholesalersDatasetEntity = AssertLoads(New WholesalersDataset(), New WholesalerConvertor(), "Wholesaler", "TaxID")

        Assert.Equal(2, entity.WholesalerList.Count)
        Assert.Null(entity.WholesalerList(0).TaxID)
        ' Formula and non-formula vendors come from separate relations, each given one row under
        ' the second wholesaler.
        Assert.Single(entity.WholesalerList(1).FormulaVendorListList)
        Assert.Single(entity.WholesalerList(1).NonFormulaVendorListList)
    End Sub

    <Fact>
    Public Sub WritesWholesalersBack()
        AssertWritesBack(Cases("Wholesalers"))
    End Sub

    <Fact>
    Public Sub LoadsReadOnlyWholesalers()
        ' The null goes into a child table, so an address item rather than a root carries Suite as
        ' Nothing.
        Dim entity As WholesalerDatasetReadOnlyEntity = AssertLoads(New WholesalerDatasetReadOnly(), New WholesalerReadOnlyConvertor(), "WholesalerAddressReadOnly", "Suite")

        Assert.Equal(2, entity.WholesalerReadOnlyList.Count)
        Assert.Single(entity.WholesalerReadOnlyList(1).WholesalerAddressReadOnlyList)
    End Sub

    <Fact>
    Public Sub WritesReadOnlyWholesalersBack()
        ' Only the read-only dataset's one-key tables are written; every other table must keep its
        ' rows Unchanged.
        AssertWritesBack(Cases("WholesalerReadOnly"))
    End Sub

End Class
