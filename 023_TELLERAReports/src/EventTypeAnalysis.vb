''' <summary>
''' Builds the Event Type Analysis report in two layouts: totals per event type, or per building
''' then event type. The constructor sets the report's filters, status options and analysis grid
''' settings. GetReport loads rows through LoadReportData and stamps them with the text from
''' BuildReportComment. It can add chart reports, one per building in the building layout. When a
''' setup form exists (created by ShowForm), options are read from it. Otherwise they come from
''' saved settings, and GetReport runs the reports itself and joins their pages.
''' </summary>
Public Class EventTypeAnalysis
	Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Enums"
	Public Enum EventTypeAnalysisFormat
		ByEventType = 1
		ByBuildingByEventType = 2
	End Enum
#End Region

	Public Sub New()
		MyClass.New(0, Nothing)
	End Sub

	''' <summary>
	''' Errors are passed to ErrorHandler rather than raised, so a failed constructor still yields
	''' an object, perhaps only partly set up.
	''' </summary>
	Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
		MyBase.New()

		Try
			MyBase.ReportSetupID = reportSetupID
			MyBase.TempConnection = connection

			MyBase.ReportType = Common.Constants.ReportType.EventTypeAnalysis
			MyBase.Title = "Event Type Analysis"

			MyBase.UseBuildings = True
			MyBase.UseStatuses = True
			MyBase.UseEventTypes = True
			MyBase.UseGroupTypes = True
			MyBase.UseRoomTypes = True

			MyBase.ShowStatusBookedSpace = True
			MyBase.ShowStatusInfoOnly = True
			MyBase.ShowStatusCanceled = True
			MyBase.ShowStatusWait = True

			MyBase.GetData()

			'begin analysis settings
			MyBase.AnalysisSettings.IDLevel = Common.Constants.AnalysisIDLevel.RoomType
			' The grid shows 13 columns. Columns 5 and 7 are formatted as decimals, and 4, 6, 8,
			' 10 and 12 as percents.
			MyBase.AnalysisSettings.ColumnsVisible = 13

			MyBase.AnalysisSettings.DecimalColumns.Add(5)
			MyBase.AnalysisSettings.DecimalColumns.Add(7)

			MyBase.AnalysisSettings.PercentColumns.Add(4)
			MyBase.AnalysisSettings.PercentColumns.Add(6)
			MyBase.AnalysisSettings.PercentColumns.Add(8)
			MyBase.AnalysisSettings.PercentColumns.Add(10)
			MyBase.AnalysisSettings.PercentColumns.Add(12)

			' Each caption maps a result field name to the header shown for it in the analysis
			' grid.
			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("SetupCount", "Est. Attendance"))
			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("Attendance", "Act. Attendance"))

			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("BC", "Booking Count Percent"))
			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("RH", "Reserved Hours Percent"))
			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("EH", "Event Hours Percent"))
			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("SC", "Est. Attendance Percent"))
			MyBase.AnalysisSettings.Captions.Add(New Common.BaseObjects.DXGridCaption("ATT", "Act. Attendance Percent"))

			' Adds an @EventTypeID parameter bound to the EventTypeID field.
			MyBase.AnalysisSettings.OtherParameters.Add(New Common.BaseObjects.AnalysisParameter("@EventTypeID", "EventTypeID", SqlDbType.Int))

		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Function BuildReportComment() As String

		Dim strComment As String

		' The dates are compared after short-date formatting, so times are ignored. A start and
		' end on the same day at 08:00 and 17:00 give one date, not a "thru" range.
		If Format$(MyBase.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format$(MyBase.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format$(MyBase.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format$(MyBase.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format$(MyBase.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		End If

		Dim strUserComment As String = String.Empty

		' The user comment comes from the open form when there is one, else from the saved
		' setting. It is appended after a blank line only if it is not empty.
		If MyBase.Form IsNot Nothing Then
			strUserComment = DirectCast(MyBase.Form, frmReportSetupStatistics).ReportComment
		Else
			strUserComment = CStr(MyBase.GetSetting("ReportComment", String.Empty))
		End If

		If Len(strUserComment) > 0 Then
			strComment = strComment & vbNewLine & vbNewLine & strUserComment
		End If

		Return strComment
	End Function

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

		Try
			Dim reportOut As DataDynamics.ActiveReports.ActiveReport = Nothing

			Dim displayChart As Boolean
			Dim includeReportCriteria As Boolean

			' With a form open, includeReportCriteria keeps its default False, so criteria pages
			' are only appended on unattended runs.
			If MyBase.Form IsNot Nothing Then
				displayChart = DirectCast(MyBase.Form, frmReportSetupStatistics).chkDisplayChart.Checked
			Else
				displayChart = CBool(MyBase.GetSetting("DisplayChart", False))
				includeReportCriteria = CBool(MyBase.GetSetting("IncludeReportCriteria", False))
			End If

			' A FormatID that matches neither format falls through both cases, and Nothing is
			' returned.
			Select Case CType(MyBase.FormatID, EventTypeAnalysisFormat)
				Case EventTypeAnalysis.EventTypeAnalysisFormat.ByEventType

					Dim rpt As New rptEventTypeAnalysis
					rpt.DataSource = LoadReportData(EventTypeAnalysisFormat.ByEventType)
					rpt.ReportComment = BuildReportComment()

					Dim chartReport As rptEventTypeAnalysisChart
					' The building group header and footer are hidden because this layout has no
					' building grouping.
					rpt.ghBuilding.Visible = False
					rpt.gfBuilding.Visible = False

					If displayChart Then
						chartReport = New rptEventTypeAnalysisChart
						' The chart gets its own DataView from a second load, rather than sharing
						' the main report's data source.
						chartReport.DataSource = LoadReportData(EventTypeAnalysisFormat.ByEventType)
						chartReport.ReportComment = BuildReportComment()

						' With a form, the chart is only queued in MergeReports and not run here.
						' Unattended, both reports are run with the same margins and the chart
						' pages are appended to the main document.
						If MyBase.Form IsNot Nothing Then
							MyBase.MergeReports.Add(chartReport)
						Else
							Dim marReportMargins As New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
							rpt.PageSettings.Margins = marReportMargins
							rpt.Run()
							chartReport.PageSettings.Margins = marReportMargins
							chartReport.Run()
							rpt.Document.Pages.AddRange(chartReport.Document.Pages)

							If includeReportCriteria Then
								Dim sectionReport As DataDynamics.ActiveReports.ActiveReport = MyBase.GetReportCriteriaReport(False, GetFormat(CType(MyBase.FormatID, EventTypeAnalysisFormat)))
								sectionReport.Run()
								rpt.Document.Pages.AddRange(sectionReport.Document.Pages)
							End If
						End If
					End If

					reportOut = rpt

				Case EventTypeAnalysis.EventTypeAnalysisFormat.ByBuildingByEventType

					Dim rpt As New rptEventTypeAnalysis
					rpt.DataSource = LoadReportData(EventTypeAnalysisFormat.ByBuildingByEventType)
					rpt.ReportComment = BuildReportComment()

					If displayChart Then
						Dim chartReportList As New List(Of Integer)
						Dim chartReport As rptEventTypeAnalysisChart
						Dim rowView As DataRowView
						' Rows are sorted by building, but the list still guards against repeats.
						' BuildingIDs 3, 3, 5 give exactly two charts, for 3 and 5.
						For Each rowView In CType(rpt.DataSource, IEnumerable)
							If Not chartReportList.Contains(CInt(rowView("BuildingID"))) Then
								chartReportList.Add(CInt(rowView("BuildingID")))
								chartReport = New rptEventTypeAnalysisChart
								' Each chart is loaded with that building's ID, so its data is
								' limited to one building. Its comment is prefixed with the
								' building description.
								chartReport.DataSource = LoadReportData(EventTypeAnalysisFormat.ByBuildingByEventType, CInt(rowView("BuildingID")))
								chartReport.ReportComment = CStr(rowView("BuildingDescription") & " - " & BuildReportComment())
								MyBase.MergeReports.Add(chartReport)
							End If
						Next

						' Unattended runs execute the main report, then every report in
						' MergeReports, appending their pages in order.
						If MyBase.Form Is Nothing Then
							Dim marReportMargins As New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
							rpt.PageSettings.Margins = marReportMargins
							rpt.Run()

							For Each chartRpt As DataDynamics.ActiveReports.ActiveReport In MyBase.MergeReports
								chartRpt.PageSettings.Margins = marReportMargins
								chartRpt.Run()
								rpt.Document.Pages.AddRange(chartRpt.Document.Pages)
							Next
						End If

						' Criteria pages go last, after any chart pages, and only when a chart is
						' displayed.
						If includeReportCriteria Then
							Dim sectionReport As DataDynamics.ActiveReports.ActiveReport = MyBase.GetReportCriteriaReport(False, GetFormat(CType(MyBase.FormatID, EventTypeAnalysisFormat)))
							sectionReport.Run()
							rpt.Document.Pages.AddRange(sectionReport.Document.Pages)
						End If
					End If

					reportOut = rpt

			End Select

			Return reportOut

		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' The formats table has a Description and an ID column. The two rows built from the enum
	''' become the Formats view shown for selection.
	''' </summary>
	Protected Overrides Sub SetFormats()
		Try
			Dim dtFormats As DataTable

			dtFormats = New DataTable("Data")
			dtFormats.Columns.Add("Description", Type.GetType("System.String"))
			dtFormats.Columns.Add("ID", Type.GetType("System.Int32"))

			MyBase.AddFormat(dtFormats, GetFormat(EventTypeAnalysisFormat.ByEventType), EventTypeAnalysisFormat.ByEventType)
			MyBase.AddFormat(dtFormats, GetFormat(EventTypeAnalysisFormat.ByBuildingByEventType), EventTypeAnalysisFormat.ByBuildingByEventType)

			MyBase.Formats = New DataView(dtFormats)
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	Private Function GetFormat(ByVal format As EventTypeAnalysisFormat) As String
		Select Case format
			Case EventTypeAnalysisFormat.ByEventType
				Return "By Event Type"
			Case EventTypeAnalysisFormat.ByBuildingByEventType
				' The building wording comes from the configured singular building title.
				Return "By " & Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " By Event Type"
			Case Else
				Return String.Empty
		End Select
	End Function

	''' <summary>
	''' Once Form is set here, GetReport, BuildReportComment and LoadReportData read options from
	''' this form instead of saved settings.
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			MyBase.Form = New frmReportSetupStatistics(Me)
			CType(MyBase.Form, System.Windows.Forms.Form).MdiParent = frmBase

			' Enables the display-chart option on the form, whose checkbox GetReport reads.
			CType(MyBase.Form, frmReportSetupStatistics).UseDisplayChart = True
			CType(MyBase.Form, System.Windows.Forms.Control).Show()

		Catch ex As System.Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Passing -1 marks the main load; only that call stores its parameters in AnalysisSettings.
	''' </summary>
	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Return LoadReportData(intFormatID, -1)
	End Function

	Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intBuildingID As Integer) As DataView
		Dim dac As Common.DataAccessComponent = Nothing
		Try
			dac = New Common.DataAccessComponent
			Dim sqlParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection()
			Dim dvResults As DataView = Nothing

			sqlParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = MyBase.StartDate
			sqlParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = MyBase.EndDate
			sqlParameters.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
			sqlParameters.Add("@UserID", SqlDbType.Int).Value = MyBase.GetUserID()

			Dim blnBookingStartsOnly As Boolean
			Dim blnIncludeInactiveRooms As Boolean

			' Booking-starts and inactive-room options come from the form when it exists.
			If MyBase.Form IsNot Nothing Then
				blnBookingStartsOnly = MyBase.Form.BookingStartsOnly
				blnIncludeInactiveRooms = MyBase.Form.IncludeInactiveRooms
			Else
				' Unattended runs take booking starts only from the saved settings, defaulting
				' to True.
				blnBookingStartsOnly = CBool(MyBase.GetSetting("BookingStartsOnly", True))
				blnIncludeInactiveRooms = CBool(MyBase.GetSetting("IncludeInactiveRooms", False))
			End If

			sqlParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly
			sqlParameters.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = blnIncludeInactiveRooms

			sqlParameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
			sqlParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

			Dim strStoredProcedure As String = "tellera_RPT_EventTypeAnalysis"
			Dim strSortFields As String = String.Empty

			' The sort matches the layout: event type only, or building then event type. An
			' unknown format leaves the sort empty.
			Select Case CType(intFormatID, EventTypeAnalysisFormat)
				Case EventTypeAnalysisFormat.ByEventType
					strSortFields = "EventTypeDescription"
				Case EventTypeAnalysisFormat.ByBuildingByEventType
					strSortFields = "BuildingDescription, EventTypeDescription"
			End Select

			'set the reporting database
			If MyBase.TempConnection Is Nothing Then
				Functions.SetReportingDatabase(MyBase.ReportType)
			End If

			' A temporary connection always wins and skips the reporting-database setup. With no
			' temporary connection and no reporting connection, the default Retrieve is used. Only
			' the reporting-connection path adds the five XML filter lists.
			If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then
				If MyBase.TempConnection Is Nothing Then
					dvResults = dac.Retrieve(strStoredProcedure, strSortFields, sqlParameters)
				Else
					dvResults = dac.Retrieve(MyBase.TempConnection, strStoredProcedure, strSortFields, sqlParameters)
				End If
			Else
				sqlParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
				sqlParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Status])
				sqlParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[EventType])
				sqlParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[GroupType])
				sqlParameters.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[RoomType])

				dvResults = dac.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, strStoredProcedure, strSortFields, sqlParameters)
			End If

			' AnalysisSettings keep the parameters of the main load (@BuildingID -1). The
			' per-building chart loads leave them alone, so the analysis covers all buildings.
			MyBase.AnalysisSettings.StoredProcedure = strStoredProcedure
			If intBuildingID = -1 Then MyBase.AnalysisSettings.Parameters = sqlParameters

			' Setting dac to Nothing after disposing keeps the Finally block from disposing it
			' twice. On an exception, Finally disposes it, and Nothing is returned after
			' ErrorHandler.
			dac.Dispose()
			dac = Nothing
			sqlParameters = Nothing

			Return dvResults
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing
		Finally
			If dac IsNot Nothing Then dac.Dispose()
		End Try
	End Function

End Class
