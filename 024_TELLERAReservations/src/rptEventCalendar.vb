''' <summary>
''' The Browse Calendar's print: one month as a calendar, each day's cell listing the DisplayText of
''' the bookings of that day (rows of the data source whose Year and Month are the report's, the day
''' taken from TimeEventStart), weeks starting on the server's first day of the week.
''' </summary>
Public Class rptEventCalendar
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Const CellWidth As Single = 10.0! / 7
    Private Const CellHeight As Single = 1.05!

    Private WithEvents ReportHeader As New DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter As New DataDynamics.ActiveReports.ReportFooter
    Private ReadOnly lblCompanyName As New DataDynamics.ActiveReports.Label
    Private ReadOnly lblMonth As New DataDynamics.ActiveReports.Label
    Private ReadOnly txtReportComment As New DataDynamics.ActiveReports.TextBox
    Private ReadOnly lblWeekDays As New List(Of DataDynamics.ActiveReports.Label)
    Private ReadOnly txtDays As New List(Of DataDynamics.ActiveReports.TextBox)

    Public Property CalendarMonth As Integer
    Public Property CalendarYear As Integer
    Public Property ReportComment As String = String.Empty

    Public Sub New()
        MyBase.New()
        lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!)
        lblCompanyName.Location = New System.Drawing.PointF(0.0!, 0.0!)
        lblCompanyName.Size = New System.Drawing.SizeF(5.0!, 0.25!)
        lblMonth.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        lblMonth.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        lblMonth.Location = New System.Drawing.PointF(5.0!, 0.0!)
        lblMonth.Size = New System.Drawing.SizeF(5.0!, 0.25!)
        Me.ReportHeader.Controls.Add(lblCompanyName)
        Me.ReportHeader.Controls.Add(lblMonth)
        For intColumn As Integer = 0 To 6
            Dim lbl As New DataDynamics.ActiveReports.Label
            lbl.Name = "lblWeekDay" & intColumn
            lbl.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
            lbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
            lbl.Location = New System.Drawing.PointF(intColumn * CellWidth, 0.35!)
            lbl.Size = New System.Drawing.SizeF(CellWidth, 0.2!)
            lblWeekDays.Add(lbl)
            Me.ReportHeader.Controls.Add(lbl)
        Next
        For intCell As Integer = 0 To 41
            Dim txt As New DataDynamics.ActiveReports.TextBox
            txt.Name = "txtDay" & intCell
            txt.Font = New System.Drawing.Font("Arial", 7.0!)
            txt.CanGrow = False
            txt.Location = New System.Drawing.PointF((intCell Mod 7) * CellWidth, 0.55! + (intCell \ 7) * CellHeight)
            txt.Size = New System.Drawing.SizeF(CellWidth, CellHeight)
            txt.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid
            txtDays.Add(txt)
            Me.ReportHeader.Controls.Add(txt)
        Next
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Height = 0.55! + 6 * CellHeight
        Me.Detail.Name = "Detail"
        Me.Detail.Height = 0.0!
        Me.Detail.Visible = False
        txtReportComment.Font = New System.Drawing.Font("Arial", 8.0!)
        txtReportComment.Location = New System.Drawing.PointF(0.0!, 0.05!)
        txtReportComment.Size = New System.Drawing.SizeF(10.0!, 0.2!)
        Me.ReportFooter.Controls.Add(txtReportComment)
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.Height = 0.3!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.ReportFooter)
    End Sub

    Private Sub rptEventCalendar_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Dim dteFirst As New Date(CalendarYear, CalendarMonth, 1)
            lblMonth.Text = Format(dteFirst, "MMMM yyyy")
            txtReportComment.Text = ReportComment

            ' ServerFirstDayOfWeek counts 1 for Monday up to 7 for Sunday; DayOfWeek counts 0 for Sunday.
            Dim intFirstDay As Integer = Variables.TELLERASettings.ServerFirstDayOfWeek Mod 7
            For intColumn As Integer = 0 To 6
                lblWeekDays(intColumn).Text = WeekdayName(((intFirstDay + intColumn) Mod 7) + 1, False, FirstDayOfWeek.Sunday)
            Next
            Dim intOffset As Integer = (CInt(dteFirst.DayOfWeek) - intFirstDay + 7) Mod 7
            Dim intDays As Integer = Date.DaysInMonth(CalendarYear, CalendarMonth)

            Dim astrDays(intDays) As String
            Dim dvwData As DataView = TryCast(Me.DataSource, DataView)
            If dvwData IsNot Nothing Then
                For Each drv As DataRowView In dvwData
                    If CInt(drv("Year")) = CalendarYear AndAlso CInt(drv("Month")) = CalendarMonth AndAlso Not IsDBNull(drv("TimeEventStart")) Then
                        Dim intDay As Integer = CDate(drv("TimeEventStart")).Day
                        astrDays(intDay) &= If(astrDays(intDay) = String.Empty, String.Empty, vbCrLf) & CStr(Nz(drv("DisplayText"), String.Empty))
                    End If
                Next
            End If

            For intCell As Integer = 0 To 41
                Dim intDay As Integer = intCell - intOffset + 1
                If intDay >= 1 AndAlso intDay <= intDays Then
                    txtDays(intCell).Text = intDay & If(String.IsNullOrEmpty(astrDays(intDay)), String.Empty, vbCrLf & astrDays(intDay))
                Else
                    txtDays(intCell).Text = String.Empty
                End If
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
