' Sets up the video display interface export: the constructor turns on building, status,
' event-type and group-type filters and loads base data. The export format list is built in
' memory, and the setup form is opened as an MDI child. GetReportID and SaveReportID call the same
' stored procedure in Load or Save mode and keep the returned counter in ReportSetupID. ExportData
' then passes that ID, with the date range, to fetch the event schedule rows.
Imports TELLERA.Common.BaseObjects
Imports System
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Enums
Imports System.Data.SqlClient
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.Constants

Public Class VideoDisplayInterface
	Inherits ReportSetup

	Public Enum ExportFormat
		Janus = 1
		JanusFullWidth = 2
		TargetVision = 3
		Director = 4
		Powerpoint = 5
		XML = 6
		Excel = 7
	End Enum

	''' <summary>
	''' The filter flags are set before MyBase.GetData runs, so they are already in place when it is
	''' called.
	''' </summary>
	Public Sub New()
		Try
			Me.ReportType = -1
			Me.Title = "Video Display Interface"
			Me.UseBuildings = True
			Me.UseStatuses = True
			Me.UseEventTypes = True
			Me.UseGroupTypes = True
			Me.ShowStatusBookedSpace = True
			Me.ShowStatusInfoOnly = True
			MyBase.GetData()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Returns Nothing, so this setup has no ActiveReport layout; ExportData supplies its rows.
	''' </summary>
	Public Overrides Function GetReport() As ActiveReport
		Return Nothing
	End Function

	''' <summary>
	''' Each format row pairs a display text with its ExportFormat value as ID, so a chosen row's ID
	''' maps straight back to the enum.
	''' </summary>
	Protected Overrides Sub SetFormats()
		Try
			Dim statuses As New DataTable("Data")
			statuses.Columns.Add("Description", Type.GetType("System.String"))
			statuses.Columns.Add("ID", Type.GetType("System.Int32"))

			AddFormat(statuses, "Janus", VideoDisplayInterface.ExportFormat.Janus)
			AddFormat(statuses, "Janus (full width fields)", VideoDisplayInterface.ExportFormat.JanusFullWidth)
			AddFormat(statuses, "Target Vision", VideoDisplayInterface.ExportFormat.TargetVision)
			AddFormat(statuses, "Director", VideoDisplayInterface.ExportFormat.Director)
			AddFormat(statuses, "Powerpoint", VideoDisplayInterface.ExportFormat.Powerpoint)
			AddFormat(statuses, "XML", VideoDisplayInterface.ExportFormat.XML)
			AddFormat(statuses, "Excel", VideoDisplayInterface.ExportFormat.Excel)

			Me.Formats = New DataView(statuses)
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Me.Form = New frmReportSetupVDI(Me)
			Form.MdiParent = frmBase
			' The cast is needed because UseReportComment is a member of frmReportSetupVDI, not of
			' the base form type.
			DirectCast(Form, frmReportSetupVDI).UseReportComment = False
			Form.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	''' <summary>
	''' Stored settings are loaded under the fixed system user ID rather than the current user.
	''' ReportSetupID keeps its old value if no row comes back.
	''' </summary>
	Protected Overrides Sub GetReportID()
		Dim dac As New TELLERA.Common.DataAccessComponent
		Dim coll As SqlParameterCollection = dac.ParameterCollection
		coll.Add("@Mode", SqlDbType.Int).Value = ReportSetup.SettingsMode.Load
		coll.Add("@UserID", SqlDbType.Int).Value = Common.Constants.TELLERASystemUserID
		coll.Add("@ReportID", SqlDbType.Int).Value = Me.ReportType
		Dim dr As DataTableReader
		dr = dac.ExecuteReader("tellera_RPT_ReportSetupID", coll)
		If dr.Read Then
			Me.ReportSetupID = CInt(dr.Item("NextCounter"))
		End If
		dr.Close()
		dr = Nothing
		dac.Dispose()
		coll = Nothing
	End Sub

	''' <summary>
	''' The same procedure as GetReportID is called in Save mode, adding a description and the
	''' public flag. The NextCounter it returns replaces ReportSetupID.
	''' </summary>
	Protected Overrides Sub SaveReportID()
		Dim dac As New TELLERA.Common.DataAccessComponent
		Dim coll As SqlParameterCollection = dac.ParameterCollection
		coll.Add("@Mode", SqlDbType.Int).Value = ReportSetup.SettingsMode.Save
		coll.Add("@UserID", SqlDbType.Int).Value = Common.Constants.TELLERASystemUserID
		coll.Add("@ReportID", SqlDbType.Int).Value = Me.ReportType
		coll.Add("@Description", SqlDbType.NVarChar).Value = Me.Description
		coll.Add("@PublicRecord", SqlDbType.Int).Value = True
		Dim dr As DataTableReader
		dr = dac.ExecuteReader("tellera_RPT_ReportSetupID", coll)
		If dr.Read Then
			Me.ReportSetupID = CInt(dr.Item("NextCounter"))
		End If
		dr.Close()
		dr = Nothing
		dac.Dispose()
		coll = Nothing
	End Sub

	''' <summary>
	''' Rows come back ordered by booking date, then start time, group and room. On any error it
	''' returns Nothing, so callers must check for it.
	''' </summary>
	Public Function ExportData() As DataView
		Try
			Dim dac As New TELLERA.Common.DataAccessComponent
			Dim coll As SqlParameterCollection = dac.ParameterCollection
			coll.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			coll.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			coll.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
			coll.Add("@UserID", SqlDbType.Int).Value = -99
			Dim dv As DataView
			Dim strSort As String = "BookingDate, TimeEventStart, GroupName, RoomDescription"
			dv = dac.Retrieve("tellera_RPT_EventSchedule_VDI", strSort, coll)
			dac.Dispose()
			coll = Nothing
			Return dv
		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try
	End Function

End Class
