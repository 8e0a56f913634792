Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports DataDynamics.ActiveReports
Imports System.Data.SqlClient
Imports TELLERA.Common

''' <summary>
''' Resource Schedule Report Setup Class
''' </summary>
Public Class ResourceSchedule
	Inherits ReportSetup

	''' <summary>
	''' Resource Schedule Report Formats
	''' </summary>
	''' <remarks>Do not change ID's...used as index of collection</remarks>
	Public Enum ResourceScheduleFormat

		''' <summary>
		''' GetReport passes the literal values 1 to 4 to ResourceScheduleData, so renumbering
		''' these breaks the format-to-query mapping.
		''' </summary>
		ByDate = 1
		ByResource = 2
		SummarybyDate = 3
		SummarybyResource = 4

	End Enum

#Region "Constructors"
	''' <summary>
	''' Resource Schedule Report
	''' </summary>
	Public Sub New()
		' Same as calling with the defaults: no saved setup and no connection.
		Me.New(0, Nothing)
	End Sub

	''' <summary>
	''' Resource Schedule Report
	''' </summary>
	''' <param name="reportSetupID">Report ID to Load</param>
	''' <param name="connection">SqlConnection used to execute this report.  If nothing report will use primary database</param>
	Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)

		Try
			MyBase.ReportSetupID = reportSetupID
			' A connection given here skips SetReportingDatabase, and every query is sent
			' through it.
			MyBase.TempConnection = connection
			MyBase.ReportType = Constants.ReportType.ResourceSchedule
			MyBase.Title = "Resource Schedule"
			MyBase.UseBuildings = True
			MyBase.UseStatuses = True
			MyBase.UseCategories = True

			'Show the available room statuses and categories
			MyBase.ShowStatusBookedSpace = True
			MyBase.ShowStatusInfoOnly = True
			MyBase.ShowCategoryRSO = True
			MyBase.ShowCategoryCAT = True
			MyBase.ShowCategoryRES = True

			MyBase.GetData()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub
#End Region

#Region "Methods"
	''' <summary>
	''' Get Report
	''' </summary>
	Public Overrides Function GetReport() As ActiveReport

		Try

			Dim reportRequested As ActiveReport = Nothing

			Dim strReportComment As String
			Dim intHighlightDays As Int32
			Dim blnStartHeaderOnNewPage As Boolean

			' With no form, the values come from saved settings. The defaults are an empty
			' comment, 0 highlight days and no page break.
			If MyBase.Form IsNot Nothing Then
				strReportComment = CType(MyBase.Form, frmReportSetupDaily).ReportComment
				intHighlightDays = CType(MyBase.Form, frmReportSetupDaily).HighlightDays
				blnStartHeaderOnNewPage = CType(MyBase.Form, frmReportSetupDaily).StartHeaderOnNewPage
			Else
				strReportComment = CType(MyBase.GetSetting("ReportComment", String.Empty), String)
				intHighlightDays = CType(MyBase.GetSetting("HighlightDays", 0), Integer)
				blnStartHeaderOnNewPage = CType(MyBase.GetSetting("StartHeaderOnNewPage", False), Boolean)
			End If

			Select Case CType(MyBase.FormatID, ResourceScheduleFormat)

				Case ResourceScheduleFormat.ByDate
					reportRequested = New rptResourceSchedule
                       ' The 1 passed here must equal ResourceScheduleFormat.ByDate.
                       reportRequested.DataSource = Me.ResourceScheduleData(1)
					CType(reportRequested, rptResourceSchedule).ReportComment = strReportComment
					CType(reportRequested, rptResourceSchedule).HighlightDays = intHighlightDays
					If blnStartHeaderOnNewPage Then
						' The section name must match the name in the report layout. An
						' unknown name throws, GetReport returns Nothing, and the error is
						' passed to ErrorHandler.
						CType(reportRequested.Sections("DateHeading"), GroupHeader).NewPage = NewPage.Before
					Else
						CType(reportRequested.Sections("DateHeading"), GroupHeader).NewPage = NewPage.None
					End If

				Case ResourceScheduleFormat.ByResource
					reportRequested = New rptResourceScheduleByResource
                       reportRequested.DataSource = Me.ResourceScheduleData(2)
					CType(reportRequested, rptResourceScheduleByResource).ReportComment = strReportComment
					CType(reportRequested, rptResourceScheduleByResource).HighlightDays = intHighlightDays
					If blnStartHeaderOnNewPage Then
						CType(reportRequested.Sections("ghResource"), GroupHeader).NewPage = NewPage.Before
					Else
						CType(reportRequested.Sections("ghResource"), GroupHeader).NewPage = NewPage.None
					End If

				' The summary reports take no highlight days. Summary by Resource also has no
				' page break choice.
				Case ResourceScheduleFormat.SummarybyDate
					reportRequested = New rptResourceScheduleSummary
                       reportRequested.DataSource = Me.ResourceScheduleData(3)
					CType(reportRequested, rptResourceScheduleSummary).ReportComment = strReportComment
					If blnStartHeaderOnNewPage Then
						CType(reportRequested.Sections("DateHeading"), GroupHeader).NewPage = NewPage.Before
					Else
						CType(reportRequested.Sections("DateHeading"), GroupHeader).NewPage = NewPage.None
					End If

				Case ResourceScheduleFormat.SummarybyResource
					reportRequested = New rptResourceScheduleSummaryByResource
                       reportRequested.DataSource = Me.ResourceScheduleData(4)
					CType(reportRequested, rptResourceScheduleSummaryByResource).ReportComment = strReportComment

			End Select

               Return reportRequested

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try

	End Function

	''' <summary>
	''' Set Formats
	''' </summary>
	Protected Overrides Sub SetFormats()

		Try
			'Build the data table
			Dim dtbData As DataTable = New DataTable("Data")
			dtbData.Columns.Add("Description", System.Type.GetType("System.String"))
			dtbData.Columns.Add("ID", System.Type.GetType("System.Int32"))

			MyBase.AddFormat(dtbData, "By Date", ResourceScheduleFormat.ByDate)
			MyBase.AddFormat(dtbData, "By Resource by Date ", ResourceScheduleFormat.ByResource)
			MyBase.AddFormat(dtbData, "Summary By Date ", ResourceScheduleFormat.SummarybyDate)
			MyBase.AddFormat(dtbData, "Summary By Resource by Date ", ResourceScheduleFormat.SummarybyResource)

			MyBase.Formats = New DataView(dtbData)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Show Form
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

		Try
			'Retrieve the specific form
			MyBase.Form = New frmReportSetupDaily(Me)

			'Show the report in a child window
			MyBase.Form.MdiParent = frmBase

			'Enable New Page
			CType(MyBase.Form, frmReportSetupDaily).EnableNewPage = True

			'Enable Highlight
			CType(MyBase.Form, frmReportSetupDaily).EnableHighlight = True

			'No Detail
			CType(MyBase.Form, frmReportSetupDaily).EnableDetail = False

			'No Pricing
			CType(MyBase.Form, frmReportSetupDaily).EnablePricing = False

			'No Service Order Details Only checkbox
			CType(MyBase.Form, frmReportSetupDaily).EnableServiceOrderDetailsOnly = False

			'No Exclude Crossing Midnight checkbox
			CType(MyBase.Form, frmReportSetupDaily).EnableExcludeCrossingMidnight = False

			'No VIP Events Only checkbox
			CType(MyBase.Form, frmReportSetupDaily).EnableVIPEventsOnly = False

			'No Print Blank Room Cards checkbox
			CType(MyBase.Form, frmReportSetupDaily).EnablePrintBlankRoomCards = False

			'NO Keep Together
			CType(MyBase.Form, frmReportSetupDaily).EnableKeepTogether = False

			'Enable Overbooked Only checkbox
			CType(MyBase.Form, frmReportSetupDaily).EnableOverbookedResourcesOnly = True

			' No Holidays
			CType(MyBase.Form, frmReportSetupDaily).EnableHolidays = False

			' No Building Hours
			CType(MyBase.Form, frmReportSetupDaily).EnableBuildingHours = False

			'No Footer Message setting
			CType(MyBase.Form, frmReportSetupDaily).EnableFooterMessage = False

			' Shown after every option is set, so the user never sees controls that are about
			' to be disabled.
			MyBase.Form.Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Resource Schedule Report Data
	''' </summary>
	Private Function ResourceScheduleData(ByVal intFormatID As Integer) As DataView

		Dim oDABase As DataAccessComponent = Nothing
		Try
			Dim dvwReportData As DataView = Nothing
			oDABase = New DataAccessComponent

			Dim prmParameters As SqlParameterCollection = oDABase.ParameterCollection
			prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = MyBase.StartDate
			prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = MyBase.EndDate
			prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
			prmParameters.Add("@UserID", SqlDbType.Int).Value = MyBase.GetUserID()

			'Retrieve the report settings
			Dim booBookingStarts As Boolean
			Dim intHighlightDays As Int32
			Dim booOverbookedOnly As Boolean
			If MyBase.Form IsNot Nothing Then
				booBookingStarts = MyBase.Form.BookingStartsOnly
				intHighlightDays = CType(MyBase.Form, frmReportSetupDaily).HighlightDays
				booOverbookedOnly = CType(MyBase.Form, frmReportSetupDaily).chkOverbookedOnly.Checked
			Else
				' Without a form, booking starts only, highlight days and overbooked-only come
				' from settings; booking starts only defaults to True.
				booBookingStarts = CType(MyBase.GetSetting("BookingStartsOnly", True), Boolean)
				intHighlightDays = CType(MyBase.GetSetting("HighlightDays", 0), Integer)
				booOverbookedOnly = CType(MyBase.GetSetting("OverbookedOnly", False), Boolean)
			End If

			prmParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = booBookingStarts
			' Highlight days go to the procedure here and are also set on the detail reports
			' in GetReport.
			prmParameters.Add("@HighlightDays", SqlDbType.Int).Value = intHighlightDays
			prmParameters.Add("@OverbookedOnly", SqlDbType.Bit).Value = booOverbookedOnly

			' When a TempConnection is given, the reporting database is not selected here, and the
			' branches below use TempConnection.
			If MyBase.TempConnection Is Nothing Then SetReportingDatabase(MyBase.ReportType)

			'Based upon the format, retrieve the appropriate data
			Select Case CType(intFormatID, ResourceScheduleFormat)

				Case ResourceScheduleFormat.ByDate
					If ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then

						'TELLERA Database
						If MyBase.TempConnection Is Nothing Then
							' By Date sorts category, date, resource. ResourceID follows the
							' description, so two resources with the same description stay
							' separate, and SOStartTime orders bookings within each one.
							dvwReportData = oDABase.Retrieve("tellera_RPT_ResourceSchedule", "CategoryDescription, BookingDate, ResourceDescription, ResourceID, SOStartTime", prmParameters)
						Else
							dvwReportData = oDABase.Retrieve(MyBase.TempConnection, "tellera_RPT_ResourceSchedule", "CategoryDescription, BookingDate, ResourceDescription, ResourceID, SOStartTime", prmParameters)
						End If
					Else
						'Reporting Database (BI)

						prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						'Use ReportingDatabaseConnection 
						'NOTE: Must use an Overload Method and provide the Connection to Use
						dvwReportData = oDABase.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ResourceSchedule", "CategoryDescription, BookingDate, ResourceDescription, ResourceID, SOStartTime", prmParameters)

					End If

				Case ResourceScheduleFormat.ByResource
					If ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then

						'TELLERA Database
						If MyBase.TempConnection Is Nothing Then
							' The same sort keys as By Date, with the date moved after the
							' resource, so each resource groups its dates.
							dvwReportData = oDABase.Retrieve("tellera_RPT_ResourceSchedule", "CategoryDescription, ResourceDescription, ResourceID, BookingDate, SOStartTime", prmParameters)
						Else
							dvwReportData = oDABase.Retrieve(MyBase.TempConnection, "tellera_RPT_ResourceSchedule", "CategoryDescription, ResourceDescription, ResourceID, BookingDate, SOStartTime", prmParameters)
						End If
					Else
						'Reporting Database (BI)

						prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						'Use ReportingDatabaseConnection 
						'NOTE: Must use an Overload Method and provide the Connection to Use
						dvwReportData = oDABase.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ResourceSchedule", "CategoryDescription, ResourceDescription, ResourceID, BookingDate, SOStartTime", prmParameters)

					End If

				Case ResourceScheduleFormat.SummarybyDate
					If ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then

						'TELLERA Database
						If MyBase.TempConnection Is Nothing Then
							' The summary procedure is sorted without ResourceID or start
							' time, so resources with the same description sort together
							' within a date.
							dvwReportData = oDABase.Retrieve("tellera_RPT_ResourceSchedule_Summary", "CategoryDescription, BookingDate, ResourceDescription", prmParameters)
						Else
							dvwReportData = oDABase.Retrieve(MyBase.TempConnection, "tellera_RPT_ResourceSchedule_Summary", "CategoryDescription, BookingDate, ResourceDescription", prmParameters)
						End If
					Else
						'Reporting Database (BI)

						prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						'Use ReportingDatabaseConnection 
						'NOTE: Must use an Overload Method and provide the Connection to Use
						dvwReportData = oDABase.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ResourceSchedule_Summary", "CategoryDescription, BookingDate, ResourceDescription", prmParameters)

					End If

				Case ResourceScheduleFormat.SummarybyResource
					If ReportingDatabaseConnection Is Nothing OrElse MyBase.TempConnection IsNot Nothing Then

						'TELLERA Database
						If MyBase.TempConnection Is Nothing Then
							dvwReportData = oDABase.Retrieve("tellera_RPT_ResourceSchedule_Summary", "CategoryDescription,  ResourceDescription, BookingDate", prmParameters)
						Else
							dvwReportData = oDABase.Retrieve(MyBase.TempConnection, "tellera_RPT_ResourceSchedule_Summary", "CategoryDescription,  ResourceDescription, BookingDate", prmParameters)
						End If
					Else
						'Reporting Database (BI)

						prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						'Use ReportingDatabaseConnection 
						'NOTE: Must use an Overload Method and provide the Connection to Use
						dvwReportData = oDABase.Retrieve(ReportingDatabaseConnection, "tellera_RPT_ResourceSchedule_Summary", "CategoryDescription,  ResourceDescription, BookingDate", prmParameters)

					End If

			End Select

			'Dispose of data access object
			oDABase.Dispose()
			oDABase = Nothing
			prmParameters = Nothing

			' This is Nothing for a format outside 1 to 4 or after an error. The report then
			' gets no data source.
			Return dvwReportData

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		Finally
			If oDABase IsNot Nothing Then oDABase.Dispose()
		End Try

	End Function
#End Region

End Class
