' Lays out an hourly room-utilization report in ActiveReports. The caller sets write-only
' properties before the run, and event handlers fill the page header, the page footer and the
' report start. At ReportStart the handler builds fifteen hourly columns from the timeframe start
' hour and labels them in 12-hour form. It shades columns outside the chosen start and end hours,
' copies the labels to the chart axis, and reads the day and result counts from the first row of
' the bound DataView. It then hides either the table parts or the chart parts, depending on the
' Chart flag.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

	#Region "Private Variables"

	#End Region

	#Region "Properties"

	''' <summary>
	''' Writes straight into the comment text box, and ReportStart later appends the day count to
	''' this value, so set it before the report runs.
	''' </summary>
	Public WriteOnly Property ReportComment() As String
		Set(ByVal Value As String)
			txtReportComment.Value = Value
		End Set
	End Property

	''' <summary>
	''' Picks the layout that ReportStart keeps: True shows the chart only, False shows the table
	''' only.
	''' </summary>
	Public WriteOnly Property Chart() As Boolean
		Set(ByVal Value As Boolean)
			blnChart = Value
		End Set
	End Property

	''' <summary>
	''' Compared against DateTime.Hour, so only 0 through 23 can match. Columns stay shaded until
	''' the first column whose hour equals this value.
	''' </summary>
	Public WriteOnly Property StartHour() As Integer
		Set(ByVal value As Integer)
			intStartHour = value
		End Set
	End Property

	''' <summary>
	''' Last unshaded hour. The column for EndHour + 1 and every column after it are shaded, so
	''' EndHour 17 leaves 5p white and shades from 6p on.
	''' </summary>
	Public WriteOnly Property EndHour() As Integer
		Set(ByVal value As Integer)
			intEndHour = value
		End Set
	End Property

	''' <summary>
	''' First hour of the fifteen-column grid, so a value of 7 gives columns 7a through 9p.
	''' </summary>
	Public WriteOnly Property TimeframeStartHour() As Integer
		Set(ByVal value As Integer)
			intTimeframeStartHour = value
		End Set
	End Property

	''' <summary>
	''' Returns the same string that ReportStart puts into the report title and the chart heading.
	''' </summary>
	Public ReadOnly Property ReportName() As String
		Get
			Return strReportName
		End Get
	End Property

	#End Region

	#Region "PageHeader"

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		Try

			lblCompanyName.Text = TELLERASettings.CompanyName


		Catch ex As Exception

			ErrorHandler(ex)

		End Try
	End Sub

	#End Region

	#Region "PageFooter"

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Try

			lblReportFooterDate.Text = GetReportFooterDate()

		Catch ex As Exception

			ErrorHandler(ex)

		End Try
	End Sub

	''' <summary>
	''' Built at BeforePrint rather than Format, from whatever the page-number and page-count boxes
	''' hold at that moment.
	''' </summary>
	Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
		Try

			lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

		Catch ex As Exception

			ErrorHandler(ex)

		End Try
	End Sub

	#End Region

	#Region "ReportStart"

	Private Sub rptRoomUtilizationByHour_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		' Column index, declared outside the Try so it starts at zero. It climbs once per loop
		' pass to pick the matching label and text box.
		Dim i As Integer
		Try

			lblReportTitle.Text = strReportName
			lblHourlyRoomUtilization.Text = strReportName

			lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

			' "f1" is fixed-point with one decimal, so a total of 12 prints as 12.0. The same
			' format goes on the row totals here and on the building totals below.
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

			' The 1900 date is only a base for hour arithmetic. Adding hours lets column hours
			' roll past midnight, so a start of 20 gives 8p to 11p and then 12a through 10a.
			Dim dtmColumn As DateTime = #1/1/1900#.AddHours(intTimeframeStartHour)
			Dim lblHour As DataDynamics.ActiveReports.Label = Nothing
			Dim txtStart As DataDynamics.ActiveReports.TextBox = Nothing
			Dim txtEnd As DataDynamics.ActiveReports.TextBox = Nothing
			Dim txtBox As DataDynamics.ActiveReports.TextBox = Nothing
			' The bound is inclusive, so the loop runs fifteen times with i going 0 through 14,
			' one pass per label and text box pair.
			Do While dtmColumn <= #1/1/1900#.AddHours(intTimeframeStartHour).AddHours(14)
				Select Case i
					Case 0
						lblHour = lblHour0
						txtBox = txtColumn0
						Exit Select
					Case 1
						lblHour = lblHour1
						txtBox = txtColumn1
						Exit Select
					Case 2
						lblHour = lblHour2
						txtBox = txtColumn2
						Exit Select
					Case 3
						lblHour = lblHour3
						txtBox = txtColumn3
						Exit Select
					Case 4
						lblHour = lblHour4
						txtBox = txtColumn4
						Exit Select
					Case 5
						lblHour = lblHour5
						txtBox = txtColumn5
						Exit Select
					Case 6
						lblHour = lblHour6
						txtBox = txtColumn6
						Exit Select
					Case 7
						lblHour = lblHour7
						txtBox = txtColumn7
						Exit Select
					Case 8
						lblHour = lblHour8
						txtBox = txtColumn8
						Exit Select
					Case 9
						lblHour = lblHour9
						txtBox = txtColumn9
						Exit Select
					Case 10
						lblHour = lblHour10
						txtBox = txtColumn10
						Exit Select
					Case 11
						lblHour = lblHour11
						txtBox = txtColumn11
						Exit Select
					Case 12
						lblHour = lblHour12
						txtBox = txtColumn12
						Exit Select
					Case 13
						lblHour = lblhour13
						txtBox = txtColumn13
						Exit Select
					Case 14
						lblHour = lblHour14
						txtBox = txtColumn14
						Exit Select
				End Select
				' Hour 0 becomes 12a, 1 to 11 keep their number with "a", 12 stays 12p, and 13 to
				' 23 drop twelve, so 15 becomes 3p.
				If dtmColumn.Hour < 12 Then
					If dtmColumn.Hour = 0 Then
						lblHour.Text = "12a"
					Else
						lblHour.Text = CStr(dtmColumn.Hour) & "a"
					End If
				ElseIf dtmColumn.Hour > 12 Then
					lblHour.Text = CStr(dtmColumn.Hour - 12) & "p"
				Else
					lblHour.Text = CStr(dtmColumn.Hour) & "p"
				End If
				' Only the first column matching the start hour is recorded. From that column on,
				' the leading shading stops.
				If txtStart Is Nothing AndAlso dtmColumn.Hour = intStartHour Then
					txtStart = txtBox
				End If
				' The column one past EndHour is recorded before the shading test below, so that
				' column is shaded along with every later one. If EndHour + 1 never appears in the
				' window, no trailing columns are shaded.
				If txtEnd Is Nothing AndAlso dtmColumn.Hour = intEndHour + 1 Then
					txtEnd = txtBox
				End If
				' Worked case: with timeframe 7, start 8 and end 17, 7a is shaded, 8a to 5p stay
				' white, and 6p to 9p are shaded. If the start hour is not in the window, every
				' column stays gray.
				If txtStart Is Nothing OrElse (Not txtEnd Is Nothing) Then
					txtBox.BackColor = Color.LightGray
				End If
				dtmColumn = dtmColumn.AddHours(1)
				i += 1
			Loop

			' Must come after the loop, because these axis labels copy the texts the loop just
			' wrote.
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

			' Expects the DataSource to be a DataView with at least one row holding Days and
			' ResultsCount. An empty view or a missing column throws and lands in the Catch.
			Dim drv As DataRowView = CType(DataSource, DataView)(0)
			intDayCount = CInt(drv("Days"))
			intResultsCount = CInt(drv("ResultsCount"))

			' Example: a comment of "Fall" with Days 45 becomes "Fall (45 days)".
			txtReportComment.Value &= " (" & intDayCount & " days)"

			If blnChart Then

				' Chart mode hides the building header, detail and footer sections, plus the
				' grand-total row with its boxes and lines.
				lblPercentages.Visible = False
				ghBuilding.Visible = False
				Detail.Visible = False
				gfBuilding.Visible = False
				lblGrandTotal.Visible = False
				txtTotalColumn0.Visible = False
				txtTotalColumn1.Visible = False
				txtTotalColumn2.Visible = False
				txtTotalColumn3.Visible = False
				txtTotalColumn4.Visible = False
				txtTotalColumn5.Visible = False
				txtTotalColumn6.Visible = False
				txtTotalColumn7.Visible = False
				txtTotalColumn8.Visible = False
				txtTotalColumn9.Visible = False
				txtTotalColumn10.Visible = False
				txtTotalColumn11.Visible = False
				txtTotalColumn12.Visible = False
				txtTotalColumn13.Visible = False
				txtTotalColumn14.Visible = False
				txtReportTotal.Visible = False
				linGT0.Visible = False
				linGT1.Visible = False
				linGT2.Visible = False
				linGT3.Visible = False
				linGT4.Visible = False
				linGT5.Visible = False
				linGT6.Visible = False
				linGT7.Visible = False
				linGT8.Visible = False
				linGT9.Visible = False
				linGT10.Visible = False
				linGT11.Visible = False
				linGT12.Visible = False
				linGT13.Visible = False
				linGT14.Visible = False
				linGT15.Visible = False
				linGT16.Visible = False
				linGT17.Visible = False
				linGT18.Visible = False
				linGT19.Visible = False

			Else

				' Table mode hides every chart element: the base and bar shapes, the axis hour
				' labels, the bars and their texts, and the 10 through 90 scale labels and ticks.
				shpChartBase.Visible = False
				shpChart.Visible = False
				lblHourlyRoomUtilization.Visible = False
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
				lbl10.Visible = False
				lbl20.Visible = False
				lbl30.Visible = False
				lbl40.Visible = False
				lbl50.Visible = False
				lbl60.Visible = False
				lbl70.Visible = False
				lbl80.Visible = False
				lbl90.Visible = False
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

			ErrorHandler(ex)

		End Try
	End Sub

	#End Region

End Class
