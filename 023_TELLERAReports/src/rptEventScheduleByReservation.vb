' Builds an event schedule report that groups reservations by booking date and styles each
' reservation row. Callers pass a holidays DataView and a calendar-style flag through write-only
' properties before the run, and report start sets the time and date formats. For each record, the
' fetch handler toggles the previous-day and next-day markers and the detail format handler picks
' font and color. Detail before-print then raises a page flag that the page footer reads and
' clears. Each date group header adds a bookmark for its date and attaches a holiday subreport
' when that date has holidays.
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class rptEventScheduleByReservation
    ''' <summary>
    ''' Page-level flag: a detail row with a visible day marker sets it to 1, and the page footer
    ''' reads it and resets it to 0.
    ''' </summary>
    Private intFooter As Integer
    Private strReportName As String = "Event Schedule"
    Private dvwHolidays As DataView
    Private blnUseCalendarStyles As Boolean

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

    ''' <summary>
    ''' Read in every date group header, so it must be set before the report runs.
    ''' </summary>
    Public WriteOnly Property Holidays As DataView
        Set(value As DataView)
            dvwHolidays = value
        End Set
    End Property

    Public WriteOnly Property UseCalendarStyles As Boolean
        Set(value As Boolean)
            blnUseCalendarStyles = value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblGroup.Text = TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Both labels show only if a detail row on this page had a day marker; clearing the
            ' flag afterwards stops it carrying onto the next page.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The page-number and total-page boxes are read here at print time, giving for example
            ' "Page 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByReservation_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            ' These formats come from the current user's settings and apply to every row and group
            ' header.
            txtStart.OutputFormat = TELLERAUser.FormatTime
            txtEnd.OutputFormat = TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(sender As Object, e As EventArgs) Handles ghBookingDate.Format
        Try
            'Add a bookmark for the 'Tree view' of the report.
            ghBookingDate.AddBookmark(txtBookingDate.Text)

            ' The caller's view is narrowed to holiday rows for this group's BookingDate, quoted
            ' as a string, and BuildingID -1; the last filter stays on the view after the run.
            If Not dvwHolidays Is Nothing Then
                'Filter the holidays dataview.
                dvwHolidays.RowFilter = "Date = '" & Fields.Item("BookingDate").Value & "' AND BuildingID = -1"

                ' With no matching holidays the subreport is detached and shrunk to zero height,
                ' so the header takes no extra space.
                If dvwHolidays.Count <> 0 Then
                    subHolidays.Report = New rptHolidays
                    ' The holiday subreport follows the same calendar-style flag as the
                    ' reservation rows.
                    CType(subHolidays.Report, rptHolidays).UseCalendarStyle = blnUseCalendarStyles
                    subHolidays.Report.DataSource = dvwHolidays
                Else
                    subHolidays.Report = Nothing
                    subHolidays.Height = 0
                End If
            Else
                subHolidays.Report = Nothing
                subHolidays.Height = 0
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try

            Dim fntFont As System.Drawing.Font
            Dim clrColor As System.Drawing.Color

            If blnUseCalendarStyles Then
                ' A tentative row always gets Arial 10 strikeout in the control-text color, so
                ' tentative status overrides the row's own style columns.
                If Fields.Item("StatusTypeID").Value = TELLERA.Common.Constants.StatusType.Tentative Then
                    fntFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Strikeout)
                    clrColor = System.Drawing.SystemColors.ControlText
                Else
                    ' The font is built from the row's FontName and FontSize and four style flags
                    ' combined by GetFontStyle; ForeColor is a color name resolved by
                    ' Color.FromName.
                    fntFont = New System.Drawing.Font(Fields.Item("FontName").Value.ToString, CType(Fields.Item("FontSize").Value, Single), GetFontStyle(CType(Fields.Item("Bold").Value, Boolean), CType(Fields.Item("Italic").Value, Boolean), CType(Fields.Item("Underline").Value, Boolean), CType(Fields.Item("Strikeout").Value, Boolean)))
                    clrColor = System.Drawing.Color.FromName(CType(Fields.Item("ForeColor").Value, String))
                End If
            Else
                If Fields.Item("StatusTypeID").Value = TELLERA.Common.Constants.StatusType.Tentative Then
                    fntFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Strikeout)
                Else
                    fntFont = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
                End If

                clrColor = System.Drawing.SystemColors.ControlText
            End If

            txtGroupName.Font = fntFont
            txtGroupName.ForeColor = clrColor

            ' The previous-day marker takes the color but keeps its own font, and the next-day
            ' marker gets neither.
            txtPrevDay.ForeColor = clrColor

            txtStart.Font = fntFont
            txtStart.ForeColor = clrColor

            txtEnd.Font = fntFont
            txtEnd.ForeColor = clrColor

            txtEventName.Font = fntFont
            txtEventName.ForeColor = clrColor

            txtLocation.Font = fntFont
            txtLocation.ForeColor = clrColor

            fntFont.Dispose()
            fntFont = Nothing

            clrColor = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByReservation_FetchData(sender As Object, eArgs As FetchEventArgs) Handles MyBase.FetchData
        Try
            ' A non-null display value shows the matching marker, and a null one hides it; the
            ' visibility is reset for each fetched record.
            If IsNull(Fields.Item("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If

            If IsNull(Fields.Item("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
