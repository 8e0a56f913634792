' Builds the Sales by Booking report and its analysis-grid setup from booking sales data. Options
' come from one of two places: the open frmReportSetupSales controls when Form is set, or saved
' settings read through GetSetting when it is not. ShowForm creates that form and fills its
' display-amount list. GetReport reads the options and calls LoadReportData, which runs
' tellera_RPT_SalesbyBooking, filters the rows and leaves the parameters in AnalysisSettings.
' GetReport then binds the rows to rptSalesByBooking and can append criteria pages.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class SalesbyBooking
    Inherits TELLERA.Common.BaseObjects.ReportSetup
''' <summary>
''' Standard (1) is the only format, and it is the ID stored in Formats. GetReport and
''' LoadReportData cast FormatID back to this enum.
''' </summary>
Public Enum SalesbyBookingFormat
Standard = 1
End Enum
Private Enum DisplayAmount
NetSales = 1
GrossSales = 2
Discount = 3
End Enum
''' <summary>
''' Delegates with setup ID 0 and no connection, so data goes through the reporting database path.
''' </summary>
Public Sub New()
Me.New(0, Nothing)
End Sub

''' <summary>
''' Any exception here is passed to ErrorHandler, so the object can be left with only part of its
''' setup.
''' </summary>
Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
Try
Me.ReportType = Constants.ReportType.SalesByBooking
Me.Title = "Sales by Booking"
Me.ReportSetupID = reportSetupID
' When a connection is given, LoadReportData and the group lookup in BuildReportComment use it
' instead of the shared reporting connection.
Me.TempConnection = connection

Me.UseBuildings = True
Me.UseCategories = True
Me.UseStatuses = True
Me.UseGroupTypes = True
Me.UseEventTypes = True

Me.ShowStatusBookedSpace = True
Me.ShowStatusInfoOnly = True
Me.ShowStatusCanceled = True
Me.ShowStatusWait = True

Me.ShowCategoryCAT = True
Me.ShowCategoryRES = True
Me.ShowCategoryROM = True
Me.ShowCategoryRSO = True

Me.GetData()

Me.AnalysisSettings.IDLevel = Constants.AnalysisIDLevel.Booking
' The money, date and time entries below are zero-based indexes into these 14 visible columns: 13
' is money, 0 is a date, and 1 and 2 are times.
Me.AnalysisSettings.ColumnsVisible = 14


'money columns
Me.AnalysisSettings.MoneyColumns.Add(13)

'date columns
Me.AnalysisSettings.DateColumns.Add(0)

'time columns
Me.AnalysisSettings.TimeColumns.Add(1)
Me.AnalysisSettings.TimeColumns.Add(2)

'captions
Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupName", Variables.TELLERASettings.GroupTitleSingular))
Me.AnalysisSettings.Captions.Add(New DXGridCaption("RoomDescription", "Location"))
Me.AnalysisSettings.Captions.Add(New DXGridCaption("BillingReference", Variables.TELLERASettings.BillingReferenceTitleSingular))
Me.AnalysisSettings.Captions.Add(New DXGridCaption("PONumber", Variables.TELLERASettings.PONumberTitle))
Me.AnalysisSettings.Captions.Add(New DXGridCaption("BookingAmount", "Sales"))

'additional parameters
Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BookingID", "BookingID", SqlDbType.Int))

Catch ex As Exception
TELLERA.Common.Globals.Functions.ErrorHandler(ex)
End Try
End Sub

''' <summary>
''' Dates are compared after short-date formatting, so two values on the same day with different
''' times print as one date. For example, a same-day range with group 7 named "Alumni" and the
''' comment "Draft" gives "Reporting Period: &lt;date&gt; - Alumni", then two line breaks, then
''' "Draft".
''' </summary>
Private Function BuildReportComment(ByVal strDateType As String) As String
Dim str As String
If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
str = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
Else
str = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
End If
If Len(strDateType) > 0 Then
str = str & " " & strDateType
End If
Dim reportComment As String = String.Empty
Dim groupName As String = String.Empty
Dim id As Integer
If (Not Me.Form Is Nothing) Then
' The form supplies the group name directly, so no database lookup is made here.
reportComment = CType(Me.Form, frmReportSetupSales).ReportComment
id = CType(Me.Form, frmReportSetupSales).GroupID
groupName = CType(Me.Form, frmReportSetupSales).GroupName
Else
reportComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
id = CType(Me.GetSetting("GroupID", 0), Integer)
If id > 0 Then
	Dim cmp As New DataAccessComponent()
	Dim rd As DataTableReader
	' The name is looked up only for a saved GroupID above 0. If no row matches, groupName stays
	' empty and the suffix becomes " - ".
	rd = cmp.ExecuteReader(Me.TempConnection, "SELECT GroupName FROM dbo.tblGroup WHERE ID = " & id)
	If rd.Read() Then
		groupName = CType(rd("GroupName"), String)
	End If
	rd.Close()
	cmp.Dispose()
	rd = Nothing
End If
End If

' Only a selected group (ID above 0) adds the group suffix.
If id > 0 Then
str &= " - " & groupName
End If

If Len(reportComment) > 0 Then
str = str & ControlChars.CrLf & ControlChars.CrLf & reportComment
End If
Return str
End Function

''' <summary>
''' includeCriteria is set only on the saved-settings path, so criteria pages are never appended
''' when the report runs from the form. When built from settings, the display amount comes from
''' GetDisplayAmount; an ID outside 1 to 3 gives an empty string.
''' </summary>
Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
Try
Dim oReport As DataDynamics.ActiveReports.ActiveReport = Nothing
Dim strDisplayAmount As String
Dim bShowDetail As Boolean
Dim intDisplayAmount As Integer
Dim includeCriteria As Boolean

If Not Me.Form Is Nothing Then
	strDisplayAmount = CType(Me.Form, frmReportSetupSales).cboDisplayAmount.Text
	bShowDetail = CType(Me.Form, frmReportSetupSales).chkShowDetail.Checked
Else
	intDisplayAmount = CType(Me.GetSetting("DisplayAmount", 1), Integer)
	strDisplayAmount = GetDisplayAmount(CType(intDisplayAmount, DisplayAmount))
	bShowDetail = CType(Me.GetSetting("ShowDetails", False), Boolean)
	includeCriteria = CType(Me.GetSetting("IncludeReportCriteria", False), Boolean)
End If

' Only Standard builds a report. Any other FormatID leaves oReport as Nothing, and that is what is
' returned unless criteria are requested, in which case the exception is handled and Nothing is
' returned.
Select Case CType(Me.FormatID, SalesbyBookingFormat)
	Case SalesbyBookingFormat.Standard
		oReport = New rptSalesByBooking()
		' Currency symbol ID 0 is passed.
		oReport.DataSource = Me.LoadReportData(SalesbyBookingFormat.Standard, 0)
		CType(oReport, rptSalesByBooking).ReportComment = Me.BuildReportComment(String.Empty)
		CType(oReport, rptSalesByBooking).DisplayAmount = strDisplayAmount
		' Hiding the Detail section leaves only the other sections showing.
		oReport.Sections("Detail").Visible = bShowDetail

End Select

' The main report must be run first so its Document has pages. The criteria report's pages are
' then added after them.
If includeCriteria Then
	Dim margins As New DataDynamics.ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
	oReport.PageSettings.Margins = margins
	oReport.Run()
	Dim rCriteria As DataDynamics.ActiveReports.ActiveReport = Me.GetReportCriteriaReport(False, GetFormat(CType(Me.FormatID, SalesbyBookingFormat)))
	rCriteria.Run()
	oReport.Document.Pages.AddRange(rCriteria.Document.Pages)
End If

Return oReport
Catch ex As Exception
TELLERA.Common.Globals.Functions.ErrorHandler(ex)
Return Nothing
End Try
End Function

''' <summary>
''' Formats gets a single row, so the format choice always resolves to Standard.
''' </summary>
Protected Overrides Sub SetFormats()
Try
Dim dt As New DataTable("Data")
dt.Columns.Add("Description", Type.GetType("System.String"))
dt.Columns.Add("ID", Type.GetType("System.Int32"))

' The ID is the enum value, so FormatID casts back to SalesbyBookingFormat in GetReport.
Me.AddFormat(dt, GetFormat(SalesbyBookingFormat.Standard), SalesbyBookingFormat.Standard)
Me.Formats = New DataView(dt)

Catch ex As Exception
TELLERA.Common.Globals.Functions.ErrorHandler(ex)
End Try
End Sub

''' <summary>
''' This is the caption for both the format list and the criteria report. Unknown values give an
''' empty string.
''' </summary>
Private Function GetFormat(ByVal format As SalesbyBookingFormat) As String
Select Case format
Case SalesbyBookingFormat.Standard
	Return "Standard"
Case Else
	Return String.Empty
End Select

End Function

''' <summary>
''' Requires Form to already be a frmReportSetupSales; ShowForm calls this after creating the form
''' and before showing it.
''' </summary>
Private Sub SetDisplayAmount()
Try
Dim dt As New DataTable("Data")
dt.Columns.Add("Description", Type.GetType("System.String"))
dt.Columns.Add("ID", Type.GetType("System.Int32"))

' The IDs are the DisplayAmount values, and the selected ID is sent as
' @DisplayAmount.
Me.AddFormat(dt, GetDisplayAmount(DisplayAmount.NetSales), DisplayAmount.NetSales)
Me.AddFormat(dt, GetDisplayAmount(DisplayAmount.GrossSales), DisplayAmount.GrossSales)
Me.AddFormat(dt, GetDisplayAmount(DisplayAmount.Discount), DisplayAmount.Discount)
Dim dv As New DataView(dt)

CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DataSource = dv
CType(Me.Form, frmReportSetupSales).cboDisplayAmount.DisplayMember = "Description"
CType(Me.Form, frmReportSetupSales).cboDisplayAmount.ValueMember = "ID"

Catch ex As Exception
TELLERA.Common.Globals.Functions.ErrorHandler(ex)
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
''' The form is created before the flags and the display-amount list are set, because they all act
''' on that instance.
''' </summary>
Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
Try
Me.Form = New frmReportSetupSales(Me)
Me.Form.MdiParent = frmBase
CType(Me.Form, frmReportSetupSales).EnableNoCharges = True
CType(Me.Form, frmReportSetupSales).EnableShowDetails = True
SetDisplayAmount()
Me.Form.Show()
Catch ex As Exception
TELLERA.Common.Globals.Functions.ErrorHandler(ex)
End Try
End Sub

''' <summary>
''' Parameters are added in a fixed order: dates, setup, user and currency first, then the option
''' values, then the XML filters only on the reporting-database path. The final parameter set is
''' saved to AnalysisSettings.
''' </summary>
Private Function LoadReportData(ByVal intFormatID As Integer, ByVal intCurrencySymbolID As Integer) As DataView
Dim cmp As New DataAccessComponent()
Try
Dim cmd As SqlParameterCollection

Dim odv As DataView = Nothing
cmd = cmp.ParameterCollection
cmd.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
cmd.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
cmd.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
cmd.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
cmd.Add("@CurrencySymbolID", SqlDbType.Int).Value = intCurrencySymbolID

Dim bookingStartsOnly As Boolean
Dim intDisplayAmount As Integer
Dim showInactive As Boolean
Dim groupID As Integer
Dim showZeroAmounts As Boolean
Dim noCharges As Boolean

If (Not Me.Form Is Nothing) Then
	bookingStartsOnly = Me.Form.BookingStartsOnly
	intDisplayAmount = CType(CType(Me.Form, frmReportSetupSales).cboDisplayAmount.SelectedValue, Integer)
	showInactive = Me.Form.IncludeInactiveRooms
	groupID = CType(Me.Form, frmReportSetupSales).GroupID
	showZeroAmounts = CType(Me.Form, frmReportSetupSales).chkShowZeroAmounts.Checked
	noCharges = CType(Me.Form, frmReportSetupSales).chkNoCharges.Checked
Else
	' From saved settings, @BookingStartsOnly defaults to True.
	bookingStartsOnly = CType(Me.GetSetting("BookingStartsOnly", True), Boolean)
	intDisplayAmount = CType(Me.GetSetting("DisplayAmount", 1), Integer)
	showInactive = CType(Me.GetSetting("IncludeInactiveRooms", False), Boolean)
	groupID = CType(Me.GetSetting("GroupID", 0), Integer)
	showZeroAmounts = CType(Me.GetSetting("ShowZeroAmount", False), Boolean)
	noCharges = CType(Me.GetSetting("IncludeZeroCharges", False), Boolean)
End If

cmd.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bookingStartsOnly
cmd.Add("@DisplayAmount", SqlDbType.Int).Value = intDisplayAmount
cmd.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = showInactive
cmd.Add("@GroupID", SqlDbType.Int).Value = groupID

'XML parameters
Dim proc As String = "tellera_RPT_SalesbyBooking"

' The reporting database is chosen only when no connection was supplied.
If TempConnection Is Nothing Then
	Functions.SetReportingDatabase(Me.ReportType)
End If

Select Case CType(intFormatID, SalesbyBookingFormat)
	Case SalesbyBookingFormat.Standard
		' The XML filter lists are added only when the shared reporting connection exists and no
		' connection was supplied. The other two branches call the procedure without them. All
		' three branches pass the same sort string.
		If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
			If Me.TempConnection Is Nothing Then
				odv = cmp.Retrieve(proc, "CurrencyDescription, Date, TimeEventStart, BookingID, Category", cmd)
			Else
				odv = cmp.Retrieve(Me.TempConnection, proc, "CurrencyDescription, Date, TimeEventStart, BookingID, Category", cmd)
			End If
		Else
			cmd.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.Building)
			cmd.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.Status)
			cmd.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.EventType)
			cmd.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.GroupType)
			cmd.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.Category)
			odv = cmp.Retrieve(DataAccessComponent.ReportingDatabaseConnection, proc, "CurrencyDescription, Date, TimeEventStart, BookingID, Category", cmd)
		End If
End Select

' Storing the collection and the procedure name lets the analysis grid run the same query again.
Me.AnalysisSettings.Parameters = cmd
Me.AnalysisSettings.StoredProcedure = proc

cmp.Dispose()
' Setting cmp to Nothing keeps the Finally block from disposing it a second time. If an exception
' happens, Finally disposes it instead.
cmp = Nothing
cmd = Nothing

' Without no-charge rows, rows whose Charges is zero are dropped. The
' zero-amount check below appends to this filter rather than replacing it, so both
' conditions apply together.
If Not noCharges Then
	odv.RowFilter = "Charges <> 0"
End If

' With both boxes unchecked, the filter becomes "Charges <> 0 AND Amount <> 0". With only
' no-charges checked, it is just "Amount <> 0".
If Not showZeroAmounts Then
	If odv.RowFilter = String.Empty Then
		odv.RowFilter = "Amount <> 0"
	Else
		odv.RowFilter &= " AND Amount <> 0"
	End If
End If

Return odv

Catch ex As Exception
TELLERA.Common.Globals.Functions.ErrorHandler(ex)
Return Nothing
Finally
If cmp IsNot Nothing Then cmp.Dispose()
End Try
End Function

End Class
