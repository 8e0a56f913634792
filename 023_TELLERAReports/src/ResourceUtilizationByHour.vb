' Sets up and produces the hourly resource utilization report. The constructor fixes the report
' type and title, turns on the building, status, event type, group type and category filters, and
' then calls GetData. Every option is read from the open setup form when ShowForm has created one,
' and otherwise from saved settings, so the same code serves interactive and saved runs. GetReport
' reads the start, end and timeframe-start hours and builds the header text with
' BuildReportComment. It then binds the DataView from CustomData, which calls
' tellera_RPT_ResourceUtilizationByHour with the dates, weekdays and hour slots, and adds XML
' filter lists on the reporting-database route.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports System.Data.SqlClient

Public Class ResourceUtilizationByHour
    Inherits ReportSetup


    ''' <summary>
    ''' Layouts listed by SetFormats and matched against FormatID; GetReport and CustomData act only
    ''' on Standard.
    ''' </summary>
    Public Enum CustomFormats
        Standard = 1
    End Enum


    ''' <summary>
    ''' Delegates to the main constructor with setup ID 0 and no supplied connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub
    ''' <summary>
    ''' A supplied connection is kept in TempConnection, and CustomData later queries it instead of
    ''' the reporting database. All flags are assigned before GetData is called. Any exception goes
    ''' to ErrorHandler, and the object may then be only partly set up.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As System.Data.SqlClient.SqlConnection = Nothing)
        MyBase.New()
        Try
            Me.ReportType = TELLERA.Common.Constants.ReportType.ResourceUtilizationByHour
            Me.Title = "Hourly Resource Inventory Utilization"
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.UseCategories = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True
            Me.ShowCategoryCAT = True
            Me.ShowCategoryRES = True
            Me.ShowCategoryRSO = True
            Me.GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the header text from the selected weekday letters, the date or date range, an
    ''' optional suffix and then the user comment after a blank line. Example: Monday to Friday
    ''' checked over several days gives "Reporting Period: MTWThF, &lt;start&gt; thru &lt;end&gt;".
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strReportDescription As String
        Dim strReportDays As String = String.Empty

        If Not Me.Form Is Nothing Then
            ' Sunday comes first and assigns rather than appends. Thursday, Saturday and Sunday
            ' use two letters, so a single T means Tuesday.
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkSunday.Checked Then strReportDays = "Su"
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkMonday.Checked Then strReportDays &= "M"
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkTuesday.Checked Then strReportDays &= "T"
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkWednesday.Checked Then strReportDays &= "W"
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkThursday.Checked Then strReportDays &= "Th"
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkFriday.Checked Then strReportDays &= "F"
            If CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkSaturday.Checked Then strReportDays &= "Sa"

        Else
            ' Without a form, the same letters come from the saved Include<Day> settings, each
            ' with a fallback of False.
            If CBool(Me.GetSetting("IncludeSunday", False)) Then strReportDays = "Su"
            If CBool(Me.GetSetting("IncludeMonday", False)) Then strReportDays &= "M"
            If CBool(Me.GetSetting("IncludeTuesday", False)) Then strReportDays &= "T"
            If CBool(Me.GetSetting("IncludeWednesday", False)) Then strReportDays &= "W"
            If CBool(Me.GetSetting("IncludeThursday", False)) Then strReportDays &= "Th"
            If CBool(Me.GetSetting("IncludeFriday", False)) Then strReportDays &= "F"
            If CBool(Me.GetSetting("IncludeSaturday", False)) Then strReportDays &= "Sa"
        End If
        ' The separator is added even when no day is selected, which gives "Reporting Period: ,
        ' <date>".
        strReportDays &= ", "
        ' Start and end are compared as formatted short dates, so two times on the same day print
        ' one date instead of a range.
        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            strReportDescription = "Reporting Period: " & strReportDays & Format(Me.StartDate, TELLERAUser.FormatDateShort)

        Else
            strReportDescription = "Reporting Period: " & strReportDays & Format(Me.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If

        ' The only call, in GetReport, passes String.Empty, so no suffix is added today.
        If Len(strDateType) > 0 Then
            strReportDescription &= " " & strDateType
        End If

        Dim strComment As String = String.Empty

        ' The comment comes from the form when one is open, otherwise from the saved ReportComment
        ' setting; an empty comment adds nothing.
        If Not Me.Form Is Nothing Then
            strComment = CType(Me.Form, frmReportSetupRoomUtilizationByHour).ReportComment
        Else
            strComment = CStr(Me.GetSetting("ReportComment", String.Empty))
        End If

        If Len(strComment) > 0 Then
            strReportDescription &= vbCrLf & vbCrLf & strComment
        End If

        Return strReportDescription

    End Function
    ''' <summary>
    ''' Each hour comes from a form time picker or a saved setting. The setting fallback
    ''' CDate(Nothing) is the default Date, whose Hour is 0. Only Standard creates a report. For any
    ''' other FormatID, rpt is still Nothing when DataSource is assigned, the assignment throws into
    ''' the Catch, and Nothing is returned.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim intStartHour As Integer
            Dim intEndHour As Integer
            Dim intTimeframeStartHour As Integer

            If Not Me.Form Is Nothing Then
                intStartHour = CType(Me.Form, frmReportSetupRoomUtilizationByHour).timStart.TimeSelected.Hour
                intEndHour = CType(Me.Form, frmReportSetupRoomUtilizationByHour).timEnd.TimeSelected.Hour
                intTimeframeStartHour = CType(Me.Form, frmReportSetupRoomUtilizationByHour).timTimeframeStart.TimeSelected.Hour
            Else
                intStartHour = CDate(Me.GetSetting("StartingTime", CDate(Nothing))).Hour
                intEndHour = CDate(Me.GetSetting("EndingTime", CDate(Nothing))).Hour
                intTimeframeStartHour = CDate(Me.GetSetting("TimeframeStart", CDate(Nothing))).Hour
            End If

            Select Case Me.FormatID
                Case CustomFormats.Standard
                    rpt = New rptResourceUtilizationByHour()
                    ' These values must be set before the report runs, because its ReportStart
                    ' handler uses the hours to label and shade the columns and appends the day
                    ' count to this comment.
                    CType(rpt, rptResourceUtilizationByHour).ReportComment = BuildReportComment(String.Empty)
                    CType(rpt, rptResourceUtilizationByHour).StartHour = intStartHour
                    CType(rpt, rptResourceUtilizationByHour).EndHour = intEndHour
                    CType(rpt, rptResourceUtilizationByHour).TimeframeStartHour = intTimeframeStartHour

            End Select
            ' CustomData returns Nothing if it fails. The report's ReportStart casts this
            ' DataSource to a DataView and reads row 0.
            rpt.DataSource = CustomData(Me.FormatID)
            Return rpt

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills Formats with a DataView over a Description/ID table. The ID stored for Standard is the
    ''' value that GetReport and CustomData compare against.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try
            Dim dtbFormats As New DataTable("Data")
            dtbFormats.Columns.Add("Description", Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            'AddFormats
            Me.AddFormat(dtbFormats, "Standard", CustomFormats.Standard)

            Me.Formats = New DataView(dtbFormats)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a setup form bound to this object as an MDI child of frmBase. Once Me.Form is set,
    ''' the other methods read options from its controls instead of saved settings. Specific times,
    ''' comment entry and chart display are switched off before Show.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try

            Me.Form = New frmReportSetupRoomUtilizationByHour(Me)
            Me.Form.MdiParent = frmBase

            CType(Me.Form, frmReportSetupRoomUtilizationByHour).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupRoomUtilizationByHour).UseReportComment = False
            CType(Me.Form, frmReportSetupRoomUtilizationByHour).ShowDisplayChart = False

            Me.Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the procedure's parameters and returns its rows as a DataView, or returns Nothing if
    ''' anything throws.
    ''' </summary>
    Private Function CustomData(ByVal intFormatID As Integer) As DataView
        Dim objData As DataAccessComponent = Nothing
        Try
            objData = New DataAccessComponent
            Dim prmParameters As SqlParameterCollection = objData.ParameterCollection
            Dim dtvData As DataView = Nothing
            Dim strColumnKeys As String = String.Empty

            ' The date range, setup ID and user ID are sent on every route below.
            prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            prmParameters.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID

            Dim blnMonday As Boolean
            Dim blnTuesday As Boolean
            Dim blnWednesday As Boolean
            Dim blnThursday As Boolean
            Dim blnFriday As Boolean
            Dim blnSaturday As Boolean
            Dim blnSunday As Boolean

            Dim intStartSlot As Integer
            Dim intEndSlot As Integer
            Dim timeframeStart As Integer

            ' Uses the same source choice as GetReport: form controls when a form is open,
            ' otherwise saved settings with False and hour-0 fallbacks.
            If Not Me.Form Is Nothing Then

                blnMonday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkMonday.Checked
                blnTuesday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkTuesday.Checked
                blnWednesday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkWednesday.Checked
                blnThursday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkThursday.Checked
                blnFriday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkFriday.Checked
                blnSaturday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkSaturday.Checked
                blnSunday = CType(Me.Form, frmReportSetupRoomUtilizationByHour).chkSunday.Checked

                intStartSlot = CType(Me.Form, frmReportSetupRoomUtilizationByHour).timStart.TimeSelected.Hour
                intEndSlot = CType(Me.Form, frmReportSetupRoomUtilizationByHour).timEnd.TimeSelected.Hour
                timeframeStart = CType(Me.Form, frmReportSetupRoomUtilizationByHour).timTimeframeStart.TimeSelected.Hour
            Else

                blnMonday = CBool(Me.GetSetting("IncludeMonday", False))
                blnTuesday = CBool(Me.GetSetting("IncludeTuesday", False))
                blnWednesday = CBool(Me.GetSetting("IncludeWednesday", False))
                blnThursday = CBool(Me.GetSetting("IncludeThursday", False))
                blnFriday = CBool(Me.GetSetting("IncludeFriday", False))
                blnSaturday = CBool(Me.GetSetting("IncludeSaturday", False))
                blnSunday = CBool(Me.GetSetting("IncludeSunday", False))

                intStartSlot = CDate(Me.GetSetting("StartingTime", CDate(Nothing))).Hour
                intEndSlot = CDate(Me.GetSetting("EndingTime", CDate(Nothing))).Hour
                timeframeStart = CDate(Me.GetSetting("TimeframeStart", CDate(Nothing))).Hour
            End If

            ' The hour numbers (0 to 23) go to the procedure as the slot bounds. The weekday
            ' Booleans are sent in Int-typed parameters.
            prmParameters.Add("@StartSlot", SqlDbType.Int).Value = intStartSlot
            prmParameters.Add("@EndSlot", SqlDbType.Int).Value = intEndSlot
            prmParameters.Add("@Sunday", SqlDbType.Int).Value = blnSunday
            prmParameters.Add("@Monday", SqlDbType.Int).Value = blnMonday
            prmParameters.Add("@Tuesday", SqlDbType.Int).Value = blnTuesday
            prmParameters.Add("@Wednesday", SqlDbType.Int).Value = blnWednesday
            prmParameters.Add("@Thursday", SqlDbType.Int).Value = blnThursday
            prmParameters.Add("@Friday", SqlDbType.Int).Value = blnFriday
            prmParameters.Add("@Saturday", SqlDbType.Int).Value = blnSaturday
            prmParameters.Add("@TimeframeStart", SqlDbType.Int).Value = timeframeStart
            ' Without a supplied connection, SetReportingDatabase runs for this report type before
            ' DataAccessComponent.ReportingDatabaseConnection is tested below.
            If Me.TempConnection Is Nothing Then Functions.SetReportingDatabase(Me.ReportType)

            Select Case intFormatID
                Case CustomFormats.Standard
                    strColumnKeys = "Category, Resource"
                    ' There are three routes. With no reporting connection, the default Retrieve
                    ' is used. A supplied TempConnection is used even if a reporting connection
                    ' exists. Otherwise the reporting connection is used. The five XML filter
                    ' lists are added only on that last route.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        If Me.TempConnection Is Nothing Then
                            dtvData = objData.Retrieve("tellera_RPT_ResourceUtilizationByHour", strColumnKeys, prmParameters)
                        Else
                            dtvData = objData.Retrieve(Me.TempConnection, "tellera_RPT_ResourceUtilizationByHour", strColumnKeys, prmParameters)
                        End If
                    Else

                        prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Building])
                        prmParameters.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Status])
                        prmParameters.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[EventType])
                        prmParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[GroupType])
                        prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Category])
                        dtvData = objData.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_ResourceUtilizationByHour", strColumnKeys, prmParameters)
                    End If
            End Select

            ' objData is set to Nothing after it is disposed, so the Finally block disposes it
            ' only when an exception skipped this step.
            objData.Dispose()
            objData = Nothing
            prmParameters = Nothing

            Return dtvData
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            If objData IsNot Nothing Then objData.Dispose()
        End Try
    End Function

End Class
