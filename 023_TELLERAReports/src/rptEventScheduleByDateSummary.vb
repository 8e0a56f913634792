''' <summary>
''' Lays out an event schedule grouped by booking date and start time, with the printed date
''' bookmarked per date group and a holiday subreport attached when the holiday view has matching
''' rows. Callers set Holidays, UseCalendarStyles and ReportComment before the run. FetchData shows
''' or hides the previous-day marker for each record, the time-group header raises intFooter when
''' that marker is visible, and the page footer reads intFooter to decide whether its two footer
''' labels appear, then resets it. Detail text takes either per-record calendar styling or a fixed
''' Arial 10 look, with cancelled events struck out.
''' </summary>
Public Class rptEventScheduleByDateSummary
    ''' <summary>
    ''' Set to 1 by the time-group header and cleared by each page footer, so it tells the footer
    ''' whether any marked header printed on that page.
    ''' </summary>
    Private intFooter As Integer
    Private strReportName As String = "Event Schedule"
    ''' <summary>
    ''' Shared across date groups: its RowFilter is rewritten for every date, so it holds only the
    ''' current date's rows when the subreport binds to it.
    ''' </summary>
    Dim dvwHolidays As DataView
    Dim blnUseCalendarStyles As Boolean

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

    Public WriteOnly Property Holidays() As DataView
        Set(ByVal value As DataView)
            dvwHolidays = value
        End Set
    End Property

    Public WriteOnly Property UseCalendarStyles() As Boolean
        Set(ByVal value As Boolean)
            blnUseCalendarStyles = value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            'single group title
            lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            'show footer?
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            ' Reset here so the next page starts with no marker counted.
            intFooter = 0

            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            'page numbers
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            'set the product name for the footer
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' Set before any section formats, so the start time and the bookmarked group date
            ' appear in the user's own formats.
            txtStart.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        Try
            'book mark the date
            ghBookingDate.AddBookmark(txtBookingDate.Text)
            'holidays subreport
            If Not dvwHolidays Is Nothing Then

                'filter dvwHolidays
                dvwHolidays.RowFilter = "Date = '" & Fields("BookingDate").Value & "' AND BuildingID = -1"

                ' With no matching rows the subreport is removed and its height set to 0.
                If dvwHolidays.Count = 0 Then
                    'no holidays for this date
                    subHolidays.Report = Nothing
                    subHolidays.Height = 0
                Else
                    ' A new rptHolidays is made for each date that has holidays and bound to the
                    ' filtered view.
                    subHolidays.Report = New rptHolidays
                    CType(subHolidays.Report, rptHolidays).UseCalendarStyle = blnUseCalendarStyles
                    subHolidays.Report.DataSource = dvwHolidays
                End If
            Else
                ' With no holiday view set, every date group gets an empty, zero-height subreport.
                subHolidays.Report = Nothing
                subHolidays.Height = 0
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghTimeEventStart_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghTimeEventStart.BeforePrint
        ' A marker counts for the page its header prints on; each page footer clears the count.
        If txtPrevDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim objFont As System.Drawing.Font
            Dim objForeColor As System.Drawing.Color
            'formatting of text is based on setting in View, Calendar Options
            If blnUseCalendarStyles Then
                ' A cancelled status takes precedence over calendar styles: Arial 10 struck out in
                ' the system text colour.
                If Fields("StatusTypeID").Value = Common.Constants.StatusType.Cancelled Then
                    objFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Strikeout)
                    objForeColor = System.Drawing.SystemColors.ControlText
                Else
                    ' Font name, size, style flags and colour name all come from the current
                    ' record's fields.
                    objFont = New System.Drawing.Font(Fields("FontName").Value.ToString, CSng(Fields("FontSize").Value), Common.Globals.Functions.GetFontStyle(CBool(Fields("Bold").Value), CBool(Fields("Italic").Value), CBool(Fields("Underline").Value), CBool(Fields("Strikeout").Value)))
                    objForeColor = System.Drawing.Color.FromName(CStr(Fields("ForeColor").Value))
                End If
            Else
                If Fields("StatusTypeID").Value = Common.Constants.StatusType.Cancelled Then
                    objFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Strikeout)
                Else
                    objFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
                End If
                objForeColor = System.Drawing.SystemColors.ControlText
            End If

            txtGroupName.Font = objFont
            txtGroupName.ForeColor = objForeColor

            txtEventName.Font = objFont
            txtEventName.ForeColor = objForeColor

            txtLocation.Font = objFont
            txtLocation.ForeColor = objForeColor

            objFont.Dispose()
            objFont = Nothing
            objForeColor = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateSummary_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' The marker appears only for records whose StartTimeDisplay is non-null, and this
            ' visibility is what the time-group header checks to set intFooter.
            If Common.Globals.Functions.IsNull(Fields("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
