' Builds an ActiveReports event schedule grouped by booking date, with an optional holiday
' subreport under each date and per-row font and colour styling. The host sets Holidays and
' UseCalendarStyles before the report runs. For each record, FetchData sets the previous-day and
' next-day marker visibility first. Detail_Format then styles the row, and Detail_BeforePrint
' records any visible marker in intFooter. PageFooter_Format reads that flag to decide whether the
' footer labels appear.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptEventScheduleByReservationInternal
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Per-page flag. Detail_BeforePrint sets it to 1, and PageFooter_Format reads it and then
    ''' zeroes it.
    ''' </summary>
    Dim intFooter As Integer
    Dim strReportName As String = "Event Schedule (Internal)"
    ''' <summary>
    ''' One view is shared by every date group, and its RowFilter is overwritten in each group
    ''' header. Nothing means no holiday subreport is ever shown.
    ''' </summary>
    Dim dvwHolidays As DataView
    ''' <summary>
    ''' When False, rows use plain Arial 8 and the row's own style fields are ignored.
    ''' </summary>
    Dim blnUseCalendarStyles As Boolean

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property
    Public WriteOnly Property Holidays() As DataView
        Set(ByVal Value As DataView)
            Me.dvwHolidays = Value
        End Set
    End Property
    Public WriteOnly Property UseCalendarStyles() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnUseCalendarStyles = Value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Me.lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            ' Both labels depend on the same flag, so a page with no marker rows prints neither
            ' label.
            Me.lblFooterLabel1.Visible = (intFooter > 0)
            Me.lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0

            Me.lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The text is assembled from the page-number and page-count text boxes, so values 3
            ' and 7 give "Page 3 of 7".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByReservationInternal_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            ' Time and long-date formats come from the current user's settings, so output changes
            ' with the user running the report.
            Me.txtStart.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        Try
            ' The bookmark text is the group's date in the long-date format set in ReportStart,
            ' giving one bookmark per date group.
            Me.ghBookingDate.AddBookmark(Me.txtBookingDate.Text)

            If Not (Me.dvwHolidays Is Nothing) Then
                ' The row filter is built by joining the field value into the filter as text. A
                ' holiday matches only if the Date column compares equal to that string and its
                ' BuildingID is -1.
                Me.dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND BuildingID = -1"
                ' Count is tested as a Boolean, so any nonzero number of matching holidays
                ' attaches a subreport.
                If Me.dvwHolidays.Count Then
                    ' A new rptHolidays instance is created for each matching group, and it uses
                    ' the filter as it stands at this point.
                    Me.subHolidays.Report = New rptHolidays()
                    CType(Me.subHolidays.Report, rptHolidays).UseCalendarStyle = Me.blnUseCalendarStyles
                    Me.subHolidays.Report.DataSource = Me.dvwHolidays
                Else
                    ' The subreport is cleared and its height set to zero, so a date without
                    ' holidays leaves no empty gap under its header.
                    Me.subHolidays.Report = Nothing
                    Me.subHolidays.Height = 0.0F
                End If
            Else
                Me.subHolidays.Report = Nothing
                Me.subHolidays.Height = 0.0F
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If Me.txtPrevDay.Visible OrElse Me.txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim ffont As Font
            Dim clr As System.Drawing.Color

            If Me.blnUseCalendarStyles Then
                ' Hold rows are always drawn in struck-out Arial 8, even when calendar styles are
                ' on, so they stand out regardless of the row's own styling.
                If Me.Fields("StatusTypeID").Value = Constants.StatusType.Hold Then
                    ffont = New Font("Arial", 8, FontStyle.Strikeout)
                    clr = System.Drawing.SystemColors.ControlText
                Else
                    ' The font is built from the row's FontName, FontSize and four style flags,
                    ' which GetFontStyle combines. The colour is looked up by the name stored in
                    ' ForeColor.
                    ffont = New Font(Me.Fields("FontName").Value.ToString, CType(Me.Fields("FontSize").Value, Single), GetFontStyle(CType(Me.Fields("Bold").Value, Boolean), CType(Me.Fields("Italic").Value, Boolean), CType(Me.Fields("Underline").Value, Boolean), CType(Me.Fields("Strikeout").Value, Boolean)))
                    clr = Color.FromName(CStr(Me.Fields("ForeColor").Value()))
                End If
            Else
                If Me.Fields("StatusTypeID").Value = Constants.StatusType.Hold Then
                    ffont = New Font("Arial", 8, FontStyle.Strikeout)
                Else
                    ffont = New Font("Arial", 8, FontStyle.Regular)
                End If
                clr = System.Drawing.SystemColors.ControlText
            End If


            ' The two day markers get only the colour, not the font, so they keep their designed
            ' font.
            Me.txtPrevDay.ForeColor = clr
            Me.txtStart.Font = ffont
            Me.txtStart.ForeColor = clr
            Me.txtEnd.Font = ffont
            Me.txtEnd.ForeColor = clr
            Me.txtNextDay.ForeColor = clr

            Me.txtGroupName.Font = ffont
            Me.txtGroupName.ForeColor = clr
            Me.txtContact.Font = ffont
            Me.txtContact.ForeColor = clr
            Me.txtAltContact.Font = ffont
            Me.txtAltContact.ForeColor = clr
            Me.txtGroupType.Font = ffont
            Me.txtGroupType.ForeColor = clr

            Me.txtEventName.Font = ffont
            Me.txtEventName.ForeColor = clr
            Me.txtEventTypeDescription.Font = ffont
            Me.txtEventTypeDescription.ForeColor = clr
            Me.txtLocation.Font = ffont
            Me.txtLocation.ForeColor = clr
            Me.txtSetupType.Font = ffont
            Me.txtSetupType.ForeColor = clr
            Me.txtSetupCount.Font = ffont
            Me.txtSetupCount.ForeColor = clr
            Me.txtEventCoordinator.Font = ffont
            Me.txtEventCoordinator.ForeColor = clr
            Me.txtVIP.Font = ffont
            Me.txtVIP.ForeColor = clr
            Me.txtBookingID.Font = ffont
            Me.txtBookingID.ForeColor = clr

            ffont.Dispose()
            ffont = Nothing
            clr = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByReservationInternal_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' The previous-day marker appears only when StartTimeDisplay holds a value.
            ' Detail_BeforePrint later reads this visibility, so it must be set here before the
            ' row prints.
            If Functions.IsNull(Me.Fields("StartTimeDisplay").Value) Then
                Me.txtPrevDay.Visible = False
            Else
                Me.txtPrevDay.Visible = True
            End If

            If Functions.IsNull(Me.Fields("EndTimeDisplay").Value) Then
                Me.txtNextDay.Visible = False
            Else
                Me.txtNextDay.Visible = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
