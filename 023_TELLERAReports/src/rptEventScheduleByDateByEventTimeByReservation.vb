' Prints an event schedule grouped by booking date, with per-row styling and page-level footer
' notes. Before the report runs, the calling form supplies the comment, the holidays view and the
' style flag. ReportStart applies the user's time and date formats. Each date group header
' bookmarks its date and attaches a holiday subreport when the holidays view has rows for that
' date. For each record, FetchData shows or hides the previous-day and next-day markers,
' Detail_Format picks the row's font and colour, and Detail_BeforePrint raises intFooter so the
' page footer shows its explanatory labels for that page.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class rptEventScheduleByDateByEventTimeByReservation
    ''' <summary>
    ''' Nonzero once any row on the current page prints a day marker; PageFooter_Format reads it and
    ''' then sets it back to 0.
    ''' </summary>
    Private intFooter As Integer 'Used to determine whether to display the footer text for StartTimeDisplay or EndTimeDisplay
    Private strReportName As String = "Event Schedule"
    ''' <summary>
    ''' Stays Nothing if the caller never sets Holidays, and ghBookingDate_Format then collapses the
    ''' holiday subreport for every date.
    ''' </summary>
    Private dvwHolidays As DataView
    Private blnUseCalendarStyles As Boolean


#Region "Public Properties"
    'Used to print a comment that was selected on the filter form
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    'Used by the form that calls this report to set the holidays dataview
    'The filter is then set in the ghBookingDate.format event
    Public WriteOnly Property Holidays() As DataView
        Set(ByVal Value As DataView)
            dvwHolidays = Value
        End Set
    End Property

    Public WriteOnly Property UseCalendarStyles() As Boolean
        Set(ByVal Value As Boolean)
            blnUseCalendarStyles = Value
        End Set
    End Property
#End Region


#Region "Event Procedures"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            ' Both labels are shown when intFooter is above 0. Resetting it afterwards stops a
            ' marker on this page from turning on the labels of the next page.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0

            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number fields, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateByEventTimeByReservation_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct


            ' The format strings come from the current user's settings, so times and long dates
            ' follow that user's preferences.
            txtStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghBookingDate.Format
        Try
            ' Uses the formatted date text, so the viewer's bookmark list gets one entry per
            ' booking date group.
            Me.ghBookingDate.AddBookmark(txtBookingDate.Text)

            'Populate and filter dataview if using holiday
            If Not dvwHolidays Is Nothing Then
                ' Compares the Date column with the group's BookingDate as a quoted string and
                ' keeps only rows whose BuildingID is -1. The filter is reset for each date group.
                dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND BuildingID = -1"

                If dvwHolidays.Count <> 0 Then
                    ' A new rptHolidays instance is created for each date with matches. Its style
                    ' flag is set before it is bound to the filtered view.
                    subHolidays.Report = New rptHolidays
                    CType(subHolidays.Report, rptHolidays).UseCalendarStyle = blnUseCalendarStyles
                    subHolidays.Report.DataSource = dvwHolidays
                Else
                    ' Height 0 keeps an empty subreport from leaving a gap under the date header.
                    subHolidays.Report = Nothing
                    subHolidays.Height = 0
                End If

            Else
                subHolidays.Report = Nothing
                subHolidays.Height = 0
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            Dim newFont As Font
            Dim newForecolor As Color

            ' With calendar styles, the font and colour come from the row's FontName, FontSize,
            ' style flags and ForeColor fields. Without them, every row uses Arial 10 in the
            ' system text colour. In both modes, cancelled rows are forced to Arial 10 strikeout
            ' in the system text colour.
            If blnUseCalendarStyles Then
                If Me.Fields("StatusTypeID").Value = StatusType.Cancelled Then
                    newFont = New Font("Arial", 10, FontStyle.Strikeout)
                    newForecolor = SystemColors.ControlText
                Else
                    newFont = New Font(Me.Fields("FontName").Value.ToString, CSng(Me.Fields("FontSize").Value), Functions.GetFontStyle(Me.Fields("Bold").Value, Me.Fields("Italic").Value, Me.Fields("Underline").Value, Me.Fields("Strikeout").Value))
                    ' Color.FromName takes the colour's name as stored in the row, such as "Red".
                    newForecolor = Color.FromName(CStr(Me.Fields("ForeColor").Value))
                End If
            Else
                If Me.Fields("StatusTypeID").Value = StatusType.Cancelled Then
                    newFont = New Font("Arial", 10, FontStyle.Strikeout)
                Else
                    newFont = New Font("Arial", 10, FontStyle.Regular)
                End If

                newForecolor = SystemColors.ControlText

            End If

            ' The day markers get only the colour; their font is left unchanged.
            txtPrevDay.ForeColor = newForecolor

            txtStart.Font = newFont
            txtStart.ForeColor = newForecolor

            txtEnd.Font = newFont
            txtEnd.ForeColor = newForecolor

            txtNextDay.ForeColor = newForecolor

            txtGroupName.Font = newFont
            txtGroupName.ForeColor = newForecolor

            txtEventName.Font = newFont
            txtEventName.ForeColor = newForecolor

            txtLocation.Font = newFont
            txtLocation.ForeColor = newForecolor

            newFont.Dispose()
            newFont = Nothing
            newForecolor = Nothing
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateByEventTimeByReservation_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try

            ' These visibility flags are set per record before Detail_Format and
            ' Detail_BeforePrint run. A null StartTimeDisplay hides the previous-day marker, and
            ' any value shows it.
            If Functions.IsNull(Me.Fields("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If

            ' Works the same way for the end side: any EndTimeDisplay value shows the next-day
            ' marker.
            If Functions.IsNull(Me.Fields("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try


    End Sub
#End Region


End Class
