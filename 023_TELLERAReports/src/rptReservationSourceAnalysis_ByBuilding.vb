' Declares the section and control fields of an ActiveReports report. The report has a page header
' and footer, a report header and footer, one group header and footer pair, and a detail section.
' The constructor runs InitializeComponent to create and place these controls, so every field
' stays Nothing until that call returns. Dispose releases the Components container only on
' explicit disposal and then always hands off to the base report's Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptReservationSourceAnalysis_ByBuilding
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Every section and control is declared WithEvents, so methods of this class can handle their
    ''' events through Handles clauses instead of wiring them with AddHandler. Reassigning one of
    ''' these fields moves any such handlers to the new object.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Private WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Private WithEvents lblReservationSource As DataDynamics.ActiveReports.Label
    Private WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Line controls are separators, drawn wherever InitializeComponent places them. They take part
    ''' in layout only and carry no data.
    ''' </summary>
    Private WithEvents Line16 As DataDynamics.ActiveReports.Line
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents txtReservationSourceDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBookingCount As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBC As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtRH As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEH As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtSC As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtATT As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Private WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Private WithEvents lblPages As DataDynamics.ActiveReports.Label
    Private WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotalBookings As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBookingCountTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtReservedHoursTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEventHoursTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtSetupCountTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents Line13 As DataDynamics.ActiveReports.Line
    Private WithEvents Line14 As DataDynamics.ActiveReports.Line
    Private WithEvents Line15 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAttendanceTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line17 As DataDynamics.ActiveReports.Line
    Private WithEvents Line18 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line19 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' ghBuilding and gfBuilding are the only group sections declared. That gives the report a
    ''' single grouping level: each group opens with the header, then its detail rows, then the
    ''' footer.
    ''' </summary>
    Private WithEvents ghBuilding As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfBuilding As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBuildingBookingCountTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBuildingSetupCountTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Line20 As DataDynamics.ActiveReports.Line
    Private WithEvents Line21 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBuildingAttendanceTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line22 As DataDynamics.ActiveReports.Line
    Private WithEvents Line23 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line24 As DataDynamics.ActiveReports.Line
    Private WithEvents txtBuilding As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBuildingReservedHoursTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBuildingEventHoursTotal As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Initialized as the object is constructed, so the text is already set when the constructor
    ''' body calls InitializeComponent. Changing this literal changes the stored name for every
    ''' instance.
    ''' </summary>
    Private strReportName As String = "Reservation Source Analysis"

    ''' <summary>
    ''' Any code that reads the control fields must run after this call, since it is what creates
    ''' and assigns them. Code that touches them earlier would hit Nothing references.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'ActiveReport overrides Dispose to clean up the component list.  Do not remove this function.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly. In that case, managed
        ' resources such as the component container are released here. On the False path, the
        ' component container is left alone.
        If disposing Then
            ' The Components container may never have been created. The check avoids a null
            ' reference during cleanup in that case.
            If Not Components Is Nothing Then
                ' Disposing the container disposes each component added to it, so those components
                ' need no separate cleanup in this method.
                Components.Dispose()
            End If
        End If
        ' Runs on both the True and False paths, after local cleanup, so the base report always
        ' releases its own resources. Skipping it would leave the base report's resources
        ' unreleased.
        MyBase.Dispose(disposing)
    End Sub

End Class
