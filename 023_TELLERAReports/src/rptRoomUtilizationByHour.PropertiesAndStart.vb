' Sets up an ActiveReports report that shows figures hour by hour across fifteen columns. Callers
' pass options through the write-only properties: the chart and summary flags, the selected hour
' range, the first hour of the timeframe, and the comment and location text. These setters only
' store values or set controls. The ReportStart handler reads those fields later, so they have to
' be set before the report runs. ReportStart formats the figure boxes, labels and shades the hour
' columns, reads the counts from the first data row and hides parts of the report according to the
' flags, while the page header and footer handlers fill in the company name, date and page
' numbering on every page.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Writes straight into the comment text box. ReportStart later appends the day count to
    ''' whatever value is there, so set this before the report runs.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Only stored here. When False, ReportStart hides every chart shape, bar, label, scale label
    ''' and tick.
    ''' </summary>
    Public WriteOnly Property Chart() As Boolean
        Set(ByVal Value As Boolean)
            blnChart = Value
        End Set
    End Property

    ''' <summary>
    ''' When True, ReportStart hides the building group footer and the report footer.
    ''' </summary>
    Public WriteOnly Property Summary() As Boolean
        Set(ByVal Value As Boolean)
            blnSummary = Value
        End Set
    End Property

    ''' <summary>
    ''' First hour (0-23) of the selected range. ReportStart leaves the column for this hour, and
    ''' the columns after it, unshaded.
    ''' </summary>
    Public WriteOnly Property StartHour() As Integer
        Set(ByVal Value As Integer)
            intStartHour = Value
        End Set
    End Property

    ''' <summary>
    ''' Last hour of the selected range. Shading resumes at the column for EndHour + 1, so an
    ''' EndHour of 23 gives 24, which no hour value matches, and no trailing columns are shaded.
    ''' </summary>
    Public WriteOnly Property EndHour() As Integer
        Set(ByVal Value As Integer)
            intEndHour = Value
        End Set
    End Property

    ''' <summary>
    ''' Hour of the first of the fifteen columns. Later columns follow one hour apart and wrap past
    ''' midnight.
    ''' </summary>
    Public WriteOnly Property TimeframeStartHour() As Integer
        Set(ByVal Value As Integer)
            intTimeframeStartHour = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored name, which ReportStart also writes into the title and chart heading
    ''' labels.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property Location() As String
        Set(ByVal Value As String)
            lblLocation.Text = Value
        End Set
    End Property


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try

            ' The company name is read from the shared settings each time the header is formatted.
            lblCompanyName.Text = TELLERASettings.CompanyName

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try

            ' Built from the two page text boxes, for example "Page 2 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ReportStart fires once before any section prints, so every property setter must already have
    ''' been called.
    ''' </summary>
    Private Sub rptRoomUtilizationByHour_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try
            Dim i As Integer

            lblReportTitle.Text = strReportName
            lblHourlyRoomUtilization.Text = strReportName


            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            ' "f1" is the .NET fixed-point format with one decimal, so 12.345 shows as 12.3. The
            ' same format is applied to each hour column, row total, report total and building
            ' total box.
            txtColumn0.OutputFormat = "f1"
            txtColumn1.OutputFormat = "f1"
            txtColumn2.OutputFormat = "f1"
            txtColumn3.OutputFormat = "f1"
            txtColumn4.OutputFormat = "f1"
            txtColumn5.OutputFormat = "f1"
            txtColumn6.OutputFormat = "f1"
            txtColumn7.OutputFormat = "f1"
            txtColumn8.OutputFormat = "f1"
            txtColumn9.OutputFormat = "f1"
            txtColumn10.OutputFormat = "f1"
            txtColumn11.OutputFormat = "f1"
            txtColumn12.OutputFormat = "f1"
            txtColumn13.OutputFormat = "f1"
            txtColumn14.OutputFormat = "f1"

            ' Summary mode drops the per-building footer and the report footer.
            If blnSummary = True Then
                gfBuilding.Visible = False
                ReportFooter.Visible = False
            End If

            txtTotal.OutputFormat = "f1"
            txtTotalColumn0.OutputFormat = "f1"
            txtTotalColumn1.OutputFormat = "f1"
            txtTotalColumn2.OutputFormat = "f1"
            txtTotalColumn3.OutputFormat = "f1"
            txtTotalColumn4.OutputFormat = "f1"
            txtTotalColumn5.OutputFormat = "f1"
            txtTotalColumn6.OutputFormat = "f1"
            txtTotalColumn7.OutputFormat = "f1"
            txtTotalColumn8.OutputFormat = "f1"
            txtTotalColumn9.OutputFormat = "f1"
            txtTotalColumn10.OutputFormat = "f1"
            txtTotalColumn11.OutputFormat = "f1"
            txtTotalColumn12.OutputFormat = "f1"
            txtTotalColumn13.OutputFormat = "f1"
            txtTotalColumn14.OutputFormat = "f1"
            txtReportTotal.OutputFormat = "f1"

            txtBuildingTotalColumn0.OutputFormat = "f1"
            txtBuildingTotalColumn1.OutputFormat = "f1"
            txtBuildingTotalColumn2.OutputFormat = "f1"
            txtBuildingTotalColumn3.OutputFormat = "f1"
            txtBuildingTotalColumn4.OutputFormat = "f1"
            txtBuildingTotalColumn5.OutputFormat = "f1"
            txtBuildingTotalColumn6.OutputFormat = "f1"
            txtBuildingTotalColumn7.OutputFormat = "f1"
            txtBuildingTotalColumn8.OutputFormat = "f1"
            txtBuildingTotalColumn9.OutputFormat = "f1"
            txtBuildingTotalColumn10.OutputFormat = "f1"
            txtBuildingTotalColumn11.OutputFormat = "f1"
            txtBuildingTotalColumn12.OutputFormat = "f1"
            txtBuildingTotalColumn13.OutputFormat = "f1"
            txtBuildingTotalColumn14.OutputFormat = "f1"
            txtBuildingTotal.OutputFormat = "f1"

            ' Only the hour part of this date is used. The 1900 base date lets AddHours roll past
            ' midnight, so a start of 20 gives 8p through 11p, then 12a up to 10a.
            Dim dtmCurrentHour As DateTime = #1/1/1900#.AddHours(intTimeframeStartHour)
            Dim txtHourLabel As DataDynamics.ActiveReports.Label = Nothing
            ' The markers only act as flags. They hold the first column where the range starts and
            ' the first column after it ends.
            Dim txtHourStartMarker As DataDynamics.ActiveReports.TextBox = Nothing
            Dim txtHourEndMarker As DataDynamics.ActiveReports.TextBox = Nothing
            Dim txtHourTextBox As DataDynamics.ActiveReports.TextBox = Nothing

            ' Runs fifteen times, for the start hour plus 14 more, with i going from its default
            ' of 0 up to 14. The case block binds the i-th header label and column box.
            Do While dtmCurrentHour <= #1/1/1900#.AddHours(intTimeframeStartHour).AddHours(14)
                Select Case i
                    Case 0
                        txtHourLabel = lblHour0
                        txtHourTextBox = txtColumn0
                    Case 1
                        txtHourLabel = lblHour1
                        txtHourTextBox = txtColumn1
                    Case 2
                        txtHourLabel = lblHour2
                        txtHourTextBox = txtColumn2
                    Case 3
                        txtHourLabel = lblHour3
                        txtHourTextBox = txtColumn3
                    Case 4
                        txtHourLabel = lblHour4
                        txtHourTextBox = txtColumn4
                    Case 5
                        txtHourLabel = lblHour5
                        txtHourTextBox = txtColumn5
                    Case 6
                        txtHourLabel = lblHour6
                        txtHourTextBox = txtColumn6
                    Case 7
                        txtHourLabel = lblHour7
                        txtHourTextBox = txtColumn7
                    Case 8
                        txtHourLabel = lblHour8
                        txtHourTextBox = txtColumn8
                    Case 9
                        txtHourLabel = lblHour9
                        txtHourTextBox = txtColumn9
                    Case 10
                        txtHourLabel = lblHour10
                        txtHourTextBox = txtColumn10
                    Case 11
                        txtHourLabel = lblHour11
                        txtHourTextBox = txtColumn11
                    Case 12
                        txtHourLabel = lblHour12
                        txtHourTextBox = txtColumn12
                    Case 13
                        txtHourLabel = lblhour13
                        txtHourTextBox = txtColumn13
                    Case 14
                        txtHourLabel = lblHour14
                        txtHourTextBox = txtColumn14
                End Select

                ' Converts the 24-hour value to a short 12-hour label: 0 gives 12a, 9 gives 9a, 12
                ' gives 12p and 15 gives 3p.
                If dtmCurrentHour.Hour < 12 Then
                    If dtmCurrentHour.Hour = 0 Then
                        txtHourLabel.Text = "12a"
                    Else
                        txtHourLabel.Text = dtmCurrentHour.Hour & "a"
                    End If
                ElseIf dtmCurrentHour.Hour > 12 Then
                    txtHourLabel.Text = dtmCurrentHour.Hour - 12 & "p"
                Else
                    txtHourLabel.Text = dtmCurrentHour.Hour & "p"
                End If

                ' Set only once, at the first column whose hour equals StartHour. If no column
                ' matches, every column stays shaded.
                If txtHourStartMarker Is Nothing Then
                    If dtmCurrentHour.Hour = intStartHour Then
                        txtHourStartMarker = txtHourTextBox
                    End If
                End If

                ' The end marker is the first column past the range. Because the shading test
                ' below runs in the same pass, that column is itself shaded.
                If txtHourEndMarker Is Nothing Then
                    If dtmCurrentHour.Hour = intEndHour + 1 Then
                        txtHourEndMarker = txtHourTextBox
                    End If
                End If

                ' Shades the columns before the start marker and every column from the end marker
                ' on. For example, a timeframe of 7 with StartHour 9 and EndHour 17 shades 7a and
                ' 8a, leaves 9a to 5p clear, and shades 6p to 9p.
                If txtHourStartMarker Is Nothing OrElse Not txtHourEndMarker Is Nothing Then
                    txtHourTextBox.BackColor = Color.LightGray
                End If

                dtmCurrentHour = dtmCurrentHour.AddHours(1)
                i += 1
            Loop

            ' The chart axis labels copy the header labels, so this step must follow the loop that
            ' fills them.
            lblGraphHour0.Text = lblHour0.Text
            lblGraphHour1.Text = lblHour1.Text
            lblGraphHour2.Text = lblHour2.Text
            lblGraphHour3.Text = lblHour3.Text
            lblGraphHour4.Text = lblHour4.Text
            lblGraphHour5.Text = lblHour5.Text
            lblGraphHour6.Text = lblHour6.Text
            lblGraphHour7.Text = lblHour7.Text
            lblGraphHour8.Text = lblHour8.Text
            lblGraphHour9.Text = lblHour9.Text
            lblGraphHour10.Text = lblHour10.Text
            lblGraphHour11.Text = lblHour11.Text
            lblGraphHour12.Text = lblHour12.Text
            lblGraphHour13.Text = lblhour13.Text
            lblGraphHour14.Text = lblHour14.Text

            ' DataSource must be a DataView with at least one row, and its first row carries the
            ' Days and ResultsCount values. A missing row or column throws and goes to
            ' ErrorHandler, which skips the remaining setup.
            Dim drvDayCount As DataRowView = CType(Me.DataSource, DataView).Item(0)
            intDayCount = CType(drvDayCount.Item("Days"), Integer)
            intResultsCount = CType(drvDayCount.Item("ResultsCount"), Integer)

            ' For example, a comment of "Weekdays" with 5 days becomes "Weekdays (5 days)".
            txtReportComment.Value &= " (" & intDayCount & " days)"


            ' Without a chart, every chart element is hidden one by one: the base and chart
            ' shapes, the heading, the hour labels, the bars, the values above the bars, the scale
            ' labels and the ticks.
            If blnChart = False Then
                shpChartBase.Visible = False
                shpChart.Visible = False

                lblHourlyRoomUtilization.Visible = False

                ' graph hour labels
                lblGraphHour0.Visible = False
                lblGraphHour1.Visible = False
                lblGraphHour2.Visible = False
                lblGraphHour3.Visible = False
                lblGraphHour4.Visible = False
                lblGraphHour5.Visible = False
                lblGraphHour6.Visible = False
                lblGraphHour7.Visible = False
                lblGraphHour8.Visible = False
                lblGraphHour9.Visible = False
                lblGraphHour10.Visible = False
                lblGraphHour11.Visible = False
                lblGraphHour12.Visible = False
                lblGraphHour13.Visible = False
                lblGraphHour14.Visible = False

                ' bars
                lblHour0Bar.Visible = False
                lblHour1Bar.Visible = False
                lblHour2Bar.Visible = False
                lblHour3Bar.Visible = False
                lblHour4Bar.Visible = False
                lblHour5Bar.Visible = False
                lblHour6Bar.Visible = False
                lblHour7Bar.Visible = False
                lblHour8Bar.Visible = False
                lblHour9Bar.Visible = False
                lblHour10Bar.Visible = False
                lblHour11Bar.Visible = False
                lblHour12Bar.Visible = False
                lblHour13Bar.Visible = False
                lblHour14Bar.Visible = False

                ' text above bars
                lblHour0BarText.Visible = False
                lblHour1BarText.Visible = False
                lblHour2BarText.Visible = False
                lblHour3BarText.Visible = False
                lblHour4BarText.Visible = False
                lblHour5BarText.Visible = False
                lblHour6BarText.Visible = False
                lblHour7BarText.Visible = False
                lblHour8BarText.Visible = False
                lblHour9BarText.Visible = False
                lblHour10BarText.Visible = False
                lblHour11BarText.Visible = False
                lblHour12BarText.Visible = False
                lblHour13BarText.Visible = False
                lblHour14BarText.Visible = False

                ' scale labels
                lbl10.Visible = False
                lbl20.Visible = False
                lbl30.Visible = False
                lbl40.Visible = False
                lbl50.Visible = False
                lbl60.Visible = False
                lbl70.Visible = False
                lbl80.Visible = False
                lbl90.Visible = False

                ' ticks
                lin10Tick.Visible = False
                lin20Tick.Visible = False
                lin30Tick.Visible = False
                lin40Tick.Visible = False
                lin50Tick.Visible = False
                lin60Tick.Visible = False
                lin70Tick.Visible = False
                lin80Tick.Visible = False
                lin90Tick.Visible = False
            End If

        Catch ex As Exception
            ' A failure anywhere above lands here and ends the handler, so any later format or
            ' visibility step is left as designed.
            ErrorHandler(ex)
        End Try
    End Sub

End Class
