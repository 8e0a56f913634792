''' <summary>
''' The reports the report setups of this project run whose designer files it does not hold. Each
''' takes the layout of rptColumnLayout, with the title its setup gives and the settings its setup
''' passes.
''' </summary>
Public Class rptArrivalsDepartures
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Arrivals and Departures")
    End Sub

    Public Property ArrivalDate As Date
    Public Property DepartureDate As Date
End Class

Public Class rptEventCalendar
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Event Calendar")
    End Sub

    Public Property CalendarMonth As Integer
    Public Property CalendarYear As Integer
    Public Property Weekly As Boolean
    Public Property ShowAdjacentCalendarDays As Boolean
    Public Property GreyOutAdjacentDays As Boolean
    Public Property Description As String
    Public Property UseEventDate As Boolean
    Public Property RoomID As Integer
End Class

Public Class rptEventTypeAnalysisChart
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Event Type Analysis")
    End Sub
End Class

Public Class rptGroupStatistics_Summary
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Group Statistics Summary")
    End Sub
End Class

Public Class rptInactiveGroups
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Inactive Groups")
    End Sub
End Class

Public Class rptInactiveRooms
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Inactive Rooms")
    End Sub
End Class

Public Class rptInactiveWebTemplates
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Inactive Web Templates")
    End Sub
End Class

Public Class rptProductionAreaReportSummaryByDate
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Production Area Report Summary by Date")
    End Sub
End Class

Public Class rptProductionAreaReportSummaryByItem
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Production Area Report Summary by Item")
    End Sub
End Class

Public Class rptReservationSourceAnalysis
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Reservation Source Analysis")
    End Sub
End Class

Public Class rptReservationSourceAnalysisChart
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Reservation Source Analysis")
    End Sub
End Class

Public Class rptResourceSchedule
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Resource Schedule", "DateHeading=BookingDate")
    End Sub

    Public Property HighlightDays As Integer
End Class

Public Class rptResourceScheduleByResource
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Resource Schedule", "ghResource=ResourceDescription")
    End Sub

    Public Property HighlightDays As Integer
End Class

Public Class rptResourceStatistics
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Resource Statistics")
    End Sub
End Class

Public Class rptRoomAvailability
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Room Availability")
    End Sub
End Class

Public Class rptSetupCountAnalysisByBuilding
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Setup Count Analysis")
    End Sub
End Class

Public Class rptSetupCountAnalysisByBuildingByRoomType
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Setup Count Analysis")
    End Sub
End Class

Public Class rptSetupCountAnalysisByRoomType
    Inherits rptColumnLayout

    Public Sub New()
        MyBase.New("Setup Count Analysis")
    End Sub
End Class
