''' <summary>The food instrument and EBT redemption convertors' jobs.</summary>
Public Class FIConvertorTests

    <Fact>
    Public Sub LoadsFoodInstrumentsWithVendorAndParticipant()
        ' AssertLoads fills two FI roots with one row per child relation, nulls AvgPriceAmt in the
        ' first FI row, and checks that every row comes back as one item.
        Dim entity As FIDatasetEntity = AssertLoads(New FIDataset(), New FIConvertor(), "FI", "AvgPriceAmt")

        Assert.Equal(2, entity.FIList.Count)
        ' Items keep the row order, so the nulled first row shows up here as Nothing.
        Assert.Null(entity.FIList(0).AvgPriceAmt)
        Assert.Single(entity.FIList(1).FIVendorInfoList)
        Assert.Single(entity.FIList(1).FIParticipantInfoList)
    End Sub

    <Fact>
    Public Sub WritesFoodInstrumentsBack()
        AssertWritesBack(Cases("FI"))
    End Sub

    <Fact>
    Public Sub LoadsEBTRedemptions()
        Dim entity As FIEBTRedemptionDataSetEntity = AssertLoads(New FIEBTRedemptionDataSet(), New FIEBTRedemptionConvertor(), "FiRedemption", "CardNr")

        Assert.Equal(2, entity.FiRedemptionList.Count)
        Assert.Null(entity.FiRedemptionList(0).CardNr)

        Dim ds = Fill(New FIEBTRedemptionDataSet())
        ds.FiRedemption.Rows(0).Delete()
        ' Fill accepts changes, so Delete only marks the row Deleted; the load must skip it, which
        ' leaves one of the two.
        Assert.Single(New FIEBTRedemptionConvertor().LoadDatasetIntoCollection(ds).FiRedemptionList)
    End Sub

End Class
