Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' The preference the optimizer gives up when no room is free. Every case is built in memory.
''' </summary>
Public Class OptimizerPreferenceTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RemovePreferences_TheLowestIsAModulePreference_RemovesIt()
        Dim optimizer As New Optimizer
        Dim settings As New ScenarioSettings With {.BuildingWeight = 10}
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.Module, .PreferenceValue = 5}}

        optimizer.RemovePreferences(optimizer.GetLowestPreferenceCourseDate(preferences, settings), preferences, preferences, settings)

        Assert.Empty(preferences)
    End Sub

    <Fact>
    Public Sub RemovePreferences_OfTwoRoomTypes_RemovesTheLeastWeightedOne()
        Dim optimizer As New Optimizer
        Dim settings As New ScenarioSettings
        settings.RoomTypeWeights.Add(New RoomTypeWeight With {.RoomTypeID = 10, .Weight = 20, .Include = True})
        settings.RoomTypeWeights.Add(New RoomTypeWeight With {.RoomTypeID = 11, .Weight = 5, .Include = True})
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 10},
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 11}}

        optimizer.RemovePreferences(optimizer.GetLowestPreferenceCourseDate(preferences, settings), preferences, preferences, settings)

        Assert.Equal({10}, preferences.Select(Function(p) p.PreferenceValue).ToArray())
    End Sub

    <Fact>
    Public Sub GetLowestPreferenceCourseDate_AFeatureWeighingMoreThanAnUnweightedRoomType_IsKept()
        Dim optimizer As New Optimizer
        Dim settings As New ScenarioSettings
        settings.FeatureWeights.Add(New FeatureWeight With {.FeatureID = 7, .Weight = 30, .Include = True})
        Dim preferences As New List(Of OptimizePreference) From {
            New OptimizePreference With {.CourseDatesID = 1, .PreferenceType = CampusPreferenceType.RoomType, .PreferenceValue = 10},
            New OptimizePreference With {.CourseDatesID = 2, .PreferenceType = CampusPreferenceType.Feature, .PreferenceValue = 7}}

        Dim lowest As OptimizeLowestPreference = optimizer.GetLowestPreferenceCourseDate(preferences, settings)

        Assert.Equal(CampusWeightType.RoomType, lowest.WeightType)
        Assert.Equal(1, lowest.CourseDatesId)
    End Sub

End Class
