' Builds the Sales by Category report. The constructor turns on the filters and analysis settings.
' ShowForm opens the setup form and fills its amount picker. GetReport picks a data loader and a
' header comment from FormatID. LoadReportData runs one of two stored procedures and returns a
' sorted, optionally filtered view. Every option is read from the setup form when Form is set, and
' from saved settings otherwise, so ShowForm decides which source the later calls use.
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Public Class SalesbyCategory
	Inherits TELLERA.Common.BaseObjects.ReportSetup
	''' <summary>
	''' Stored as FormatID. It chooses the stored procedure and the header caption, and GetReport
	''' handles only these two values.
	''' </summary>
	Public Enum SalesbyCategoryFormat
		ByBookingDate = 1
		ByDateAdded = 2
	End Enum

	Private Enum DisplayAmount
		NetSales = 1
		GrossSales = 2
		Discount = 3
	End Enum

	Public Sub New()
		' Delegates with setup ID 0 and no connection, so the report uses the reporting database
		' chosen in LoadReportData.
		Me.New(0)
	End Sub

	''' <summary>
	''' Any exception goes to ErrorHandler, so the steps after the failing line, including the
	''' analysis settings, are not applied.
	''' </summary>
	Public Sub New(Optional ByVal intReportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
		Try
			ReportType = ReportType.SalesbyCategory
			Title = "Sales by Category"
			ReportSetupID = intReportSetupID
			' When this is not Nothing, LoadReportData queries this connection and skips
			' SetReportingDatabase.
			TempConnection = connection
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

			'Settings for AnalysisServices
			AnalysisSettings.ColumnsVisible = 7
			' Column 6 of the seven visible analysis columns is shown as money.
			AnalysisSettings.MoneyColumns.Add(6)
			AnalysisSettings.IDLevel = AnalysisIDLevel.Categories
			AnalysisSettings.Captions.Add(New DXGridCaption("Amount", "Sales"))
			AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@CategoryID", "CategoryID", SqlDbType.Int))
			AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@ServeTypeID", "ServeTypeID", SqlDbType.Int))
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Combines the period line, the date-type label, an optional group suffix and the user's
	''' free-text comment into the report header.
	''' </summary>
	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strComment As String
		' The dates are compared as formatted short-date strings, so two times on the same day
		' print as one date instead of a range.
		If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
		End If
		If Len(strDateType) > 0 Then
			strComment &= " " & strDateType
		End If
		Dim strTempComment As String = String.Empty
		Dim strGroup As String = String.Empty
		Dim groupID As Integer
		If (Not Form Is Nothing) Then
			strTempComment = CType(Form, frmReportSetupSales).ReportComment
			groupID = CType(Form, frmReportSetupSales).GroupID
			strGroup = CType(Form, frmReportSetupSales).GroupName
		Else
			strTempComment = GetSetting("ReportComment", "")
			groupID = GetSetting("GroupID", 0)
			If groupID > 0 Then
				Dim dao As New DataAccessComponent
				' The group name is looked up by the saved integer ID. If no row matches, strGroup
				' stays empty, yet the " - " suffix is still added because groupID is above zero.
				Dim reader As DataTableReader = dao.ExecuteReader(TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & groupID)
				If reader.Read Then
					strGroup = reader("GroupName")
				End If
				reader.Close()
				dao.Dispose()
				reader = Nothing
			End If
		End If

		' Only a group ID above zero adds the group suffix. A GroupID of 0, the settings default,
		' adds nothing.
		If groupID > 0 Then
			strComment &= " - " & strGroup
		End If


		If Len(strTempComment) > 0 Then
			' A blank line separates the user's comment from the period line.
			strComment &= vbNewLine & vbNewLine & strTempComment
		End If
		Return strComment
	End Function

	Public Overrides Function GetReport() As ActiveReport
		Try
			Dim report As ActiveReport = Nothing
			Dim strDisplayAmount As String
			Dim includeReportCriteria As Boolean

			' includeReportCriteria is read only from settings. On the form path it stays False,
			' so no criteria pages are added.
			If (Not Form Is Nothing) Then
				strDisplayAmount = CType(CType(Form, frmReportSetupSales).cboDisplayAmount, ComboBox).Text
			Else
				Dim intDisplayAmount As Integer = GetSetting("DisplayAmount", 1)
				strDisplayAmount = GetDisplayAmount(intDisplayAmount)
				includeReportCriteria = GetSetting("IncludeReportCriteria", False)
			End If


			report = New rptSalesByCategory
			CType(report, rptSalesByCategory).DisplayAmount = strDisplayAmount


			' Any FormatID other than the two formats leaves the DataSource and comment unset.
			Select Case FormatID
				Case SalesbyCategoryFormat.ByBookingDate
					report.DataSource = LoadReportData(SalesbyCategoryFormat.ByBookingDate)
					CType(report, rptSalesByCategory).ReportComment = BuildReportComment("(Booking Dates)")
				Case SalesbyCategoryFormat.ByDateAdded
					report.DataSource = LoadReportData(SalesbyCategoryFormat.ByDateAdded)
					CType(report, rptSalesByCategory).ReportComment = BuildReportComment("(Date Added)")
			End Select

			' The main report runs first with tighter margins. The criteria report then runs
			' separately, and its pages are appended after the report's pages.
			If includeReportCriteria Then
				Dim criteriaMargins As Margins = New Margins(0.5F, 0.25F, 0.4F, 0.25F)
				report.PageSettings.Margins = criteriaMargins
				report.Run()
				Dim criteriaReport As ActiveReport = GetReportCriteriaReport(False, GetFormat(FormatID))

				criteriaReport.Run()
				report.Document.Pages.AddRange(criteriaReport.Document.Pages)
			End If

			Return report
		Catch ex As Exception
			ErrorHandler(ex)
			' Callers receive Nothing when anything above throws.
			Return Nothing
		End Try

	End Function

	''' <summary>
	''' Fills the format picker with a Description/ID table. The IDs match SalesbyCategoryFormat, so
	''' the chosen value can be used directly as FormatID.
	''' </summary>
	Protected Overrides Sub SetFormats()
		Try
			Dim table As DataTable = New DataTable("Data")
			table.Columns.Add("Description", System.Type.GetType("System.String"))
			table.Columns.Add("ID", System.Type.GetType("System.Int32"))

			AddFormat(table, GetFormat(SalesbyCategoryFormat.ByBookingDate), SalesbyCategoryFormat.ByBookingDate)
			AddFormat(table, GetFormat(SalesbyCategoryFormat.ByDateAdded), SalesbyCategoryFormat.ByDateAdded)

			Formats = New DataView(table)
		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Private Function GetFormat(ByVal format As SalesbyCategoryFormat) As String
		Select Case format
			Case SalesbyCategoryFormat.ByBookingDate
				Return "By Booking Date"
			Case SalesbyCategoryFormat.ByDateAdded
				Return "By Date Added"
		End Select
		' Unknown formats give an empty caption.
		Return String.Empty
	End Function

	''' <summary>
	''' Binds the display-amount combo so that SelectedValue yields the DisplayAmount ID read in
	''' LoadReportData. This needs Form to already be a frmReportSetupSales.
	''' </summary>
	Private Sub SetDisplayAmount()
		Try
			Dim table As DataTable = New DataTable("Data")
			table.Columns.Add("Description", System.Type.GetType("System.String"))
			table.Columns.Add("ID", System.Type.GetType("System.Int32"))

			AddFormat(table, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
			AddFormat(table, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
			AddFormat(table, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)

			Dim view As DataView = New DataView(table)
			CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DataSource = view
			CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
			CType(Me.Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"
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
		End Select
		Return String.Empty
	End Function

	Public Overrides Sub ShowForm(ByVal frmBase As Form)
		Try
			' The form must exist before SetDisplayAmount, which casts Me.Form.
			Me.Form = New frmReportSetupSales(Me)
			Form.MdiParent = frmBase
			SetDisplayAmount()
			Form.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Builds the parameter set, picks the stored procedure from the format, and retrieves rows
	''' sorted by currency, category and service type.
	''' </summary>
	Private Function LoadReportData(ByVal intFormatID As Integer, Optional ByVal intCurrencySymbolID As Integer = 0) As DataView
		Dim dao As New DataAccessComponent
		Try
			Dim parameters As SqlParameterCollection = dao.ParameterCollection
			Dim dv As DataView = Nothing

			parameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			parameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			parameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			parameters.Add("@UserID", SqlDbType.Int).Value = GetUserID()
			' GetReport never passes a currency, so this is always 0 from the calls shown.
			parameters.Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID
			Dim startsOnly As Boolean
			Dim intDisplayAmount As Integer
			Dim includeInactiveRooms As Boolean
			Dim groupID As Integer
			Dim showZeroAmounts As Boolean
			If (Not Form Is Nothing) Then
				startsOnly = Form.BookingStartsOnly
				' This is the ID bound by SetDisplayAmount, not the text shown in the combo.
				intDisplayAmount = CType(Form, frmReportSetupSales).cboDisplayAmount.SelectedValue
				includeInactiveRooms = Form.IncludeInactiveRooms
				groupID = CType(Form, frmReportSetupSales).GroupID
				showZeroAmounts = CType(Form, frmReportSetupSales).chkShowZeroAmounts.Checked
			Else
				' Without a form, the booking-starts-only option is read from settings, defaulting
				' to True.
				startsOnly = GetSetting("BookingStartsOnly", True)
				intDisplayAmount = GetSetting("DisplayAmount", 1)
				includeInactiveRooms = GetSetting("IncludeInactiveRooms", False)
				groupID = GetSetting("GroupID", 0)
				showZeroAmounts = GetSetting("ShowZeroAmount", False)
			End If

			parameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = startsOnly
			parameters.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
			parameters.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = includeInactiveRooms
			parameters.Add("@GroupID", SqlDbType.Int).Value = groupID

			Dim sproc As String = String.Empty
			' Any other format ID leaves sproc empty.
			Select Case intFormatID
				Case SalesbyCategoryFormat.ByBookingDate
					sproc = "tellera_RPT_SalesbyCategory"
				Case SalesbyCategoryFormat.ByDateAdded
					sproc = "tellera_RPT_SalesbyCategory_DateAdded"
			End Select

			' The analysis settings get this same collection, so the XML list parameters added
			' below also appear there.
			AnalysisSettings.Parameters = parameters
			AnalysisSettings.StoredProcedure = sproc

			' The reporting database is selected only when no explicit connection was given.
			If TempConnection Is Nothing Then
				SetReportingDatabase(ReportType)
			End If

			' There are three paths. With no reporting-database connection, the default connection
			' is used. With a temporary connection, that connection is used. Otherwise the
			' reporting database is queried, and it also receives the filter lists as XML.
			If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
				If TempConnection Is Nothing Then
					dv = dao.Retrieve(sproc, "CurrencyDescription, CategoryDescription, ServiceTypeDescription", parameters)
				Else
					dv = dao.Retrieve(TempConnection, sproc, "CurrencyDescription, CategoryDescription, ServiceTypeDescription", parameters)
				End If
			Else
				parameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
				parameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
				parameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
				parameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
				parameters.Add("@CategoryList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Category])

				dv = dao.Retrieve(DataAccessComponent.ReportingDatabaseConnection, sproc, "CurrencyDescription, CategoryDescription, ServiceTypeDescription", parameters)
			End If

			If Not showZeroAmounts Then
				' With Show Zero Amounts off, rows whose Amount is 0 are hidden by the view's
				' filter. They remain in the underlying table.
				dv.RowFilter = "Amount <> 0"
			End If

			' On success dao is cleared here, so the Finally block does not dispose it a second
			' time.
			dao.Dispose()
			dao = Nothing
			parameters = Nothing

			Return dv
		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		Finally
			' This covers an exception thrown before the explicit Dispose above, which would
			' otherwise leave the data component undisposed.
			If dao IsNot Nothing Then dao.Dispose()
		End Try

	End Function

End Class
