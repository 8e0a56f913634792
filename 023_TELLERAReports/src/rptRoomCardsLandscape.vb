' Lays out room cards in landscape as an ActiveReports report, configured before it runs through
' write-only properties that toggle the visibility, fonts and colors of its text boxes.
' ReportStart applies the user's time and date formats, reflows the group and event-name columns
' according to which fields are hidden, and loads an optional department logo. For each record,
' FetchData shows the previous-day and next-day markers, Detail_BeforePrint notes that a marker
' printed, and PageFooter_Format shows the footer labels only on pages where that happened. The
' Show and logo properties must be set before the report starts, because ReportStart reads them
' once to fix the layout.
Option Strict Off
Option Explicit On
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals.Functions


Imports System.Data.SqlClient
Imports System.IO


Partial Public Class rptRoomCardsLandscape
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Works as a flag holding 0 or 1. It is raised by the detail section and read by the page
    ''' footer.
    ''' </summary>
    Private intFooter As Integer
    ''' <summary>
    ''' Built once, when the report is constructed, from the configured singular room title.
    ''' </summary>
    Private strReportName As String = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Cards"
    Private blnLogoAlignRight As Boolean
    Private blnDisplayLogo As Boolean
    ''' <summary>
    ''' Zero skips the logo lookup in ReportStart, even when DisplayLogo is True.
    ''' </summary>
    Public Property DepartmentID As Integer
    ''' <summary>
    ''' When Nothing, the department is loaded without a connection argument. Otherwise this
    ''' connection is passed to both the constructor and Load.
    ''' </summary>
    Public Property TempConnection As SqlConnection

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property

    Public WriteOnly Property ShowRoom() As Boolean
        Set(ByVal value As Boolean)
            txtLocation.Visible = value
        End Set
    End Property

    Public WriteOnly Property ShowDate() As Boolean
        Set(ByVal value As Boolean)
            txtBookingDate.Visible = value
        End Set
    End Property

    Public WriteOnly Property ShowGroup() As Boolean
        Set(ByVal value As Boolean)
            txtGroupName.Visible = value
        End Set
    End Property

    Public WriteOnly Property ShowEventName() As Boolean
        Set(ByVal value As Boolean)
            txtEventName.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Hiding the times also suppresses the dash and both day markers, because Detail_Format and
    ''' FetchData test txtStart.Visible.
    ''' </summary>
    Public WriteOnly Property ShowTimes() As Boolean
        Set(ByVal value As Boolean)
            txtStart.Visible = value
            txtEnd.Visible = value
        End Set
    End Property

    Public WriteOnly Property RoomFont() As Font
        Set(ByVal value As Font)
            txtLocation.Font = value
        End Set
    End Property

    Public WriteOnly Property RoomForeColor() As Color
        Set(ByVal value As Color)
            txtLocation.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property DateFont() As Font
        Set(ByVal value As Font)
            txtBookingDate.Font = value
        End Set
    End Property

    Public WriteOnly Property DateForeColor() As Color
        Set(ByVal value As Color)
            txtBookingDate.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property GroupFont() As Font
        Set(ByVal value As Font)
            txtGroupName.Font = value
        End Set
    End Property

    Public WriteOnly Property GroupForeColor() As Color
        Set(ByVal value As Color)
            txtGroupName.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property EventNameFont() As Font
        Set(ByVal value As Font)
            txtEventName.Font = value
        End Set
    End Property

    Public WriteOnly Property EventNameForeColor() As Color
        Set(ByVal value As Color)
            txtEventName.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' The day markers keep their designer font, although TimesForeColor recolors them.
    ''' </summary>
    Public WriteOnly Property TimesFont() As Font
        Set(ByVal value As Font)
            txtStart.Font = value
            txtEnd.Font = value
            lblDash.Font = value
        End Set
    End Property

    Public WriteOnly Property TimesForeColor() As Color
        Set(ByVal value As Color)
            txtStart.ForeColor = value
            txtEnd.ForeColor = value
            lblDash.ForeColor = value
            txtPrevDay.ForeColor = value
            txtNextDay.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Read only in ReportStart, so changes made after the report starts have no effect.
    ''' </summary>
    Public WriteOnly Property LogoAlignRight() As Boolean
        Set(ByVal value As Boolean)
            blnLogoAlignRight = value
        End Set
    End Property

    Public WriteOnly Property DisplayLogo() As Boolean
        Set(ByVal value As Boolean)
            blnDisplayLogo = value
        End Set
    End Property

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            ' Both labels are shown if at least one row on this page displayed a day marker.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub rptRoomCardsLandscape_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Try
            txtStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong

             ' With the times hidden, the group column moves left into the marker slot and is
             ' widened by 1. The event name then starts 0.063 past the group's new right edge and
             ' is also widened by 1.
             If txtStart.Visible = False Then
                 txtGroupName.Left = txtPrevDay.Left
                 txtGroupName.Width += 1
                 txtEventName.Left = txtGroupName.Left + txtGroupName.Width + 0.063
                 txtEventName.Width += 1
             End If

             ' Runs after the time reflow, so it uses the group's possibly moved Left. For
             ' example, a group Left of 2.5 makes the event name 7.5 wide, ending at 10.
             If txtGroupName.Visible = False Then
                 txtEventName.Left = txtGroupName.Left
                 txtEventName.Width = 10 - txtEventName.Left

             End If

             ' Stretches the group column to the right edge at 10. If both the group and the event
             ' name are hidden, both blocks run, but neither column shows.
             If txtEventName.Visible = False Then
                 txtGroupName.Width = 10 - txtGroupName.Left

             End If

            ' The stored file bytes are decoded as an image. A Nothing or empty file leaves both
            ' picture boxes as designed.
            If blnDisplayLogo AndAlso DepartmentID<>0 Then
                Dim location As New Configuration.Department(TempConnection)
                If TempConnection Is Nothing Then
                    location.Load(DepartmentID)
                Else
                    location.Load(DepartmentID, TempConnection)
                End If

                If location.StoredFile IsNot Nothing AndAlso location.StoredFile.Length > 0 Then
                    If Not blnLogoAlignRight Then
                        picLogoLeft.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(location.StoredFile))
                        picLogoLeft.Visible = True
                    Else
                        picLogoRight.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(location.StoredFile))
                        picLogoRight.Visible = True
                    End If
                End If
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub DateHeading_Format(sender As Object, e As EventArgs) Handles DateHeading.Format
        Try
            ' Adds one bookmark per date heading, using the formatted long date as its label.
            DateHeading.AddBookmark(txtBookingDate.Text)
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            ' The dash appears only when the times are shown and both the start and end text are
            ' non-empty, so a single time never has a dangling dash.
            If txtStart.Visible = True Then
                If txtStart.Text = String.Empty OrElse txtEnd.Text = String.Empty Then
                    lblDash.Visible = False
                Else
                    lblDash.Visible = True
                End If
            Else
                lblDash.Visible = False
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub rptRoomCardsLandscape_FetchData(sender As Object, eArgs As ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        Try
            ' Runs for each record before the detail section formats. A non-null StartTimeDisplay
            ' or EndTimeDisplay shows the matching marker, which Detail_BeforePrint then reports
            ' to the footer.
            If txtStart.Visible = True Then

                If IsNull(Fields("StartTimeDisplay").Value) Then
                    txtPrevDay.Visible = False
                Else
                    txtPrevDay.Visible = True
                End If

                If IsNull(Fields("EndTimeDisplay").Value) Then
                    txtNextDay.Visible = False
                Else
                    txtNextDay.Visible = True
                End If
            Else
                txtPrevDay.Visible = False
                txtNextDay.Visible = False
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub
End Class
