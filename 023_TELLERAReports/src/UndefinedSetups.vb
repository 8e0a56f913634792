' Builds the Undefined Setups report, which has one Standard layout sorted by booking date and
' start time. ShowForm opens the daily setup form and switches off every listed option except
' EnableExcludeCrossingMidnight. LoadReportData and BuildReportComment read that form later, so
' ShowForm must run before GetReport. GetReport pairs the DataView from LoadReportData with the
' header text from BuildReportComment.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess

Public Class UndefinedSetups
	Inherits Common.BaseObjects.ReportSetup

#Region " Enumerations "

	Public Enum UndefinedSetupsFormat As Integer
		Standard = 1
	End Enum

#End Region

#Region " Constructors "

	''' <summary>
	''' Enables the building, status, event type and group type filters and four status choices
	''' before GetData runs.
	''' </summary>
	Public Sub New()

		Try

			ReportType = Common.Constants.ReportType.[UndefinedSetups]

			Title = "Undefined Setups"

			UseBuildings = True
			UseStatuses = True
			UseEventTypes = True
			UseGroupTypes = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			ShowStatusCanceled = True
			ShowStatusWait = True

			GetData()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

#Region " Helper Functions "

	''' <summary>
	''' Len returns 0 for Nothing as well as for an empty string, so a missing form comment adds
	''' nothing. If the start and end show the same short date, the comment gives a single date;
	''' different dates give 'start thru end'.
	''' </summary>
	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strReportComment As String

		If Format$(StartDate, TELLERAUser.FormatDateShort) = Format$(EndDate, TELLERAUser.FormatDateShort) Then
			strReportComment = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort)
		Else
			strReportComment = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format$(EndDate, TELLERAUser.FormatDateShort)
		End If

		If Len(strDateType) > 0 Then
			strReportComment = strReportComment & " " & strDateType
		End If

		If Len(CType(Form, frmReportSetupDaily).ReportComment) > 0 Then
			strReportComment = strReportComment & ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupDaily).ReportComment
		End If

		Return strReportComment

	End Function

	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Dim objData As Common.DataAccessComponent = Nothing
		Try
			objData = New Common.DataAccessComponent
			Dim cmdToExecute As SqlClient.SqlParameterCollection = objData.ParameterCollection
			Dim dvData As DataView = Nothing

			cmdToExecute.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			cmdToExecute.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			cmdToExecute.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			cmdToExecute.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			cmdToExecute.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

			Functions.SetReportingDatabase(Me.ReportType)

			Select Case CType(intFormatID, UndefinedSetupsFormat)
				Case UndefinedSetupsFormat.Standard
						' With a reporting connection, four XML filter lists are sent: building,
						' status, event type and group type. Without one, none are sent.
						If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
							dvData = objData.Retrieve("tellera_RPT_UndefinedSetups", "BookingDate, TimeBookingStart", cmdToExecute)
						Else
							cmdToExecute.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
							cmdToExecute.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
							cmdToExecute.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
							cmdToExecute.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])

							dvData = objData.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_UndefinedSetups", "BookingDate, TimeBookingStart", cmdToExecute)
						End If
			End Select

			' The filter narrows only the view, hiding rows whose StartTimeDisplay is '3'. The
			' explicit Is Null test keeps rows that have no value, because a DataView comparison
			' against null does not count as true.
			If CType(Form, frmReportSetupDaily).chkExcludeCrossingMidnight.Checked = True Then
				dvData.RowFilter = "(StartTimeDisplay Is Null OR StartTimeDisplay <> '3')"
			End If

			' Disposed and cleared so that the Finally block does not dispose it a second time.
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

#End Region

#Region " Overrides "

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
			Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

			' Passes the enum member, which equals FormatID here because only Standard reaches
			' this case. Any other ID returns Nothing.
			Select Case CType(FormatID, UndefinedSetupsFormat)
				Case UndefinedSetupsFormat.Standard
					rpt = New rptUndefinedSetups
					rpt.DataSource = LoadReportData(UndefinedSetupsFormat.Standard)
					CType(rpt, rptUndefinedSetups).ReportComment = BuildReportComment("")
			End Select

			Return rpt

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' The single row gives the form one choice: Standard, with ID 1.
	''' </summary>
	Protected Overrides Sub SetFormats()

		Try

			Dim oTable As New DataTable("Data")
			oTable.Columns.Add("Description", Type.GetType("System.String"))
			oTable.Columns.Add("ID", Type.GetType("System.Int32"))

			AddFormat(oTable, "Standard", CInt(UndefinedSetupsFormat.Standard))

			Formats = New DataView(oTable)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub
	''' <summary>
	''' Form must be assigned before the Enable switches, because each of them goes through the
	''' frmReportSetupDaily cast. Only EnableExcludeCrossingMidnight is turned on, and
	''' LoadReportData reads its check box.
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

		Try
			Form = New frmReportSetupDaily(Me)

			CType(Form, Form).MdiParent = frmBase
			CType(Form, frmReportSetupDaily).EnableNewPage = False
			CType(Form, frmReportSetupDaily).EnableHighlight = False
			CType(Form, frmReportSetupDaily).EnableDetail = False
			CType(Form, frmReportSetupDaily).EnablePricing = False
			CType(Form, frmReportSetupDaily).EnableServiceOrderDetailsOnly = False
			CType(Form, frmReportSetupDaily).EnableExcludeCrossingMidnight = True
			CType(Form, frmReportSetupDaily).EnableVIPEventsOnly = False
			CType(Form, frmReportSetupDaily).EnablePrintBlankRoomCards = False
			CType(Form, frmReportSetupDaily).EnableKeepTogether = False
			CType(Form, frmReportSetupDaily).EnableOverbookedResourcesOnly = False
			CType(Form, frmReportSetupDaily).EnableHolidays = False
			CType(Form, frmReportSetupDaily).EnableBuildingHours = False
			CType(Form, frmReportSetupDaily).EnableFooterMessage = False
			CType(Form, Form).Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

End Class
