''' <summary>The price survey and group training convertors' jobs.</summary>
Public Class PriceSurveyAndTrainingTests

    <Fact>
    Public Sub LoadsPriceSurveys()
        ' DueDt is nulled in the first PriceSurvey row, so the first survey item must hold
        ' Nothing.
        Dim entity As PriceSurveyDatasetEntity = AssertLoads(New PriceSurveyDataset(), New PriceSurveyConvertor(), "PriceSurvey", "DueDt")

        Assert.Equal(2, entity.PriceSurveyList.Count)
        Assert.Null(entity.PriceSurveyList(0).DueDt)
        ' One row per relation gives the second survey one result, which holds one detail.
        Assert.Single(entity.PriceSurveyList(1).SurveyResultList.Single().SurveyResultsDetailList)
        ' SurveyList is a second root list, filled with two rows of its own, so index 1 is its
        ' second root.
        Assert.Single(entity.SurveyListList(1).SurveyListDetailList)
    End Sub

    <Fact>
    Public Sub WritesPriceSurveysBack()
        AssertWritesBack(Cases("PriceSurvey"))
    End Sub

    <Fact>
    Public Sub LoadsGroupTraining()
        ' TrainComment is the column nulled here, in the first Training row.
        Dim entity As GroupTrainingDatasetEntity = AssertLoads(New GroupTrainingDataset(), New GroupTrainingConvertor(), "Training", "TrainComment")

        Assert.Equal(2, entity.TrainingList.Count)
        Assert.Null(entity.TrainingList(0).TrainComment)
        ' Content and method come from two separate child relations, each filled with one row.
        Assert.Single(entity.TrainingList(1).TrainingContentList)
        Assert.Single(entity.TrainingList(1).TrainingMethodList)
    End Sub

    <Fact>
    Public Sub WritesGroupTrainingBack()
        ' Every Training-related table with a one-column key must come back written.
        AssertWritesBack(Cases("GroupTraining"))
    End Sub

End Class
