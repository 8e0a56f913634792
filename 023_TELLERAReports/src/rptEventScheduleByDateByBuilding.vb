''' <summary>
''' A report listing bookings grouped by building and then by booking date, adding a bookmark for
''' each building and a nested bookmark for each date within it. Callers pass a holidays view and a
''' calendar-style flag through write-only properties before the report runs. Each date header
''' filters that view to attach a holiday subreport or collapse it. Detail rows take either per-row
''' style fields or a fixed Arial 10 font, with strikeout for conflicts. FetchData,
''' Detail_BeforePrint and PageFooter_Format share intFooter, so the footer labels appear only on
''' pages that print a previous-day or next-day marker.
''' </summary>
Public Class rptEventScheduleByDateByBuilding
    ''' <summary>
    ''' Shared flag: Detail_BeforePrint sets it to 1, and PageFooter_Format reads it and then resets
    ''' it to 0.
    ''' </summary>
    Private intFooter As Integer
    Private strReportName As String = "Event Schedule"
    ''' <summary>
    ''' Its RowFilter is overwritten for every date group; if it is Nothing, no date group gets a
    ''' holiday subreport.
    ''' </summary>
    Private dvwHolidays As DataView
    Private blnUseCalendarStyles As Boolean

#Region "Properties."
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' Written straight into the report's text box, so it must be set before the report
            ' runs.
            txtReportComment.Value = Value
        End Set
    End Property
    Public WriteOnly Property Holidays() As DataView
        Set(ByVal Value As DataView)
            dvwHolidays = Value
        End Set
    End Property

    Public WriteOnly Property UseCalendarStyles() As Boolean
        Set(ByVal value As Boolean)
            blnUseCalendarStyles = value
        End Set
    End Property
#End Region

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            ' Any value above zero shows both labels; zero means no marker row printed since the
            ' last footer.
            Me.lblFooterLabel1.Visible = (intFooter > 0)
            Me.lblFooterLabel2.Visible = (intFooter > 0)
            ' Reset here so the next page starts without a marker.
            intFooter = 0
            Me.lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number boxes into text such as "Page 3 of 7".
            Me.lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateByBuilding_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            'Format the start and end times and the booking date according to the user's locale.
            Me.txtStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghBookingDate.Format
        Try
            ' The backslash nests this date bookmark under the building bookmark that
            ' ghBuilding_Format adds.
            Me.ghBookingDate.AddBookmark(Me.txtBuildingDescription.Text & "\" & Me.txtBookingDate.Text)
            ' Runs only when "%Open%" is present, and "%Close%" is replaced in the same chain, so
            ' text holding only "%Close%" stays unchanged. With format "h:mm tt", "Open %Open% to
            ' %Close%" with times 08:00 and 17:00 becomes "Open 8:00 AM to 5:00 PM".
            If Me.txtBuildingHours.Text <> "" AndAlso Me.txtBuildingHours.Text.IndexOf("%Open%") <> -1 Then
                Me.txtBuildingHours.Text = Me.txtBuildingHours.Text.Replace("%Open%", Format(Me.Fields("OpenTime").Value, Common.Globals.Variables.TELLERAUser.FormatTime)).Replace("%Close%", Format(Me.Fields("CloseTime").Value, Common.Globals.Variables.TELLERAUser.FormatTime))
            End If
            'Set Holiday values
            If Not dvwHolidays Is Nothing Then
                ' Keeps holidays on this group's booking date that belong to this building or have
                ' BuildingID -1. For BuildingID 4, the clause is "(BuildingID = 4 OR BuildingID =
                ' -1)".
                dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND (BuildingID = " & Me.Fields("BuildingID").Value & " OR BuildingID = -1)"
                If dvwHolidays.Count <> 0 Then
                    ' Each matching group gets a fresh rptHolidays, and the style flag is passed
                    ' to it before the filtered view becomes its data source.
                    subHolidays.Report = New rptHolidays
                    DirectCast(subHolidays.Report, rptHolidays).UseCalendarStyle = blnUseCalendarStyles
                    subHolidays.Report.DataSource = dvwHolidays
                Else
                    ' With no matching rows, the subreport is cleared and its height is set to
                    ' zero so it leaves no blank gap.
                    subHolidays.Report = Nothing
                    subHolidays.Height = 0F
                End If
            Else
                subHolidays.Report = Nothing
                subHolidays.Height = 0F
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBuilding_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghBuilding.Format
        Try
            Me.ghBuilding.AddBookmark(Me.txtBuildingDescription.Text)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Relies on FetchData having already set the marker visibility for the current row.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If Me.txtPrevDay.Visible OrElse Me.txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            Dim objFont As Font
            Dim objForeColor As Color
            ' Conflict status takes priority in both branches; calendar styles only change what
            ' non-conflict rows look like.
            If blnUseCalendarStyles Then
                If Me.Fields("StatusTypeID").Value = Common.Constants.StatusType.Conflict Then
                    'If the booking is a conflict then override the calendar style with a strikeout font.
                    objFont = New Font("Arial", 10, FontStyle.Strikeout)
                    objForeColor = System.Drawing.SystemColors.ControlText
                Else
                    ' Font name, size and the four style flags come from the row; GetFontStyle
                    ' combines the flags, and the colour name, such as "Red", is resolved with
                    ' Color.FromName.
                    objFont = New Font(Me.Fields("FontName").Value.ToString(), CType(Me.Fields("FontSize").Value, Single), Common.Globals.Functions.GetFontStyle(CType(Me.Fields("Bold").Value, Boolean), CType(Me.Fields("Italic").Value, Boolean), CType(Me.Fields("Underline").Value, Boolean), CType(Me.Fields("Strikeout").Value, Boolean)))
                    objForeColor = Color.FromName(CType(Me.Fields("ForeColor").Value, String))
                End If
            Else
                ' Without calendar styles, every row uses ControlText, and only the strikeout
                ' separates conflicts from other rows.
                If Me.Fields("StatusTypeID").Value = Common.Constants.StatusType.Conflict Then
                    objFont = New Font("Arial", 10, FontStyle.Strikeout)
                Else
                    objFont = New Font("Arial", 10, FontStyle.Regular)
                End If
                objForeColor = System.Drawing.SystemColors.ControlText
            End If
            ' The previous-day and next-day markers take only the colour and keep their own font.
            Me.txtPrevDay.ForeColor = objForeColor
            Me.txtStart.Font = objFont
            Me.txtStart.ForeColor = objForeColor
            Me.txtEnd.Font = objFont
            Me.txtEnd.ForeColor = objForeColor
            Me.txtNextDay.ForeColor = objForeColor
            Me.txtGroupName.Font = objFont
            Me.txtGroupName.ForeColor = objForeColor
            Me.txtEventName.Font = objFont
            Me.txtEventName.ForeColor = objForeColor
            Me.txtLocation.Font = objFont
            Me.txtLocation.ForeColor = objForeColor

            objFont.Dispose()
            objFont = Nothing
            objForeColor = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventScheduleByDateByBuilding_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' Each marker is shown only when its display field holds a value, which is what
            ' Detail_BeforePrint later checks.
            If Common.Globals.Functions.IsNull(Me.Fields("StartTimeDisplay").Value) Then
                Me.txtPrevDay.Visible = False
            Else
                Me.txtPrevDay.Visible = True
            End If
            If Common.Globals.Functions.IsNull(Me.Fields("EndTimeDisplay").Value) Then
                Me.txtNextDay.Visible = False
            Else
                Me.txtNextDay.Visible = True
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
