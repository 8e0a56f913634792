' Renders a booking schedule grouped by booking date, with a holiday subreport under each date and
' per-row fonts and colours. The host sets Holidays and UseCalendarStyles before the report runs,
' and ReportStart applies the user's time and date formats. For each record, FetchData shows or
' hides the previous-day and next-day markers, Detail_Format styles the row, and
' Detail_BeforePrint raises a page flag when a marker prints. PageFooter_Format reads that flag,
' then clears it. Every handler except Detail_BeforePrint passes exceptions to the shared
' ErrorHandler instead of stopping the report.
Imports TELLERA.Common

Public Class rptEventScheduleByDateInternal

#Region " Variable Declarations "

    ''' <summary>
    ''' Acts as a per-page flag: Detail_BeforePrint sets it to 1 when a row with a visible day
    ''' marker prints, and PageFooter_Format reads it and resets it to 0.
    ''' </summary>
    Private intFooter As Integer
    Private strReportName As String = "Event Schedule (Internal)"
    ''' <summary>
    ''' Supplied by the host and shared with each holiday subreport as its data source; its
    ''' RowFilter is overwritten for every date group. When it is Nothing, no holiday subreport is
    ''' shown.
    ''' </summary>
    Private dvwHolidays As DataView
    ''' <summary>
    ''' Chooses between the font and colour stored on each row and a fixed Arial 8 in ControlText.
    ''' It is also passed on to every rptHolidays subreport.
    ''' </summary>
    Private blnUseCalendarStyles As Boolean

#End Region

#Region " Properties "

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

#Region " Page Header Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Page Footer Events "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The labels show only if at least one row on this page had a marker. The flag is
            ' reset only after it is read, so the next page starts clear.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page counter boxes into one caption; for example, values 2 and 5 give
            ' "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Report Events "

    Private Sub rptEventScheduleByDateInternal_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            ' The formats come from the current user's settings, so start and end times and the
            ' group date follow that user's preferences.
            txtStart.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtEnd.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateLong
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        Try
            ' Adds one bookmark for each date group, labelled with the formatted date text.
            Me.ghBookingDate.AddBookmark(Me.txtBookingDate.Text)
            If Not (dvwHolidays Is Nothing) Then
                ' Narrows the shared view to holidays on this group's BookingDate with BuildingID
                ' -1. The date is put into the filter as text inside quotes, so its string form
                ' must be one the DataView filter can parse.
                dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND BuildingID = -1"
                ' A new rptHolidays is created for each date that has matches. Otherwise the
                ' subreport is cleared and its height set to 0, so the date leaves no empty gap.
                If dvwHolidays.Count <> 0 Then
                    Me.subHolidays.Report = New rptHolidays
                    DirectCast(Me.subHolidays.Report, rptHolidays).UseCalendarStyle = blnUseCalendarStyles
                    Me.subHolidays.Report.DataSource = dvwHolidays
                Else
                    Me.subHolidays.Report = Nothing
                    Me.subHolidays.Height = 0
                End If
            Else
                Me.subHolidays.Report = Nothing
                Me.subHolidays.Height = 0
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If Me.txtPrevDay.Visible OrElse Me.txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim fntMain As Drawing.Font
            Dim clr As Drawing.Color

            ' Cancelled bookings get struck-out Arial 8 in either mode. In calendar mode, other
            ' rows take FontName, FontSize, the four style flags and a ForeColor colour name from
            ' their own record.
            If blnUseCalendarStyles Then
                If Me.Fields("StatusTypeID").Value = Constants.StatusType.Cancelled Then
                    fntMain = New Drawing.Font("Arial", 8, Drawing.FontStyle.Strikeout)
                    clr = Drawing.SystemColors.ControlText
                Else
                    fntMain = New Drawing.Font(Me.Fields("FontName").Value.ToString(), CType(Me.Fields("FontSize").Value, Single), TELLERA.Common.Globals.Functions.GetFontStyle(CType(Me.Fields("Bold").Value, Boolean), CType(Me.Fields("Italic").Value, Boolean), CType(Me.Fields("Underline").Value, Boolean), CType(Me.Fields("Strikeout").Value, Boolean)))
                    clr = Drawing.Color.FromName(Me.Fields("ForeColor").Value)
                End If
            Else
                If Me.Fields("StatusTypeID").Value = Constants.StatusType.Cancelled Then
                    fntMain = New Drawing.Font("Arial", 8, Drawing.FontStyle.Strikeout)
                Else
                    fntMain = New Drawing.Font("Arial", 8, Drawing.FontStyle.Regular)
                End If
                clr = Drawing.SystemColors.ControlText
            End If

            ' The day markers get the row colour but keep the font they were designed with.
            txtPrevDay.ForeColor = clr

            txtStart.Font = fntMain
            txtStart.ForeColor = clr
            txtEnd.Font = fntMain
            txtEnd.ForeColor = clr

            txtNextDay.ForeColor = clr

            txtGroupName.Font = fntMain
            txtGroupName.ForeColor = clr
            txtContact.Font = fntMain
            txtContact.ForeColor = clr
            txtAltContact.Font = fntMain
            txtAltContact.ForeColor = clr
            txtGroupType.Font = fntMain
            txtGroupType.ForeColor = clr

            txtEventName.Font = fntMain
            txtEventName.ForeColor = clr
            txtEventTypeDescription.Font = fntMain
            txtEventTypeDescription.ForeColor = clr
            txtLocation.Font = fntMain
            txtLocation.ForeColor = clr
            txtSetupType.Font = fntMain
            txtSetupType.ForeColor = clr
            txtSetupCount.Font = fntMain
            txtSetupCount.ForeColor = clr

            txtEventCoordinator.Font = fntMain
            txtEventCoordinator.ForeColor = clr
            txtVIP.Font = fntMain
            txtVIP.ForeColor = clr
            txtBookingID.Font = fntMain
            txtBookingID.ForeColor = clr

            fntMain.Dispose()
            fntMain = Nothing
            clr = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateInternal_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' A marker is visible whenever its display field holds a value. Detail_BeforePrint
            ' later reads this visibility to flag the page footer.
            If TELLERA.Common.Globals.Functions.IsNull(Me.Fields("StartTimeDisplay").Value) Then
                Me.txtPrevDay.Visible = False
            Else
                Me.txtPrevDay.Visible = True
            End If

            If TELLERA.Common.Globals.Functions.IsNull(Me.Fields("EndTimeDisplay").Value) Then
                Me.txtNextDay.Visible = False
            Else
                Me.txtNextDay.Visible = True
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
