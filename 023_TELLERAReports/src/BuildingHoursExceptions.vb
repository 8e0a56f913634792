' Builds the building hours exceptions report. The constructor switches on the building, status
' and event type filters and loads setup data. ShowForm opens a daily setup form with only the
' building hours validation option enabled. GetReport then builds the report for the chosen format
' from LoadReportData's rows, sorted by building, booking date, start time and group. GetReport
' needs ShowForm to have set Form first, because both the data load and the report comment read
' their values from that form.
Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class BuildingHoursExceptions
  Inherits ReportSetup

#Region " Constructor "

  Public Sub New()
    Try
      ReportType = Constants.ReportType.[BuildingHoursExceptions]
      Title = Variables.TELLERASettings.BuildingTitleSingular & " Hours Exceptions"
      UseBuildings = true
      UseStatuses = true
      UseEventTypes = true
      ShowStatusBookedSpace = true
      ShowStatusInfoOnly = true
      ShowStatusWait = true
      ' GetData runs only after every Use and Show flag above is set, so those settings are
      ' already in place when it runs.
      GetData()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " Private Functions "

  ''' <summary>
  ''' Dates are compared as formatted short strings, so a start and end on the same day at different
  ''' times give a single date rather than a range. A non-empty date type follows after a space, and
  ''' any user comment follows after a blank line.
  ''' </summary>
  Private Function BuildReportComment(ByVal strDateType As String) As String
    Dim strComment As String

    If Format(me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
      strComment = "Reporting Period: " & Format(me.StartDate, Variables.TELLERAUser.FormatDateShort)
    Else
      strComment = "Reporting Period: " & Format(me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(me.EndDate, Variables.TELLERAUser.FormatDateShort)
    End If

    If Not strDateType = String.Empty Then strComment = strComment & " " & strDateType

    If Not DirectCast(Me.Form, frmReportSetupDaily).ReportComment = String.Empty Then _
        strComment = strComment & vbCrLf & vbCrLf & DirectCast(Me.Form, frmReportSetupDaily).ReportComment

    Return strComment
  End Function

#End Region

#Region " Public Functions "


  ''' <summary>
  ''' GetReport casts FormatID to this enum, and SetFormats stores the same value in the ID column.
  ''' </summary>
  Public Enum ReportFormats
    Standard = 1
  End Enum

  Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
    Try
      Dim aReport As DataDynamics.ActiveReports.ActiveReport = Nothing

      ' A FormatID other than 1 matches no case, so Nothing is returned.
      Select Case CType(FormatID, ReportFormats)
        Case ReportFormats.Standard
          aReport = New rptBuildingHoursExceptions
          aReport.DataSource = LoadReportData(ReportFormats.Standard)
          ' An empty date type is passed, so the comment holds only the period and any user
          ' comment.
          DirectCast(aReport, rptBuildingHoursExceptions).ReportComment = BuildReportComment("")
      End Select

      Return aReport

    Catch ex As Exception
      Functions.ErrorHandler(ex)
      Return Nothing
    End Try
  End Function

  Protected Overrides Sub SetFormats()
    Try
      ' The Description and ID columns form the format list shown for selection, and the ID holds
      ' the ReportFormats value.
      Dim dtTemp As DataTable = New DataTable("Data")
      dtTemp.Columns.Add("Description", Type.GetType("System.String"))
      dtTemp.Columns.Add("ID", Type.GetType("System.Int32"))

      AddFormat(dtTemp, "Standard", ReportFormats.Standard)

      Me.Formats = New DataView(dtTemp)
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub

  Public Overrides Sub ShowForm(frmBase As Form)
    Try
      ' A new setup form is created on each call and becomes a child of the given MDI parent.
      Form = New frmReportSetupDaily(Me)
      Form.MdiParent = frmBase

      DirectCast(Form, frmReportSetupDaily).EnableNewPage = False
      DirectCast(Form, frmReportSetupDaily).EnableHighlight = False
      DirectCast(Form, frmReportSetupDaily).EnableDetail = False
      DirectCast(Form, frmReportSetupDaily).EnablePricing = False
      DirectCast(Form, frmReportSetupDaily).EnableServiceOrderDetailsOnly = False
      DirectCast(Form, frmReportSetupDaily).EnableExcludeCrossingMidnight = False
      DirectCast(Form, frmReportSetupDaily).EnableVIPEventsOnly = False
      DirectCast(Form, frmReportSetupDaily).EnablePrintBlankRoomCards = False
      DirectCast(Form, frmReportSetupDaily).EnableKeepTogether = False
      DirectCast(Form, frmReportSetupDaily).EnableOverbookedResourcesOnly = False
      DirectCast(Form, frmReportSetupDaily).EnableHolidays = False
      DirectCast(Form, frmReportSetupDaily).EnableBuildingHours = False
      DirectCast(Form, frmReportSetupDaily).EnableFooterMessage = False
      ' This is the only option left enabled, and LoadReportData reads its combo box.
      DirectCast(Form, frmReportSetupDaily).EnableBuildingHoursValidation = True

      Form.Show()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub

#End Region

#Region " Private Functions "

  Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
    Try
      Dim cData As new DataAccessComponent
      Dim prmCollection As SqlClient.SqlParameterCollection = cData.ParameterCollection
      Dim dvData As DataView = Nothing

      prmCollection.add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
      prmCollection.add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
      prmCollection.add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
      prmCollection.add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
      prmCollection.add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly
      ' Only a selected value of 1 sends UseEventTime as true. Any other value, including a
      ' missing selection that CInt turns into 0, sends false.
      If CInt(CType(Me.Form, frmReportSetupDaily).cboBuildingHoursValidation.SelectedValue) = 1 Then
        prmCollection.add("@UseEventTime", SqlDbType.Bit).Value = True
      Else
        prmCollection.add("@UseEventTime", SqlDbType.Bit).Value = False
      End If
      
      ' This runs before ReportingDatabaseConnection is checked below, and that check picks which
      ' connection the procedure runs on.
      Functions.SetReportingDatabase(ReportType)

      Select Case CType(intFormatID, ReportFormats)
        Case ReportFormats.Standard
        	' Without a reporting connection, the building, status and event type filter lists are
        	' not sent. With one, each is passed as XML.
        	If ReportingDatabaseConnection Is Nothing Then
        		dvData = cData.Retrieve("tellera_RPT_BuildingHoursExceptions", "Building, BookingDate, TimeBookingStart, GroupName", prmCollection)
        	Else
						prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Building)
       			prmCollection.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Status)
						prmCollection.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.EventType)
		        dvData = cData.Retrieve(ReportingDatabaseConnection, "tellera_RPT_BuildingHoursExceptions", "Building, BookingDate, TimeBookingStart, GroupName", prmCollection)
        	End If
      End Select

      ' The component is disposed only after Retrieve returns. On an exception this is skipped and
      ' Nothing is returned.
      cData.Dispose()
      cData = Nothing
      prmCollection = Nothing

      Return dvData

    Catch ex As Exception
      Functions.ErrorHandler(ex)
      Return Nothing
    End Try
  End Function

#End Region

End Class
