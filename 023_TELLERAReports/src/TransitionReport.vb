' Builds the Transition Report together with the setup worksheet rows for its subreport. ShowForm
' creates the setup form, and ShowForm must run first because the later steps read that form: its
' day check boxes, detail box, highlight days and comment. GetReport sets the header comment, the
' subreport DataView from LoadSetupWorksheetDetails and the detail switch, then assigns the main
' rows from ReportData. Both queries share the date range, report setup ID and user ID. Only
' ReportData goes through the reporting database choice and the XML filter lists.
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess

''' <summary>
''' Room changeover report with one Standard layout. The main rows come from
''' tellera_RPT_TransistionReport, and setup worksheet details feed a subreport.
''' </summary>
Public Class TransitionReport
	Inherits Common.BaseObjects.ReportSetup

#Region " Constructors "

	''' <summary>
	''' Enables the building, status, room type, event type and category filters, plus two status
	''' choices and six category choices. All of these are set before GetData runs.
	''' </summary>
	Public Sub New()
		Try

			ReportType = Common.Constants.ReportType.[TransitionReport]

			Title = "Transition Report"

			UseBuildings = True
			UseStatuses = True
			UseRoomTypes = True
			UseEventTypes = True
			UseCategories = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			ShowCategoryRES = True
			ShowCategoryRSO = True
			ShowCategoryCAT = True
			ShowCategoryACT = True
			ShowCategoryATT = True
			ShowCategoryNOT = True

			GetData()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region "Enumerated Types"
	''' <summary>
	''' The only value. SetFormats lists it with ID 1, and ReportData uses it to choose the sort
	''' order.
	''' </summary>
	Public Enum ReportFormat As Integer
		Standard = 1
	End Enum
#End Region


#Region " Methods "

#Region " Overrides "

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

		Try

			Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

			Select Case CType(FormatID, ReportFormat)
				Case ReportFormat.Standard
					rpt = New rptTransitionReport
					' ShowDetails is taken from the form's chkShowDetail box.
					CType(rpt, rptTransitionReport).ReportComment = BuildReportComment(String.Empty)
					CType(rpt, rptTransitionReport).SubReportData = LoadSetupWorksheetDetails()
					CType(rpt, rptTransitionReport).ShowDetails = CType(CType(Form, frmReportSetupTransistionReport).chkShowDetail, CheckBox).Checked
			End Select

			' This assignment sits outside the Select. A FormatID other than Standard leaves rpt
			' as Nothing, so the assignment throws and the catch returns Nothing.
			rpt.DataSource = ReportData(FormatID)

			Return rpt

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try

	End Function
	Protected Overrides Sub SetFormats()

		Try

			Dim oTable As New DataTable("Data")
			oTable.Columns.Add("Description", Type.GetType("System.String"))
			oTable.Columns.Add("ID", Type.GetType("System.Int32"))

			AddFormat(oTable, "Standard", CInt(ReportFormat.Standard))

			Formats = New DataView(oTable)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub
	''' <summary>
	''' Turns off required categories, specific times and report comment entry before the form is
	''' shown. BuildReportComment still appends whatever ReportComment holds.
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

		Try

			Form = New frmReportSetupTransistionReport(Me)

			CType(Form, Form).MdiParent = frmBase
			Form.CategoriesRequired = False
			CType(Form, frmReportSetupTransistionReport).UseSpecificTimes = False
			CType(Form, frmReportSetupTransistionReport).UseReportComment = False
			CType(Form, Form).Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

#Region " Helper Functions "

	''' <summary>
	''' Shows one date when the start and end look the same in the user's short date format, and
	''' 'start thru end' otherwise. Any form comment follows after a blank line.
	''' </summary>
	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strReportComment As String

		If Format$(StartDate, TELLERAUser.FormatDateShort) = Format$(EndDate, TELLERAUser.FormatDateShort) Then
			strReportComment = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort)
		Else
			strReportComment = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format$(EndDate, TELLERAUser.FormatDateShort)
		End If

		If strDateType <> String.Empty Then
			strReportComment = strReportComment & " " & strDateType
		End If

		If CType(Form, frmReportSetupTransistionReport).ReportComment <> String.Empty Then
			strReportComment = strReportComment & ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupTransistionReport).ReportComment
		End If

		Return strReportComment

	End Function

	Private Function ReportData(ByVal intFormatID As Integer) As DataView
		Dim objData As Common.DataAccessComponent = Nothing
		Try

			objData = New Common.DataAccessComponent
			Dim cmdToExecute As SqlParameterCollection = objData.ParameterCollection
			Dim dvData As DataView
			Dim strSort As String = String.Empty

			cmdToExecute.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			cmdToExecute.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			cmdToExecute.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			cmdToExecute.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			cmdToExecute.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly
			' chkDay1 through chkDay7 map to Sunday through Saturday. VB converts True to -1, so a
			' checked box is sent as -1 and an unchecked box as 0.
			cmdToExecute.Add("@IncludeSunday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay1, CheckBox).Checked))
			cmdToExecute.Add("@IncludeMonday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay2, CheckBox).Checked))
			cmdToExecute.Add("@IncludeTuesday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay3, CheckBox).Checked))
			cmdToExecute.Add("@IncludeWednesday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay4, CheckBox).Checked))
			cmdToExecute.Add("@IncludeThursday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay5, CheckBox).Checked))
			cmdToExecute.Add("@IncludeFriday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay6, CheckBox).Checked))
			cmdToExecute.Add("@IncludeSaturday", SqlDbType.Int).Value = CInt(CBool(CType(CType(Form, frmReportSetupTransistionReport).chkDay7, CheckBox).Checked))

			' For any other format, strSort is passed to Retrieve as an empty string.
			Select Case CType(intFormatID, ReportFormat)
				Case ReportFormat.Standard
					strSort = "Building, Floor, Room, Date, PreviousGroup"
			End Select

			Functions.SetReportingDatabase(Me.ReportType)

			' The building, status, event type and room type filters are sent as XML only when
			' there is a reporting connection. The call on the default connection gets none of
			' them.
			If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
				dvData = objData.Retrieve("tellera_RPT_TransistionReport", strSort, cmdToExecute)
			Else
				cmdToExecute.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
				cmdToExecute.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
				cmdToExecute.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
				cmdToExecute.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[RoomType])

				dvData = objData.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_TransistionReport", strSort, cmdToExecute)
			End If

			objData.Dispose()
			objData = Nothing
			cmdToExecute = Nothing

			Return dvData

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		Finally
			If objData IsNot Nothing Then objData.Dispose()
		End Try
	End Function
	''' <summary>
	''' Gets the setup worksheet rows for the subreport. They are sorted by booking, print sequence
	''' and category, then by service order and activity times. This query always uses the default
	''' connection and skips SetReportingDatabase and the filter lists. It sends HighlightDays from
	''' the form instead of BookingStartsOnly. On failure it returns Nothing after ErrorHandler, and
	''' the Finally block disposes the data component either way.
	''' </summary>
	Private Function LoadSetupWorksheetDetails() As DataView
		Dim objData As Common.DataAccessComponent = Nothing
		Try

			objData = New Common.DataAccessComponent
			Dim cmdToExecute As SqlParameterCollection = objData.ParameterCollection
			Dim dvData As DataView

			cmdToExecute.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			cmdToExecute.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			cmdToExecute.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			cmdToExecute.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			cmdToExecute.Add("@HighlightDays", SqlDbType.Int).Value = CType(Form, frmReportSetupTransistionReport).HighlightDays

			dvData = objData.Retrieve("tellera_RPT_SetupWorksheetDetails", "BookingID, PrintSequence, CategoryDescription, SOStartTime, SOID, ActStartTime, SeqNo", cmdToExecute)

			cmdToExecute = Nothing

			Return dvData

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		Finally
			If objData IsNot Nothing Then objData.Dispose()
		End Try
	End Function

#End Region

#End Region

End Class
