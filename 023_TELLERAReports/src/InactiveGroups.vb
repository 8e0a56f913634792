''' <summary>
''' Produces a report of groups marked inactive that still hold reservations in the chosen period.
''' The constructor sets the report type, the title and the building, status and group-type filter
''' flags, then calls GetData. ShowForm opens a frmReportSetupDaily as an MDI child and stores it in
''' the shared Form property. GetReport reads that form's date range, booking-start and view options
''' through LoadReportData, which calls the stored procedure tellera_RPT_InactiveGroups. It then
''' attaches the rows and a reporting-period comment to an rptInactiveGroups. ShowForm must
''' therefore run before GetReport. The last loaded rows stay in dvwData and are exposed through
''' Reservations.
''' </summary>
Public Class InactiveGroups
    Inherits Common.BaseObjects.ReportSetup

#Region "Private Class Level Variables"
	''' <summary>
	''' Holds the view from the most recent successful LoadReportData call. It is Nothing until the
	''' first load, and a failed load returns Nothing while leaving the previous view here.
	''' </summary>
	Private dvwData As DataView
	
#End Region

#Region "Public Properties"
	''' <summary>
	''' Returns dvwData as it is, so callers see the rows of the last load rather than a fresh
	''' query.
	''' </summary>
	Public ReadOnly Property Reservations() As DataView
		Get
			Return dvwData
		End Get
	End Property

#End Region

#Region "Public Constructor"
	Public Sub New()
		Try
            ReportType = Common.Constants.ReportType.[InactiveGroups]
            ' The plural group term comes from the global settings, so the title follows the
            ' configured wording.
            Title = "Inactive " & Common.Globals.Variables.TELLERASettings.GroupTitlePlural & " With Reservations"
			UseBuildings = True
			UseStatuses = True
			UseGroupTypes = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True
			ShowStatusCanceled = True
			ShowStatusWait = True

			' GetData runs last, once the report type, title and filter flags above are in place.
			' Any exception is passed to ErrorHandler and the object is still created.
			GetData()
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

#End Region

#Region "Private Methods"
	Private Function BuildReportComment(ByVal strDateType As String) As String
		' The dates are compared after formatting with the user's short date format. A start at
		' 9:00 and an end at 17:00 on the same day give one date; any difference in the formatted
		' text gives the "start thru end" form.
		Dim strReportComment As String

		' Indicate the Reporting Period
		If Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
			strReportComment = "Reporting Period: " & Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		Else
			strReportComment = "Reporting Period: " & Format(StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		End If
		' Len of Nothing is 0 in VB, so a missing or empty date type adds nothing.
		If Len(strDateType) > 0 Then
			strReportComment &= " " & strDateType
		End If

		' Add Report Comment if entered
		If Len(CType(Form, frmReportSetupDaily).ReportComment) > 0 Then
			' The user's comment follows the period after a blank line. The cast needs Form to be
			' the frmReportSetupDaily that ShowForm creates.
			strReportComment &= ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupDaily).ReportComment
		End If

		Return strReportComment
	End Function

#End Region

#Region "Public Methods"
	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing

            ' Only Standard builds a report; any other FormatID leaves rptReport Nothing, and
            ' Nothing is returned.
            Select Case CType(MyBase.FormatID, InactiveGroupsFormat)
                Case InactiveGroupsFormat.Standard
					rptReport = New rptInactiveGroups()
                    ' LoadReportData returns Nothing when its query fails, so the report can end
                    ' up with no data source.
                    rptReport.DataSource = LoadReportData(InactiveGroupsFormat.Standard)
                    CType(rptReport, rptInactiveGroups).ReportComment = BuildReportComment("")

            End Select

            Return rptReport
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

	Protected Overrides Sub SetFormats()
		Try
			' The table has a string Description and an Int32 ID column; the single row pairs
			' "Standard" with the enum value 1.
			Dim dtbFormats As New DataTable("Data")

			dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
			dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

			AddFormat(dtbFormats, "Standard", InactiveGroupsFormat.Standard)

			Formats = New DataView(dtbFormats)
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As Form)
		Try
			' The setup form is kept in the base Form property, and BuildReportComment and
			' LoadReportData cast it back to frmReportSetupDaily.
			Form = New frmReportSetupDaily(Me)
			Form.MdiParent = frmBase
			' These options are set before Show, so the form opens with them already applied.
			CType(Form, frmReportSetupDaily).EnablePrintBlankRoomCards = False
			CType(Form, frmReportSetupDaily).ShowOptions = False
			CType(Form, frmReportSetupDaily).EnableFooterMessage = False
			CType(Form, frmReportSetupDaily).ShowView = True
			Form.Show()
		Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

    Public Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim cmdDataAccess As Common.DataAccessComponent = Nothing
        Try
            cmdDataAccess = New Common.DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection = cmdDataAccess.ParameterCollection
            Dim strSort As String = String.Empty
            ' These five parameters are sent in both retrieval branches below; the dates and the
            ' booking-start flag come from the setup state and the form.
            prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            prmParameters.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            prmParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            ' This call comes before the connection check below, so that check sees the connection
            ' state as this call leaves it.
            Functions.SetReportingDatabase(ReportType)

            ' The bookings view sorts only by first booking and switches the flag back off. The
            ' next load therefore uses the format sort, "GroupName, [First Booking]", unless the
            ' form sets the flag again.
            If CType(Form, frmReportSetupDaily).ViewBookings Then
                CType(Form, frmReportSetupDaily).ViewBookings = False
                strSort = "[First Booking]"
            Else
                Select Case CType(intFormatID, InactiveGroupsFormat)
                    Case InactiveGroupsFormat.Standard
                        strSort = "GroupName, [First Booking]"
                End Select
            End If

            ' With no reporting connection the procedure gets only the five common parameters.
            ' With one, the building, status and group-type selections are added as XML lists.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dvwData = cmdDataAccess.Retrieve("tellera_RPT_InactiveGroups", strSort, prmParameters)
            Else
                prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Building)
                prmParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.Status)
                prmParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.GroupType)
                dvwData = cmdDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_InactiveGroups", strSort, prmParameters)
            End If

            ' Setting the component to Nothing after disposing keeps the Finally block from
            ' disposing it a second time. On an exception, Finally disposes it instead.
            cmdDataAccess.Dispose()
            cmdDataAccess = Nothing
            prmParameters = Nothing

            Return dvwData

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If cmdDataAccess IsNot Nothing Then cmdDataAccess.Dispose()
        End Try

    End Function

#End Region

#Region "Public Enumerations"
	''' <summary>
	''' The value 1 is both the ID written to the format table and the value FormatID is cast
	''' against in GetReport.
	''' </summary>
	Enum InactiveGroupsFormat
		Standard = 1
	End Enum
#End Region

End Class
