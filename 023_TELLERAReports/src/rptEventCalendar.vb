Imports DataDynamics.ActiveReports

''' <summary>
''' One month of the Event Calendar: the company name, the month (and room), the format's
''' description and the comment over the names of the week days, then one rptEventCalendarDates row
''' for each week that holds a day of the month, weeks starting on the system's first day of the
''' week as Calendar's dates do. The data source holds the events of every month; each row shows
''' those of its days. A weekly calendar prints each week on a page of its own.
''' </summary>
Public Class rptEventCalendar
    Inherits ActiveReport

    Private WithEvents PageHeader As New PageHeader With {.Name = "PageHeader", .Height = 0.9!}
    Private WithEvents Detail As New Detail With {.Name = "Detail", .Height = 1.15!}
    Private lblCompanyName As New Label With {.Name = "lblCompanyName", .Location = New PointF(0.0!, 0.0!), .Size = New SizeF(5.0!, 0.25!), .Font = New Font("Arial", 12.0!)}
    Private lblMonth As New Label With {.Name = "lblMonth", .Location = New PointF(0.0!, 0.25!), .Size = New SizeF(10.0!, 0.25!), .Font = New Font("Arial", 14.0!, FontStyle.Bold)}
    Private lblDescription As New Label With {.Name = "lblDescription", .Location = New PointF(0.0!, 0.5!), .Size = New SizeF(5.0!, 0.2!)}
    Private txtReportComment As New TextBox With {.Name = "txtReportComment", .Location = New PointF(5.0!, 0.5!), .Size = New SizeF(5.0!, 0.2!)}
    Private subWeek As New SubReport With {.Name = "subWeek", .Location = New PointF(0.0!, 0.0!), .Size = New SizeF(10.0!, 1.15!)}
    Private dvwEvents As DataView

    Public Property CalendarMonth As Integer
    Public Property CalendarYear As Integer
    Public Property Weekly As Boolean
    Public Property ShowAdjacentCalendarDays As Boolean
    Public Property GreyOutAdjacentDays As Boolean
    Public Property Description As String
    Public Property UseEventDate As Boolean
    Public Property RoomID As Integer

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Text = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return "Event Calendar"
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        PageHeader.Controls.AddRange(New ARControl() {lblCompanyName, lblMonth, lblDescription, txtReportComment})
        For intDay As Integer = 0 To 6
            PageHeader.Controls.Add(New Label With {.Name = "lblWeekDay" & intDay, .Text = WeekdayName(intDay + 1, False, FirstDayOfWeek.System), .Alignment = TextAlignment.Center, .Location = New PointF(intDay * 1.425!, 0.7!), .Size = New SizeF(1.425!, 0.2!)})
        Next
        Detail.Controls.Add(subWeek)
        ' Six weeks fit on a landscape page within these margins.
        Me.PageSettings.Margins = New DataDynamics.ActiveReports.Document.Margins(0.5!, 0.25!, 0.4!, 0.25!)
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PrintWidth = 10.0!
        Sections.Add(PageHeader)
        Sections.Add(Detail)
    End Sub

    ''' <summary>The events go to the week rows; the report's own rows are the weeks of its month.</summary>
    Private Sub rptEventCalendar_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Dim dteFirst As New Date(CalendarYear, CalendarMonth, 1)
            dvwEvents = TryCast(DataSource, DataView)
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblMonth.Text = Format(dteFirst, "MMMM yyyy")
            If RoomID <> 0 AndAlso dvwEvents IsNot Nothing Then lblMonth.Text &= " - " & CStr(dvwEvents.Table.Select("RoomID = " & RoomID)(0)("RoomDescription"))
            lblDescription.Text = Description
            Detail.NewPage = If(Weekly, NewPage.After, NewPage.None)
            Dim tblWeeks As New DataTable
            tblWeeks.Columns.Add("WeekStart", GetType(Date))
            Dim dteWeek As Date = dteFirst.AddDays(1 - Weekday(dteFirst, FirstDayOfWeek.System))
            Do While dteWeek < dteFirst.AddMonths(1)
                tblWeeks.Rows.Add(dteWeek)
                dteWeek = dteWeek.AddDays(7)
            Loop
            DataSource = tblWeeks
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim rptWeek As New rptEventCalendarDates
            rptWeek.Events = dvwEvents
            rptWeek.StartDate = CDate(Fields("WeekStart").Value)
            rptWeek.CalendarMonth = CalendarMonth
            rptWeek.ShowAdjacentDays = ShowAdjacentCalendarDays
            rptWeek.GreyOutAdjacentDays = GreyOutAdjacentDays
            rptWeek.RoomID = RoomID
            rptWeek.UseEventDate = UseEventDate
            subWeek.Report = rptWeek
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
