''' <summary>The RSR vendor convertor's two jobs, through VendorRSRDataset.</summary>
Public Class VendorRSRConvertorTests

    <Fact>
    Public Sub LoadsEachRSRVendorWithItsChildLists()
        Dim entity As VendorRSRDatasetEntity = AssertLoads(New VendorRSRDataset(), New VendorRSRConvertor(), "RSRVendor", "AliasName")

        Assert.Equal(2, entity.RSRVendorList.Count)
        Assert.Null(entity.RSRVendorList(0).AliasName)
        ' The second RSR vendor has one adjustment row, which in turn holds one ARFD5 adjustment
        ' row.
        Assert.Single(entity.RSRVendorList(1).VendorAdjustmentList.Single().ARFD5AdjustmentList)
    End Sub

    <Fact>
    Public Sub WritesNewChangedAndDeletedItemsBack()
        ' The same five-root write-back job as the other writers, run on VendorRSRDataset.
        AssertWritesBack(Cases("VendorRSR"))
    End Sub

End Class
