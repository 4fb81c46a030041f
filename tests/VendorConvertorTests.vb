''' <summary>The vendor convertor's two jobs, through VendorDataset.</summary>
Public Class VendorConvertorTests

    <Fact>
    Public Sub LoadsEachVendorWithEveryChildList()
        Dim entity As VendorDatasetEntity = AssertLoads(New VendorDataset(), New VendorConvertor(), "Vendor", "AliasName")

        Assert.Equal(2, entity.VendorList.Count)
        Assert.Null(entity.VendorList(0).AliasName)
        ' Every level holds one row per relation, so each Single checks one child at
        ' investigation, activity and action depth.
        Dim activity = entity.VendorList(1).VendorInvestigationList.Single().VendorInvestActivityList.Single()
        Assert.Single(activity.VendorInvestActionList)
        Assert.Single(entity.VendorList(1).ARFList.Single().ARFD4List.Single().ARFE2List)
    End Sub

    <Fact>
    Public Sub WritesNewChangedAndDeletedItemsBack()
        ' Roots kept, changed, deleted at three depths and added must each leave their rows in the
        ' expected state.
        AssertWritesBack(Cases("Vendor"))
    End Sub

End Class
