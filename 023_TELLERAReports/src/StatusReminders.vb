' Builds the Status Reminders report in one of two layouts: one ordered first by booking date and
' one ordered first by status date. ShowForm creates the setup form, and the other members read
' that form later, so ShowForm must run before GetReport. GetReport picks the report class from
' FormatID. It fills that class with the DataView from LoadReportData and the header text from
' BuildReportComment. SetFormats lists both layouts with IDs equal to the StatusRemindersFormat
' values, so FormatID can be cast back to this enum.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess

Public Class StatusReminders
	Inherits Common.BaseObjects.ReportSetup

#Region " Enumerated Types "

''' <summary>
''' These values are the format IDs that SetFormats lists and that GetReport reads back from
''' FormatID.
''' </summary>
Public Enum StatusRemindersFormat As Integer
	ByBookingDate = 1
	ByStatusDate = 2
End Enum

#End Region

#Region " Methods "

#Region " Helper Functions "

	''' <summary>
	''' Turns on the building and status filters and five status choices before GetData is called,
	''' so GetData runs with these settings in place. Any exception goes to ErrorHandler instead of
	''' leaving the constructor.
	''' </summary>
	Public Sub New()
		Try

			ReportType = Common.Constants.ReportType.[StatusReminderReport]

			Title = "Status Reminders"

			UseBuildings = True
			UseStatuses = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			ShowStatusCanceled = True
			ShowStatusWait = True
			ShowStatusReconfirmDateOnly = True

			GetData()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Compares the dates as text in the user's short date format. A range whose start and end show
	''' the same day prints one date, 'Reporting Period: X', instead of 'X thru X'. A non-empty
	''' comment from the setup form follows after a blank line.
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

		If CType(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
			strReportComment = strReportComment & ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupNoOptions).ReportComment
		End If

		Return strReportComment

	End Function

	''' <summary>
	''' Returns Nothing when the query fails, after ErrorHandler has run. It also returns Nothing
	''' when intFormatID matches neither layout, because dvData is never assigned.
	''' </summary>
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

			' This call comes before ReportingDatabaseConnection is tested, so the test sees
			' whatever the call leaves there.
			Functions.SetReportingDatabase(Me.ReportType)

			Select Case CType(intFormatID, StatusRemindersFormat)
				Case StatusRemindersFormat.ByBookingDate
					' Without a reporting connection, the procedure runs on the default connection
					' and gets no XML filter lists. With one, the building and status filters are
					' sent as XML. This layout sorts by booking date first; the other layout sorts
					' by status date first.
					If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
						dvData = objData.Retrieve("tellera_RPT_StatusRemindersByBookingDate", "BookingDate, StatusDate, TimeBookingStart, RoomDescription", cmdToExecute)
					Else
						cmdToExecute.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						cmdToExecute.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])

						dvData = objData.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_StatusRemindersByBookingDate", "BookingDate, StatusDate, TimeBookingStart, RoomDescription", cmdToExecute)
					End If
				Case StatusRemindersFormat.ByStatusDate
					If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
						dvData = objData.Retrieve("tellera_RPT_StatusRemindersByStatusDate", "StatusDate, BookingDate, TimeBookingStart, RoomDescription", cmdToExecute)
					Else
						cmdToExecute.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
						cmdToExecute.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])

						dvData = objData.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_StatusRemindersByStatusDate", "StatusDate, BookingDate, TimeBookingStart, RoomDescription", cmdToExecute)
					End If
			End Select

			' Disposed and cleared here so that the Finally block, which disposes only a
			' non-Nothing object, does not dispose it a second time.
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

			' A FormatID outside the enum matches no case, so Nothing is returned.
			Select Case CType(FormatID, StatusRemindersFormat)
				Case StatusRemindersFormat.ByBookingDate
					rpt = New rptStatusRemindersByBookingDate
					' Passes the format member rather than FormatID.
					rpt.DataSource = LoadReportData(StatusRemindersFormat.ByBookingDate)
					CType(rpt, rptStatusRemindersByBookingDate).ReportComment = BuildReportComment("")
				Case StatusRemindersFormat.ByStatusDate
					rpt = New rptStatusRemindersByStatusDate
					rpt.DataSource = LoadReportData(StatusRemindersFormat.ByStatusDate)
					CType(rpt, rptStatusRemindersByStatusDate).ReportComment = BuildReportComment("")
			End Select

			Return rpt

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try
	End Function
	''' <summary>
	''' Each row pairs a display name with its enum value as its ID.
	''' </summary>
	Protected Overrides Sub SetFormats()

		Try

			Dim oTable As New DataTable("Data")
			oTable.Columns.Add("Description", Type.GetType("System.String"))
			oTable.Columns.Add("ID", Type.GetType("System.Int32"))

			AddFormat(oTable, "By Booking Date", CInt(StatusRemindersFormat.ByBookingDate))
			AddFormat(oTable, "By Status Date", CInt(StatusRemindersFormat.ByStatusDate))

			Formats = New DataView(oTable)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub
	''' <summary>
	''' The form receives this object and becomes an MDI child of frmBase before it is shown.
	''' BuildReportComment and LoadReportData both cast and read it later.
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

		Try

			Form = New frmReportSetupNoOptions(Me)

			CType(Form, Form).MdiParent = frmBase
			CType(Form, Form).Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

#End Region

End Class
