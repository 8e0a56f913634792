''' <summary>
''' The reports the report setups of this project run whose designer files it does not hold. Each
''' is a column list (017 ColumnListReport), with the title its setup gives and the settings its
''' setup passes.
''' </summary>
Public Class rptArrivalsDepartures
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    ''' <summary>
    ''' Only the title reaches the base constructor here. Classes without a second argument use the
    ''' one-argument ColumnListReport constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New("Arrivals and Departures")
    End Sub

    ''' <summary>
    ''' If the caller never sets these auto-properties, they hold Date.MinValue (1/1/0001).
    ''' </summary>
    Public Property ArrivalDate As Date
    Public Property DepartureDate As Date
End Class

Public Class rptEventTypeAnalysisChart
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Event Type Analysis")
    End Sub
End Class

Public Class rptGroupStatistics_Summary
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Group Statistics Summary")
    End Sub
End Class

Public Class rptInactiveGroups
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Inactive Groups")
    End Sub
End Class

Public Class rptInactiveRooms
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Inactive Rooms")
    End Sub
End Class

Public Class rptInactiveWebTemplates
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Inactive Web Templates")
    End Sub
End Class

Public Class rptProductionAreaReportSummaryByDate
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Production Area Report Summary by Date")
    End Sub
End Class

Public Class rptProductionAreaReportSummaryByItem
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Production Area Report Summary by Item")
    End Sub
End Class

Public Class rptReservationSourceAnalysis
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Reservation Source Analysis")
    End Sub
End Class

Public Class rptReservationSourceAnalysisChart
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        ' This passes the same title as rptReservationSourceAnalysis, so the two classes cannot be
        ' told apart by title, only by type.
        MyBase.New("Reservation Source Analysis")
    End Sub
End Class

Public Class rptResourceSchedule
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        ' The second argument is one name=value string that pairs DateHeading with BookingDate.
        ' rptResourceScheduleByResource passes the same title but pairs ghResource with
        ' ResourceDescription instead.
        MyBase.New("Resource Schedule", "DateHeading=BookingDate")
    End Sub

    ''' <summary>
    ''' If the caller never sets it, this holds 0.
    ''' </summary>
    Public Property HighlightDays As Integer
End Class

Public Class rptResourceScheduleByResource
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        ' Only this settings string separates this class from rptResourceSchedule, because both
        ' pass the title "Resource Schedule".
        MyBase.New("Resource Schedule", "ghResource=ResourceDescription")
    End Sub

    Public Property HighlightDays As Integer
End Class

Public Class rptResourceStatistics
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Resource Statistics")
    End Sub
End Class

Public Class rptRoomAvailability
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Room Availability")
    End Sub
End Class

Public Class rptSetupCountAnalysisByBuilding
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        ' This class and the two below all pass this same title and no settings string, so their
        ' constructors do the same thing.
        MyBase.New("Setup Count Analysis")
    End Sub
End Class

Public Class rptSetupCountAnalysisByBuildingByRoomType
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Setup Count Analysis")
    End Sub
End Class

Public Class rptSetupCountAnalysisByRoomType
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        ' This has the same title and no settings string, like the two classes above, so its
        ' constructor does nothing to set it apart from them.
        MyBase.New("Setup Count Analysis")
    End Sub
End Class
