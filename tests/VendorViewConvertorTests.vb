''' <summary>The read-only, search, risk, peer-group, oversight and participant-ratio convertors' jobs.</summary>
Public Class VendorViewConvertorTests

    <Fact>
    Public Sub LoadsReadOnlyVendorsWithOperationsAndStatuses()
        ' VendorReadOnly has no entry in Cases, so this convertor is checked by its load alone,
        ' never by write-back or the RuleTests theories.
        Dim entity As VendorReadOnlyDatasetEntity = AssertLoads(New VendorReadOnlyDataset(), New VendorReadOnlyConvertor(), "VendorReadOnly", "AliasName")

        Assert.Equal(2, entity.VendorReadOnlyList.Count)
        Assert.Single(entity.VendorReadOnlyList(1).VendorOperationsReadOnlyList)
        Assert.Single(entity.VendorReadOnlyList(1).VendorStatusReadOnlyList)
    End Sub

    <Fact>
    Public Sub LoadsSearchResults()
        ' City is nulled in the first search row; the search convertor is also absent from Cases,
        ' so only the load is checked.
        Dim entity As VendorSearchDatasetEntity = AssertLoads(New VendorSearchDataset(), New VendorSearchConvertor(), "SearchVendorDataset", "City")

        Assert.Equal(2, entity.SearchVendorDatasetList.Count)
    End Sub

    <Fact>
    Public Sub LoadsRisks()
        ' The row whose VInv_ID is null must still become an item and read the column back as
        ' Nothing.
        Dim entity As VendorRiskDatasetEntity = AssertLoads(New VendorRiskDataset(), New VendorRiskConvertor(), "VendorRisk", "VInv_ID")

        Assert.Equal(2, entity.VendorRiskList.Count)
    End Sub

    <Fact>
    Public Sub WritesRisksBack()
        ' VendorRisk is in Cases, so besides this write-back every RuleTests theory also runs on
        ' it.
        AssertWritesBack(Cases("VendorRisk"))
    End Sub

    <Fact>
    Public Sub LoadsPeerGroups()
        Dim entity As VendorPeerGroupDatasetEntity = AssertLoads(New VendorPeerGroupDataset(), New VendorPeerGroupConvertor(), "VendorPeerGroup", "SqFootage")

        Assert.Equal(2, entity.VendorPeerGroupList.Count)
    End Sub

    <Fact>
    Public Sub WritesPeerGroupsBack()
        ' Peer groups are likewise in Cases and so also go through every RuleTests theory.
        AssertWritesBack(Cases("VendorPeerGroup"))
    End Sub

    <Fact>
    Public Sub LoadsOversightCountsAndAlerts()
        ' Var1 is nulled in the first VendorDateAlerts row; the other two tables keep every column
        ' set.
        Dim entity As VendorOversightEntity = AssertLoads(New VendorOversight(), New VendorOversightConvertor(), "VendorDateAlerts", "Var1")

        ' Two rows land in each of the three tables, so each list holds two items.
        Assert.Equal(2, entity.VendorOversightCountsList.Count)
        Assert.Equal(2, entity.VendorStatusAlertsList.Count)
        Assert.Equal(2, entity.VendorDateAlertsList.Count)
    End Sub

    <Fact>
    Public Sub LoadsParticipantRatios()
        ' The participant-ratio load is checked with ZipCode nulled in its first row.
        Dim entity As VendorParticipantRatioDatasetEntity = AssertLoads(New VendorParticipantRatioDataset(), New VendorParticipantRatioConvertor(), "VendorParticipantRatio", "ZipCode")

        Assert.Equal(2, entity.VendorParticipantRatioList.Count)
    End Sub

End Class
