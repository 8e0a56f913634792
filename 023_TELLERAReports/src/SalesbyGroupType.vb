' Builds a sales report broken down by group type in four layouts: by booking date, by date added,
' by category and by resource. The constructor sets which filter lists and status/category options
' the base ReportSetup exposes. ShowForm opens a frmReportSetupSales and fills its display-amount
' list. GetReport then reads the user's choices from that form, or from saved settings when no
' form exists, creates the ActiveReport for FormatID, and can append a report-criteria page.
' LoadReportData fills the shared SQL parameters, picks the stored procedure and connection for
' the layout, and leaves the procedure, parameters, captions and column layout on
' AnalysisSettings. Whether Form is Nothing decides between the interactive source of options and
' the settings-driven one.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals

Public Class SalesbyGroupType
	Inherits ReportSetup

#Region " Enumerators "
	''' <summary>
	''' These values are the IDs stored in the Formats view by SetFormats and compared against
	''' FormatID in GetReport and intFormatID in LoadReportData, so renumbering them changes which
	''' layout a saved FormatID selects.
	''' </summary>
	Public Enum SalesbyGroupTypeFormat As Integer
		ByBookingDate = 1
		ByDateAdded = 2
		ByGroupTypeByCategory = 3
		byGroupTypebyResource = 4
	End Enum
	Private Enum DisplayAmount As Integer
		NetSales = 1
		GrossSales = 2
		Discount = 3
	End Enum
#End Region

	''' <summary>
	''' Initializes a new instance of the <see cref="SalesbyGroupType"></see> class.
	''' </summary>
	''' <param name="reportSetupID">The report setup I d.</param>
	''' <param name="connection">The connection.</param>
	''' <remarks>
	''' </remarks>
	Public Sub New()
		' Delegates with ID 0 and no connection, so TempConnection stays Nothing and
		' LoadReportData will route queries through Functions.SetReportingDatabase and the shared
		' connections.
		Me.New(0, Nothing)
	End Sub
	Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
		Try
			Me.ReportSetupID = reportSetupID
			' A supplied connection takes precedence in LoadReportData and is also the connection
			' used for the group-name lookup in BuildReportComment.
			TempConnection = connection
			ReportType = TELLERA.Common.Constants.ReportType.[SalesByGroupType]

			Title = "Sales by " & Variables.TELLERASettings.GroupTitleSingular & " Type"

			UseBuildings = True
			UseCategories = True
			UseStatuses = True
			UseEventTypes = True
			UseGroupTypes = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			ShowStatusCanceled = True
			ShowStatusWait = True
			ShowCategoryCAT = True
			ShowCategoryRES = True
			ShowCategoryROM = True
			ShowCategoryRSO = True

			GetData()
			AnalysisSettings.IDLevel = AnalysisIDLevel.GroupTypeMinimum
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' Builds the header text from the date range, a date-type label, the selected group and the
	''' user's comment. The dates are compared after formatting with the user's short date format,
	''' so a start and end on the same day but with different times still print as one date rather
	''' than "start thru end". Example: a one-day range, the label "(Booking Dates)" and group ID 5
	''' named "Alpha" give "Reporting Period: &lt;date&gt; (Booking Dates) - Alpha".
	''' </summary>
	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strComment As String
		If (Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort)) Then
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
		End If
		If (Len(strDateType) > 0) Then
			strComment = strComment & " " & strDateType
		End If

		Dim strReportComment As String = String.Empty
		Dim strGroupName As String = String.Empty
		Dim intGroupID As Integer

		' With a setup form the group ID and name come straight from it; saved settings hold only
		' the ID, so the name has to be read back from tblGroup.
		If Not (Form Is Nothing) Then
			strReportComment = CType(Form, frmReportSetupSales).ReportComment
			intGroupID = CType(Form, frmReportSetupSales).GroupID
			strGroupName = CType(Form, frmReportSetupSales).GroupName
		Else
			strReportComment = GetSetting("ReportComment", String.Empty)
			intGroupID = GetSetting("GroupID", 0)

			If (intGroupID > 0) Then
				Dim dac As TELLERA.Common.DataAccessComponent = New TELLERA.Common.DataAccessComponent
				' Runs on TempConnection; only the first row's GroupName is used, and when no row
				' matches the name stays empty.
				Dim dtrTemp As DataTableReader = dac.ExecuteReader(TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & intGroupID)

				If dtrTemp.Read Then
					strGroupName = dtrTemp("GroupName")
				End If

				dtrTemp.Close()
				dac.Dispose()
				dtrTemp = Nothing
			End If
		End If

		' Only a selected group (ID above 0) appends " - " followed by the group name, which
		' is empty when no name was found.
		If (intGroupID > 0) Then
			strComment = strComment & " - " & strGroupName
		End If

		' The user's free-text comment, when present, goes below the period line after a blank
		' line.
		If Len(strReportComment) > 0 Then
			strComment &= vbCrLf & vbCrLf & strReportComment
		End If

		Return strComment
	End Function
	''' <summary>
	''' Picks the report class for FormatID, binds it to LoadReportData's view and passes it the
	''' comment and display-amount text. A FormatID outside the four layouts leaves report as
	''' Nothing, and the method then returns Nothing. Any exception goes to ErrorHandler and also
	''' yields Nothing.
	''' </summary>
	Public Overrides Function GetReport() As ActiveReport
		Try
			Dim report As ActiveReport = Nothing
			Dim strDisplayAmount As String
			Dim blnIncludeReportCriteria As Boolean

			' In the form path blnIncludeReportCriteria is never assigned and stays False, so the
			' criteria page is only appended for settings-driven runs.
			If Not (Form Is Nothing) Then
				strDisplayAmount = CType(Form, frmReportSetupSales).cboDisplayAmount.Text
			Else
				Dim intDisplayAmount As Integer = GetSetting("DisplayAmount", 1)
				' Settings store the numeric ID, which is turned into the same description text
				' the form's combo would show, so the report receives text in both paths.
				strDisplayAmount = GetDisplayAmount(intDisplayAmount)

				blnIncludeReportCriteria = GetSetting("IncludeReportCriteria", False)
			End If

			Select Case FormatID
				Case SalesbyGroupTypeFormat.ByBookingDate
					report = New rptSalesByGroupType
					' Currency symbol ID 0 is passed for every layout.
					report.DataSource = LoadReportData(SalesbyGroupTypeFormat.ByBookingDate, 0)
					CType(report, rptSalesByGroupType).ReportComment = BuildReportComment("(Booking Dates)")
					CType(report, rptSalesByGroupType).DisplayAmount = strDisplayAmount

				Case SalesbyGroupTypeFormat.ByDateAdded
					report = New rptSalesByGroupType
					report.DataSource = LoadReportData(SalesbyGroupTypeFormat.ByDateAdded, 0)
					CType(report, rptSalesByGroupType).ReportComment = BuildReportComment("(Date Added)")
					CType(report, rptSalesByGroupType).DisplayAmount = strDisplayAmount

				Case SalesbyGroupTypeFormat.ByGroupTypeByCategory
					report = New rptSalesByGroupType_Category
					report.DataSource = LoadReportData(SalesbyGroupTypeFormat.ByGroupTypeByCategory, 0)
					' The category and resource layouts reuse the booking-date label, since they
					' run their own procedures rather than the date-added one.
					CType(report, rptSalesByGroupType_Category).ReportComment = BuildReportComment("(Booking Dates)")
					CType(report, rptSalesByGroupType_Category).DisplayAmount = strDisplayAmount

				Case SalesbyGroupTypeFormat.byGroupTypebyResource
					report = New rptSalesByGroupType_Resource
					report.DataSource = LoadReportData(SalesbyGroupTypeFormat.byGroupTypebyResource, 0)
					CType(report, rptSalesByGroupType_Resource).ReportComment = BuildReportComment("(Booking Dates)")
					CType(report, rptSalesByGroupType_Resource).DisplayAmount = strDisplayAmount

			End Select

			If blnIncludeReportCriteria = True Then
				' Margins are set before Run so the pages are laid out with them. The report must
				' be run before its Document has pages that the criteria pages can be added to.
				Dim mgn As New Margins(0.5, 0.25, 0.4, 0.25)
				report.PageSettings.Margins = mgn

				report.Run()

				Dim reportcriteria As ActiveReport = GetReportCriteriaReport(False, GetFormat(FormatID))
				reportcriteria.Run()
				' Criteria pages are added after the report's own pages, so they print at the end.
				report.Document.Pages.AddRange(reportcriteria.Document.Pages)
			End If

			Return report
		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' Registers the four layouts as Description/ID rows; each ID is the enum value that GetReport
	''' later reads back as FormatID.
	''' </summary>
	Protected Overrides Sub SetFormats()
		Try
			Dim dta As New DataTable("Data")
			dta.Columns.Add("Description", System.Type.GetType("System.String"))
			dta.Columns.Add("ID", System.Type.GetType("System.Int32"))

			AddFormat(dta, GetFormat(SalesbyGroupTypeFormat.ByBookingDate), SalesbyGroupTypeFormat.ByBookingDate)
			AddFormat(dta, GetFormat(SalesbyGroupTypeFormat.ByDateAdded), SalesbyGroupTypeFormat.ByDateAdded)
			AddFormat(dta, GetFormat(SalesbyGroupTypeFormat.ByGroupTypeByCategory), SalesbyGroupTypeFormat.ByGroupTypeByCategory)
			AddFormat(dta, GetFormat(SalesbyGroupTypeFormat.byGroupTypebyResource), SalesbyGroupTypeFormat.byGroupTypebyResource)

			Formats = New DataView(dta)
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' The returned text is both the layout's display name in Formats and the label handed to
	''' GetReportCriteriaReport; an unknown value gives an empty string.
	''' </summary>
	Private Function GetFormat(ByVal format As SalesbyGroupTypeFormat) As String
		Select Case format
			Case SalesbyGroupTypeFormat.ByBookingDate
				Return "By Booking Date"
			Case SalesbyGroupTypeFormat.ByDateAdded
				Return "By Date Added"
			Case SalesbyGroupTypeFormat.ByGroupTypeByCategory
				Return "By Category"
			Case SalesbyGroupTypeFormat.byGroupTypebyResource
				Return "By Resource"
			Case Else
				Return String.Empty
		End Select
	End Function
	''' <summary>
	''' Must run after Form has been created as a frmReportSetupSales, as ShowForm does. With
	''' ValueMember set to "ID", the combo's SelectedValue read in LoadReportData is the
	''' DisplayAmount integer 1, 2 or 3, while GetReport reads its Text.
	''' </summary>
	Private Sub SetDisplayAmount()
		Try
			Dim dta As New DataTable("Data")
			dta.Columns.Add("Description", System.Type.GetType("System.String"))
			dta.Columns.Add("ID", System.Type.GetType("System.Int32"))

			AddFormat(dta, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
			AddFormat(dta, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
			AddFormat(dta, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)

			Dim dv As New DataView(dta)
			CType(Form, frmReportSetupSales).cboDisplayAmount.DataSource = dv
			CType(Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
			CType(Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	Private Function GetDisplayAmount(ByVal display As DisplayAmount) As String
		Select Case display
			Case DisplayAmount.NetSales
				Return "Net Sales"
			Case DisplayAmount.GrossSales
				Return "Gross Sales"
			Case DisplayAmount.Discount
				Return "Discount"
			Case Else
				Return String.Empty
		End Select
	End Function
	''' <summary>
	''' Form is assigned before SetDisplayAmount so the cast inside it finds the new form, and the
	''' combo is filled before the form is shown.
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupSales(Me)
			Form.MdiParent = frmBase
			SetDisplayAmount()
			Form.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' Returns the rows for one layout, or Nothing after an error. As a side effect it leaves
	''' AnalysisSettings describing the same query, including procedure name, parameter collection,
	''' captions, key parameters and visible and money columns.
	''' </summary>
	Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intCurrencySymbolID As Integer) As DataView
		Dim dac As TELLERA.Common.DataAccessComponent = Nothing
		Try
			dac = New TELLERA.Common.DataAccessComponent
			Dim params As SqlParameterCollection = dac.ParameterCollection
			Dim dvw As DataView = Nothing
			Dim strSproc As String

			' These parameters are added for every layout and every connection path.
			params.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			params.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			params.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			params.Add("@UserID", SqlDbType.Int).Value = GetUserID()
			params.Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID

			Dim blnBookingStartsOnly, blnIncludeInactiveRooms, blnShowZero As Boolean
			Dim intDisplayAmount, intGroupID As Integer
			' Each option comes from the open form when there is one, otherwise from saved
			' settings with the defaults shown.
			If Not (Form Is Nothing) Then
				blnBookingStartsOnly = Form.BookingStartsOnly
				intDisplayAmount = CType(Form, frmReportSetupSales).cboDisplayAmount.SelectedValue
				blnIncludeInactiveRooms = Form.IncludeInactiveRooms
				intGroupID = CType(Form, frmReportSetupSales).GroupID
				blnShowZero = CType(Form, frmReportSetupSales).chkShowZeroAmounts.Checked
			Else
				' Without a form, BookingStartsOnly is read from settings, defaulting to True.
				blnBookingStartsOnly = GetSetting("BookingStartsOnly", True)
				intDisplayAmount = GetSetting("DisplayAmount", 1)
				blnIncludeInactiveRooms = GetSetting("IncludeInactiveRooms", False)
				intGroupID = GetSetting("GroupID", 0)

				blnShowZero = GetSetting("ShowZeroAmount", False)
			End If

			params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly
			params.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
			params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = blnIncludeInactiveRooms
			params.Add("@GroupID", SqlDbType.Int).Value = intGroupID

			strSproc = String.Empty

			' Parameters, columns and captions are cleared first because LoadReportData runs again
			' for each report, and the layout-specific Add calls below would otherwise accumulate.
			AnalysisSettings.OtherParameters.Clear()
			AnalysisSettings.ClearColumns()

			AnalysisSettings.Captions.Clear()
			AnalysisSettings.Captions.Add(New DXGridCaption("GroupTypeDescription", Variables.TELLERASettings.GroupTitleSingular & " Type"))
			AnalysisSettings.Captions.Add(New DXGridCaption("Amount", "Sales"))

			' Without a caller-supplied connection, the reporting database is set up for this
			' report type before ReportingDatabaseConnection is tested below.
			If (TempConnection Is Nothing) Then
				Functions.SetReportingDatabase(ReportType)
			End If

			Select Case intFormatID
				Case SalesbyGroupTypeFormat.ByBookingDate
					strSproc = "tellera_RPT_SalesbyGroupType"

					' The five XML filter lists are only added on the reporting-connection path.
					' When that connection is absent or a TempConnection was given, the procedure
					' runs on the default or temporary connection without them.
					If (TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing) OrElse (TempConnection IsNot Nothing) Then
						If (TempConnection Is Nothing) Then
							dvw = dac.Retrieve(strSproc, "CurrencyDescription, GroupTypeDescription", params)
						Else
							dvw = dac.Retrieve(TempConnection, strSproc, "CurrencyDescription, GroupTypeDescription", params)
						End If
					Else
						params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
						params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
						params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])
						dvw = dac.Retrieve(TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection, strSproc, "CurrencyDescription, GroupTypeDescription", params)
					End If

					' The money column is the last visible one, at zero-based index ColumnsVisible
					' - 1: 2 and 1 here, 3 and 2 for category, 4 and 3 for resource.
					AnalysisSettings.ColumnsVisible = 2
					AnalysisSettings.MoneyColumns.Add(1)
					' Each AnalysisParameter pairs a procedure parameter with the row column whose
					' value feeds it; deeper layouts add one per extra grouping level.
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@GroupTypeID", "GroupTypeID", SqlDbType.Int))

				Case SalesbyGroupTypeFormat.ByDateAdded
					strSproc = "tellera_RPT_SalesbyGroupType_DateAdded"

					If (TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing) OrElse (TempConnection IsNot Nothing) Then
						If (TempConnection Is Nothing) Then
							dvw = dac.Retrieve(strSproc, "CurrencyDescription, GroupTypeDescription", params)
						Else
							dvw = dac.Retrieve(TempConnection, strSproc, "CurrencyDescription, GroupTypeDescription", params)
						End If
					Else
						params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
						params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
						params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						dvw = dac.Retrieve(TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection, strSproc, "CurrencyDescription, GroupTypeDescription", params)
					End If

					AnalysisSettings.ColumnsVisible = 2
					AnalysisSettings.MoneyColumns.Add(1)
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@GroupTypeID", "GroupTypeID", SqlDbType.Int))

				Case SalesbyGroupTypeFormat.ByGroupTypeByCategory
					strSproc = "tellera_RPT_SalesbyGroupType_Category"

					If (TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing) OrElse (TempConnection IsNot Nothing) Then
						If (TempConnection Is Nothing) Then
							dvw = dac.Retrieve(strSproc, "CurrencyDescription, GroupTypeDescription, CategoryDescription", params)
						Else
							dvw = dac.Retrieve(TempConnection, strSproc, "CurrencyDescription, GroupTypeDescription, CategoryDescription", params)
						End If
					Else
						params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
						params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
						params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						dvw = dac.Retrieve(TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection, strSproc, "CurrencyDescription, GroupTypeDescription, CategoryDescription", params)
					End If

					AnalysisSettings.ColumnsVisible = 3
					AnalysisSettings.MoneyColumns.Add(2)
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@GroupTypeID", "GroupTypeID", SqlDbType.Int))
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@CategoryID", "CategoryID", SqlDbType.Int))
					' Extra captions are added only for the grouping columns this layout returns.
					AnalysisSettings.Captions.Add(New DXGridCaption("CategoryDescription", "Category"))

				Case SalesbyGroupTypeFormat.byGroupTypebyResource
					strSproc = "tellera_RPT_SalesbyGroupType_Resource"

					If (TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing) OrElse (TempConnection IsNot Nothing) Then
						If (TempConnection Is Nothing) Then
							dvw = dac.Retrieve(strSproc, "CurrencyDescription, GroupTypeDescription, CategoryDescription, ResourceDescription", params)
						Else
							dvw = dac.Retrieve(TempConnection, strSproc, "CurrencyDescription, GroupTypeDescription, CategoryDescription, ResourceDescription", params)
						End If
					Else
						params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
						params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
						params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
						params.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

						dvw = dac.Retrieve(TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection, strSproc, "CurrencyDescription, GroupTypeDescription, CategoryDescription, ResourceDescription", params)
					End If

					AnalysisSettings.ColumnsVisible = 4
					AnalysisSettings.MoneyColumns.Add(3)
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@GroupTypeID", "GroupTypeID", SqlDbType.Int))
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@CategoryID", "CategoryID", SqlDbType.Int))
					AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@ResourceID", "ResourceID", SqlDbType.Int))
					AnalysisSettings.Captions.Add(New DXGridCaption("CategoryDescription", "Category"))
					AnalysisSettings.Captions.Add(New DXGridCaption("ResourceDescription", "Resource"))
			End Select

			' Parameters holds the same collection that was sent to the query, including the XML
			' lists when the reporting path added them.
			AnalysisSettings.StoredProcedure = strSproc
			AnalysisSettings.Parameters = params

			' Zero rows are hidden only through the view's RowFilter; the underlying table still
			' contains them.
			If Not (blnShowZero) Then
				dvw.RowFilter = "Amount <> 0"
			End If

			' The data component is disposed here on success and in the Catch block on failure, so
			' both exits release it.
			dac.Dispose()
			dac = Nothing
			params = Nothing

			Return dvw
		Catch ex As Exception
			ErrorHandler(ex)
			If dac IsNot Nothing Then dac.Dispose()
			Return Nothing
		End Try
	End Function

End Class
