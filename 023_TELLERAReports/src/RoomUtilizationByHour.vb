' Builds an hourly room utilization report. The constructor fixes the report type, title and
' allowed filters and loads the saved setup, ShowForm opens the setup screen, and GetReport
' produces the ActiveReports document. Each option is read from the open setup form when one
' exists and otherwise from saved settings under keys such as IncludeMonday and StartingTime, so
' the same code serves interactive and unattended runs. GetReport sets up the report by format,
' builds its header text through BuildReportComment and fills its data source through CustomData,
' which calls the tellera_RPT_RoomUtilizationByHour stored procedure. Only the hour part of each
' chosen time is ever used.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals

''' <summary>
''' Four output formats share one report class and one stored procedure; they differ only in the
''' flags GetReport sets and the FormatID passed to the procedure.
''' </summary>
Public Class RoomUtilizationByHour
    Inherits ReportSetup

#Region " Constructors "

    Public Sub New()
        ' Chains to the full constructor with no saved setup ID and no connection, so CustomData
        ' later falls back to SetReportingDatabase.
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' Both parameters are stored before GetData runs. Any exception goes to the error handler
    ''' rather than being rethrown, so a caller can receive a partly initialised object.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlConnection = Nothing)
        Try
            Me.ReportType = Constants.ReportType.RoomUtilizationByHour
            ' The room title comes from settings, so the report title follows the site's own term
            ' for a room.
            Me.Title = "Hourly " & TELLERASettings.RoomTitleSingular & " Utilization"

            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection

            'set all constraints used in the report setup screen
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.UseRoomTypes = True

            ' All four status kinds are offered in the setup screen.
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True

            ' GetData runs last, after the type, ID, connection and constraint flags are in place.
            Me.GetData()

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region '  Constructors

    ''' <summary>
    ''' Builds the header text: the selected weekdays as letters, then the date range, an optional
    ''' date-type suffix, and any user comment after a blank line. Days come from the open form's
    ''' check boxes, or from saved settings when no form is shown.
    ''' </summary>
    Private Function BuildReportComment(strDateType As String) As String
        Dim strReportComment As String
        Dim strReturn As String = String.Empty

        If Me.Form IsNot Nothing Then
            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkSunday.Checked Then
                ' Sunday is checked first and assigns rather than appends, so the letters always
                ' run Sunday to Saturday; Monday, Wednesday and Friday give "MWF", and Tuesday
                ' with Thursday gives "TTh".
                strReturn = "Su"
            End If

            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkMonday.Checked Then
                strReturn &= "M"
            End If

            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkTuesday.Checked Then
                strReturn &= "T"
            End If

            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkWednesday.Checked Then
                strReturn &= "W"
            End If

            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkThursday.Checked Then
                strReturn &= "Th"
            End If

            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkFriday.Checked Then
                strReturn &= "F"
            End If

            If DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkSaturday.Checked Then
                strReturn &= "Sa"
            End If
        Else
            If CBool(Me.GetSetting("IncludeSunday", False)) Then
                strReturn = "Su"
            End If

            If CBool(Me.GetSetting("IncludeMonday", False)) Then
                strReturn &= "M"
            End If

            If CBool(Me.GetSetting("IncludeTuesday", False)) Then
                strReturn &= "T"
            End If

            If CBool(Me.GetSetting("IncludeWednesday", False)) Then
                strReturn &= "W"
            End If

            If CBool(Me.GetSetting("IncludeThursday", False)) Then
                strReturn &= "Th"
            End If

            If CBool(Me.GetSetting("IncludeFriday", False)) Then
                strReturn &= "F"
            End If

            If CBool(Me.GetSetting("IncludeSaturday", False)) Then
                strReturn &= "Sa"
            End If
        End If

        ' The separator is added even when no day is selected, giving "Reporting Period: , "
        ' followed by the dates.
        strReturn &= ", "

        ' Dates are compared after short formatting, so a range that starts and ends on the same
        ' day prints a single date whatever the time parts are.
        If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
            strReportComment = "Reporting Period: " & strReturn & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            strReportComment = "Reporting Period: " & strReturn & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        ' GetReport passes an empty string, so the calls in this class never add a suffix.
        If Len(strDateType) > 0 Then
            strReportComment = strReportComment & " " & strDateType
        End If

        Dim strExtraReportComments As String = String.Empty

        If Me.Form IsNot Nothing Then
            strExtraReportComments = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).ReportComment
        Else
            strExtraReportComments = CType(Me.GetSetting("ReportComment", String.Empty), String)
        End If

        If Len(strExtraReportComments) > 0 Then
            ' Two line breaks leave a blank line between the period text and the user comment.
            strReportComment = strReportComment & vbCrLf & vbCrLf & strExtraReportComments
        End If

        Return strReportComment
    End Function

    Enum CustomFormats As Integer
        DetailByBuilding = 1
        SummaryByBuilding = 2
        SummaryByBuildingByRoomType = 3
        SummaryByRoomType = 4
    End Enum

#Region " Methods "

    ''' <summary>
    ''' Reads the start, end and timeframe times and the chart option, creates the report for a
    ''' recognised format, and binds it to the view returned by CustomData.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptMain As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim datStartDate As Date
            Dim datEndDate As Date
            Dim datTimeframe As Date
            Dim bDisplayChart As Boolean

            If Me.Form IsNot Nothing Then
                datStartDate = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).timStart.TimeSelected
                datEndDate = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).timEnd.TimeSelected
                datTimeframe = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).timTimeframeStart.TimeSelected
                bDisplayChart = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkDisplayChart.Checked
            Else
                ' The midnight defaults mean a missing setting yields hour 0.
                datStartDate = CDate(Me.GetSetting("StartingTime", #12:00:00 AM#))
                datEndDate = CDate(Me.GetSetting("EndingTime", #12:00:00 AM#))
                datTimeframe = CDate(Me.GetSetting("TimeframeStart", #12:00:00 AM#))
                bDisplayChart = CBool(Me.GetSetting("DisplayChart", False))
            End If

            If Me.FormatID.Equals(CustomFormats.DetailByBuilding) OrElse Me.FormatID.Equals(CustomFormats.SummaryByBuilding) OrElse Me.FormatID.Equals(CustomFormats.SummaryByBuildingByRoomType) OrElse
                   Me.FormatID.Equals(CustomFormats.SummaryByRoomType) Then

                rptMain = New rptRoomUtilizationByHour
                DirectCast(rptMain, rptRoomUtilizationByHour).ReportComment = BuildReportComment(String.Empty)
                ' Only the hour is passed on, so a start of 8:30 AM becomes 8.
                DirectCast(rptMain, rptRoomUtilizationByHour).StartHour = datStartDate.Hour
                DirectCast(rptMain, rptRoomUtilizationByHour).EndHour = datEndDate.Hour
                DirectCast(rptMain, rptRoomUtilizationByHour).TimeframeStartHour = datTimeframe.Hour
                If bDisplayChart Then
                    DirectCast(rptMain, rptRoomUtilizationByHour).Chart = True
                End If
                ' Every format except DetailByBuilding turns on summary mode.
                If Not Me.FormatID = CustomFormats.DetailByBuilding Then
                    DirectCast(rptMain, rptRoomUtilizationByHour).Summary = True
                End If
                ' The Location label is the building title for SummaryByBuilding and the room
                ' title plus " Type" for the two room-type summaries; DetailByBuilding leaves it
                ' unset.
                If Me.FormatID.Equals(CustomFormats.SummaryByBuilding) Then
                    DirectCast(rptMain, rptRoomUtilizationByHour).Location = TELLERASettings.BuildingTitleSingular
                ElseIf Me.FormatID.Equals(CustomFormats.SummaryByBuildingByRoomType) OrElse Me.FormatID.Equals(CustomFormats.SummaryByRoomType) Then
                    DirectCast(rptMain, rptRoomUtilizationByHour).Location = TELLERASettings.RoomTitleSingular & " Type"
                End If
            End If
            ' The data is fetched for the same FormatID that chose the report options above.
            rptMain.DataSource = Me.CustomData(Me.FormatID)

            Return rptMain
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The Description column holds the text shown for each format and ID holds its CustomFormats
    ''' value, listed in the order added.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim table As New DataTable("Data")
            table.Columns.Add("Description", System.Type.GetType("System.String"))
            table.Columns.Add("ID", System.Type.GetType("System.Int32"))

            Me.AddFormat(table, "Detail By " & TELLERASettings.BuildingTitleSingular, CustomFormats.DetailByBuilding)
            Me.AddFormat(table, "Summary By " & TELLERASettings.BuildingTitleSingular, CustomFormats.SummaryByBuilding)
            Me.AddFormat(table, "Summary By " & TELLERASettings.BuildingTitleSingular & " By " & TELLERASettings.RoomTitleSingular & " Type", CustomFormats.SummaryByBuildingByRoomType)
            Me.AddFormat(table, "Summary By " & TELLERASettings.RoomTitleSingular & " Type", CustomFormats.SummaryByRoomType)
            ' Formats holds the list as a DataView over the table.
            Me.Formats = New DataView(table)

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub


#End Region '  Methods

#Region " Functions "

    ''' <summary>
    ''' Once Form is set, the other methods read options from its controls instead of from saved
    ''' settings.
    ''' </summary>
    Public Overrides Sub ShowForm(frmBase As Form)
        Try
            Me.Form = New frmReportSetupRoomUtilizationByHour(Me)
            Me.Form.MdiParent = frmBase

            ' Both flags are set before Show, so the screen opens with them already in place.
            DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).ShowSpecificTimes = False
            DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).UseReportComment = False

            Me.Form.Show()

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers the date range, setup, user and format IDs, day flags and hours into the component's
    ''' parameter collection, then runs the stored procedure on the connection chosen below. Returns
    ''' Nothing when the format is not one of the four or when an error is handled.
    ''' </summary>
    Private Function CustomData(intFormatID As Integer) As DataView
        Dim cmdToExecute As New DataAccessComponent
        Try
            Dim colParameters As SqlParameterCollection
            Dim dvData As DataView = Nothing
            Dim strDetail As String = String.Empty

            colParameters = cmdToExecute.ParameterCollection
            colParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            colParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            colParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            colParameters.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID
            colParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            Dim bIncludeInactiveRooms As Boolean = False
            Dim bMonday As Boolean = False
            Dim bTuesday As Boolean = False
            Dim bWednesday As Boolean = False
            Dim bThursday As Boolean = False
            Dim bFriday As Boolean = False
            Dim bSaturday As Boolean = False
            Dim bSunday As Boolean = False
            Dim intStartHour As Integer
            Dim intEndHour As Integer
            Dim intTimeframeStartHour As Integer

            If Me.Form IsNot Nothing Then
                bIncludeInactiveRooms = Me.Form.IncludeInactiveRooms
                bMonday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkMonday.Checked
                bTuesday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkTuesday.Checked
                bWednesday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkWednesday.Checked
                bThursday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkThursday.Checked
                bFriday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkFriday.Checked
                bSaturday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkSaturday.Checked
                bSunday = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).chkSunday.Checked
                ' Hours are taken the same way as in GetReport, so the procedure receives the same
                ' hours that GetReport hands to the report.
                intStartHour = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).timStart.TimeSelected.Hour
                intEndHour = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).timEnd.TimeSelected.Hour
                intTimeframeStartHour = DirectCast(Me.Form, frmReportSetupRoomUtilizationByHour).timTimeframeStart.TimeSelected.Hour
            Else
                bIncludeInactiveRooms = CBool(Me.GetSetting("IncludeInactiveRooms", False))
                ' These setting keys match those read in BuildReportComment, so the printed day
                ' letters agree with the days queried.
                bMonday = CBool(Me.GetSetting("IncludeMonday", False))
                bTuesday = CBool(Me.GetSetting("IncludeTuesday", False))
                bWednesday = CBool(Me.GetSetting("IncludeWednesday", False))
                bThursday = CBool(Me.GetSetting("IncludeThursday", False))
                bFriday = CBool(Me.GetSetting("IncludeFriday", False))
                bSaturday = CBool(Me.GetSetting("IncludeSaturday", False))
                bSunday = CBool(Me.GetSetting("IncludeSunday", False))
                intStartHour = CDate(Me.GetSetting("StartingTime", #12:00:00 AM#)).Hour
                intEndHour = CDate(Me.GetSetting("EndingTime", #12:00:00 AM#)).Hour
                intTimeframeStartHour = CDate(Me.GetSetting("TimeframeStart", #12:00:00 AM#)).Hour
            End If

            colParameters.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = bIncludeInactiveRooms
            ' Start and end hours go to the procedure as slot numbers from 0 to 23.
            colParameters.Add("@StartSlot", SqlDbType.Int).Value = intStartHour
            colParameters.Add("@EndSlot", SqlDbType.Int).Value = intEndHour
            ' The day flags are Booleans sent through Int-typed parameters.
            colParameters.Add("@Sunday", SqlDbType.Int).Value = bSunday
            colParameters.Add("@Monday", SqlDbType.Int).Value = bMonday
            colParameters.Add("@Tuesday", SqlDbType.Int).Value = bTuesday
            colParameters.Add("@Wednesday", SqlDbType.Int).Value = bWednesday
            colParameters.Add("@Thursday", SqlDbType.Int).Value = bThursday
            colParameters.Add("@Friday", SqlDbType.Int).Value = bFriday
            colParameters.Add("@Saturday", SqlDbType.Int).Value = bSaturday
            colParameters.Add("@TimeframeStart", SqlDbType.Int).Value = intTimeframeStartHour

            ' A connection passed to the constructor bypasses SetReportingDatabase. The shared
            ' ReportingDatabaseConnection is then left as it was, and the branch below reads
            ' through the passed connection.
            If Me.TempConnection Is Nothing Then
                Call SetReportingDatabase(Me.ReportType)
            End If

            ' Any other format ID falls through, leaving dvData as Nothing.
            Select Case intFormatID
                Case CustomFormats.DetailByBuilding, CustomFormats.SummaryByBuilding, CustomFormats.SummaryByBuildingByRoomType, CustomFormats.SummaryByRoomType
                    strDetail = "Building, Room"

                    ' With a reporting database connection and no passed connection, the five filter
                    ' lists go to the procedure as XML parameters. Otherwise, only the parameters
                    ' already added are sent.
                    If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                        ' Without a reporting database connection the procedure runs on the
                        ' component's default connection; a passed connection is used directly.
                        If Me.TempConnection Is Nothing Then
                            dvData = cmdToExecute.Retrieve("tellera_RPT_RoomUtilizationByHour", strDetail, colParameters)
                        Else
                            dvData = cmdToExecute.Retrieve(Me.TempConnection, "tellera_RPT_RoomUtilizationByHour", strDetail, colParameters)
                        End If
                    Else
                        ' Each list is built from the report's constraints of one type, one for
                        ' each Use flag set in the constructor.
                        colParameters.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Building])
                        colParameters.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[Status])
                        colParameters.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[EventType])
                        colParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[GroupType])
                        colParameters.Add("@RoomTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(Constants.ReportConstraintType.[RoomType])

                        dvData = cmdToExecute.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_RoomUtilizationByHour", strDetail, colParameters)
                    End If
            End Select

            ' Setting the reference to Nothing after disposing stops the Finally block from
            ' disposing it a second time; when an exception is handled, Finally does the disposal
            ' instead.
            cmdToExecute.Dispose()
            cmdToExecute = Nothing
            colParameters = Nothing

            Return dvData
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If cmdToExecute IsNot Nothing Then cmdToExecute.Dispose()
        End Try
    End Function

#End Region '  Functions

End Class
