Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' Course dates read through the program's data layer from the server, a loopback App Facade host
''' here, which returns no main row and one feature preference.
''' </summary>
Public Class CourseDatesLoadTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>Loading the same course dates again keeps one copy of each feature, so a save sends it once.</summary>
    <Fact>
    Public Sub LoadingTwice_KeepsEachFeatureOnce()
        Dim strMain As String = AppFacadeHost.Table({"ID:System.Int32"})
        Dim strPreferences As String = AppFacadeHost.Table({"PreferenceType:System.Int32", "PreferenceValue:System.Int32", "PreferenceRequired:System.Boolean", "BuildingViewType:System.Int32"},
                                                           "{""PreferenceType"":" & CInt(CampusPreferenceType.Feature) & ",""PreferenceValue"":7,""PreferenceRequired"":true,""BuildingViewType"":0}")
        ' The cross-listed and same-room lists are empty.
        Dim strDates As String = AppFacadeHost.Table({"Course:System.String", "Start Date:System.DateTime", "Start Time:System.DateTime", "Location:System.String"})
        Using New AppFacadeHost(Function(r) If(r.Contains("GetDataSet"), AppFacadeHost.DataSet(strMain, strPreferences), strDates))
            Dim objCourseDates As New CourseDates
            objCourseDates.Load(5)
            objCourseDates.Load(5)

            Assert.Equal({7}, objCourseDates.Features.Select(Function(f) f.FeatureID).ToArray())
        End Using
    End Sub

End Class
