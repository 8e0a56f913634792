' Two report setups built on ReportSetup: one counts setups by building, room type or both, and
' the other lists inactive templates that still have reservations. Each class follows the same
' path. The constructor turns on filters and calls GetData, SetFormats lists the selectable
' formats, and ShowForm opens the setup form. GetReport then builds an ActiveReports report whose
' DataSource comes from LoadReportData and whose header text comes from BuildReportComment.
' LoadReportData fills SQL parameters and runs a stored procedure through DataAccessComponent,
' sending XML filter lists only when a reporting database connection is used.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports System.Data.SqlClient

''' <summary>
''' Setup count report whose format ID selects the grouping, and which also records its query and
''' grid layout in AnalysisSettings.
''' </summary>
Public Class SetupCountAnalysis

   Inherits ReportSetup

   Public Enum SetupCountAnalysisFormat
      ByBuilding = 1
      ByBuildingByRoomType = 2
      ByRoomType = 3
   End Enum

#Region "Constructors"

   Public Sub New()
      Me.New(0, Nothing)
   End Sub

   ''' <summary>
   ''' Errors go to ErrorHandler rather than out of the constructor, so a failure leaves a partly
   ''' set-up object. IDLevel is assigned after GetData, so it is the value in place when
   ''' construction ends.
   ''' </summary>
   Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)
      Try

         Me.ReportSetupID = reportSetupID
         Me.TempConnection = connection

         ' The building, status, event type, group type and room type filters turned on here match
         ' the five XML lists sent in LoadReportData.
         Me.ReportType = ReportType.SetupCountAnalysis
         Title = "Setup Count Analysis"
         UseBuildings = True
         UseStatuses = True
         UseEventTypes = True
         UseGroupTypes = True
         UseRoomTypes = True
         ShowStatusBookedSpace = True
         ShowStatusInfoOnly = True
         ShowStatusCanceled = True
         ShowStatusWait = True
         GetData()
         Me.AnalysisSettings.IDLevel = AnalysisIDLevel.Room

      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

#End Region

#Region "Public Methods and Functions"

   ''' <summary>
   ''' Dates are compared as formatted short strings, so a range inside one displayed day, such as
   ''' 08:00 to 17:00 on the same date, prints a single date. A range such as 3/1 to 3/7 prints
   ''' "Reporting Period: 3/1 thru 3/7", followed by a blank line and the comment if one exists.
   ''' </summary>
   Private Function BuildReportComment() As String
      Dim BuildText As String

      If Format$(StartDate, TELLERAUser.FormatDateShort) = Format$(EndDate, TELLERAUser.FormatDateShort) Then
         BuildText = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort)
      Else
         BuildText = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format$(EndDate, TELLERAUser.FormatDateShort)
      End If

      Dim Comment As String = String.Empty

      ' With a form open, the comment comes from the frmReportSetupNoOptions that ShowForm
      ' creates. Otherwise it comes from the saved "ReportComment" setting.
      If Me.Form IsNot Nothing Then
         Comment = CType(Form, frmReportSetupNoOptions).ReportComment
      Else
         Comment = CStr(GetSetting("ReportComment", String.Empty))
      End If

      If Len(Comment) > 0 Then
         BuildText &= vbCrLf & vbCrLf & Comment
      End If
      Return BuildText

   End Function

   ''' <summary>
   ''' Each case creates the matching report, loads its data and sets its comment. A FormatID
   ''' outside the three values leaves the report as Nothing, and an exception also returns Nothing.
   ''' </summary>
   Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
      Try
         Dim rptSetupCountAnalysis As DataDynamics.ActiveReports.ActiveReport = Nothing

         Select Case CType(FormatID, SetupCountAnalysisFormat)
            Case SetupCountAnalysisFormat.ByBuilding
               rptSetupCountAnalysis = New rptSetupCountAnalysisByBuilding
               ' LoadReportData also rewrites AnalysisSettings, so the analysis settings always
               ' describe the format loaded most recently.
               rptSetupCountAnalysis.DataSource = LoadReportData(FormatID)
               CType(rptSetupCountAnalysis, rptSetupCountAnalysisByBuilding).ReportComment = BuildReportComment()

            Case SetupCountAnalysisFormat.ByBuildingByRoomType
               rptSetupCountAnalysis = New rptSetupCountAnalysisByBuildingByRoomType
               rptSetupCountAnalysis.DataSource = LoadReportData(FormatID)
               CType(rptSetupCountAnalysis, rptSetupCountAnalysisByBuildingByRoomType).ReportComment = BuildReportComment()

            Case SetupCountAnalysisFormat.ByRoomType
               rptSetupCountAnalysis = New rptSetupCountAnalysisByRoomType
               rptSetupCountAnalysis.DataSource = LoadReportData(FormatID)
               CType(rptSetupCountAnalysis, rptSetupCountAnalysisByRoomType).ReportComment = BuildReportComment()

         End Select

         Return rptSetupCountAnalysis

      Catch ex As Exception
         ErrorHandler(ex)
         Return Nothing
      End Try
   End Function

   ''' <summary>
   ''' Builds the Description/ID table behind the format list. Descriptions use the configured
   ''' building and room titles, so with titles "Building" and "Room" the second row reads "By
   ''' Building, By Room Type" with ID 2.
   ''' </summary>
   Protected Overrides Sub SetFormats()
      Try

         Dim dtbData As New DataTable("Data")
         dtbData.Columns.Add("Description", Type.GetType("System.String"))
         dtbData.Columns.Add("ID", Type.GetType("System.Int32"))

         AddFormat(dtbData, "By " & TELLERASettings.BuildingTitleSingular, SetupCountAnalysisFormat.ByBuilding)
         AddFormat(dtbData, "By " & TELLERASettings.BuildingTitleSingular & ", By " & TELLERASettings.RoomTitleSingular & " Type", SetupCountAnalysisFormat.ByBuildingByRoomType)
         AddFormat(dtbData, "By " & TELLERASettings.RoomTitleSingular & " Type", SetupCountAnalysisFormat.ByRoomType)

         Formats = New DataView(dtbData)
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

   ''' <summary>
   ''' BuildReportComment and LoadReportData read values from this form whenever Form is set.
   ''' </summary>
   Public Overrides Sub ShowForm(ByVal frmBase As Form)
      Try
         Form = New frmReportSetupNoOptions(Me)
         Form.MdiParent = frmBase
         CType(Form, frmReportSetupNoOptions).EnableAnalysis = True
         Form.Show()
      Catch ex As Exception
         ErrorHandler(ex)
      End Try

   End Sub

#End Region

#Region "Private Methods and Functions"

   ''' <summary>
   ''' Builds the procedure parameters, sets AnalysisSettings for the chosen format, picks a
   ''' connection and returns the result as a DataView. It returns Nothing on failure.
   ''' </summary>
   Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
      Dim objData As DataAccessComponent = Nothing
      Try

         objData = New DataAccessComponent()
         Dim objParameters As SqlParameterCollection = objData.ParameterCollection()

         objParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
         objParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
         objParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
         objParameters.Add("@UserID", SqlDbType.Int).Value = GetUserID()
         objParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID

         ' Without a form, the saved setting is used and defaults to True.
         Dim bBookingStartsOnly As Boolean
         If Me.Form IsNot Nothing Then
            bBookingStartsOnly = Me.Form.BookingStartsOnly
         Else
            bBookingStartsOnly = GetSetting("BookingStartsOnly", True)
         End If
         objParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bBookingStartsOnly

         Dim strSQL As String = "tellera_RPT_SetupCountAnalysis"
         Dim strFields As String = String.Empty

         ' Clearing first stops captions and extra parameters from an earlier format piling up
         ' when the same object loads again.
         AnalysisSettings.ClearColumns()
         AnalysisSettings.Captions.Clear()
         AnalysisSettings.OtherParameters.Clear()

         Select Case CType(intFormatID, SetupCountAnalysisFormat)

            Case SetupCountAnalysisFormat.ByBuilding

               ' ColumnsVisible and the percent column index both grow by one with each extra
               ' field. Two fields give 4 and 3, and three fields give 5 and 4.
               strFields = "BuildingDescription, SetupCount"
               AnalysisSettings.ColumnsVisible = 4
               AnalysisSettings.PercentColumns.Add(3)
               AnalysisSettings.Captions.Add(New DXGridCaption("BuildingDescription", TELLERASettings.BuildingTitleSingular))
               ' Each AnalysisParameter pairs a procedure parameter name with a result column and
               ' its SQL type, here for the grouping ID and the count.
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BuildingID", "BuildingID", SqlDbType.Int))
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@SetupCount", "SetupCount", SqlDbType.Int))

            Case SetupCountAnalysisFormat.ByBuildingByRoomType

               strFields = "BuildingDescription, RoomType, SetupCount"
               AnalysisSettings.ColumnsVisible = 5
               AnalysisSettings.PercentColumns.Add(4)
               AnalysisSettings.Captions.Add(New DXGridCaption("BuildingDescription", TELLERASettings.BuildingTitleSingular))
               AnalysisSettings.Captions.Add(New DXGridCaption("RoomType", TELLERASettings.RoomTitleSingular & " Type"))
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BuildingID", "BuildingID", SqlDbType.Int))
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomTypeID", "RoomTypeID", SqlDbType.Int))
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@SetupCount", "SetupCount", SqlDbType.Int))

            Case SetupCountAnalysisFormat.ByRoomType

               strFields = "RoomType, SetupCount"
               AnalysisSettings.ColumnsVisible = 4
               AnalysisSettings.PercentColumns.Add(3)
               AnalysisSettings.Captions.Add(New DXGridCaption("RoomType", TELLERASettings.RoomTitleSingular & " Type"))
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomTypeID", "RoomTypeID", SqlDbType.Int))
               AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@SetupCount", "SetupCount", SqlDbType.Int))

         End Select

         AnalysisSettings.StoredProcedure = strSQL
         ' This is the same collection object that is used below, so the XML filter parameters
         ' added later also appear in AnalysisSettings.Parameters.
         AnalysisSettings.Parameters = objParameters

         ' A connection passed to the constructor skips choosing the reporting database and is
         ' used ahead of any ReportingDatabaseConnection.
         If TempConnection Is Nothing Then
            SetReportingDatabase(ReportType)
         End If

         Dim dvwData As DataView
         ' There are three routes. The default connection is used when there is no reporting
         ' connection and no passed connection. A passed connection wins even if a reporting
         ' connection exists. Only the reporting connection route adds the XML filter lists.
         If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
            If TempConnection Is Nothing Then
               dvwData = objData.Retrieve(strSQL, strFields, objParameters)
            Else
               dvwData = objData.Retrieve(TempConnection, strSQL, strFields, objParameters)
            End If
         Else
            objParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
            objParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
            objParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
            objParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
            objParameters.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[RoomType])
            dvwData = objData.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strSQL, strFields, objParameters)
         End If
         ' Setting objData to Nothing after disposing stops the Finally block from disposing it a
         ' second time. Finally still disposes the object when an exception skips these lines.
         objData.Dispose()
         objData = Nothing
         objParameters = Nothing

         Return dvwData

      Catch ex As Exception
         ErrorHandler(ex)
         Return Nothing
      Finally
         If objData IsNot Nothing Then objData.Dispose()
      End Try
   End Function

#End Region

End Class

''' <summary>
''' Report of inactive templates that still have reservations. It has one format and keeps the last
''' loaded rows in dvwData.
''' </summary>
Public Class InactiveWebTemplates

   Inherits ReportSetup

   Public Enum InactiveWebTemplatesFormat
      Standard = 1
   End Enum

   ''' <summary>
   ''' Set by each successful LoadReportData call and read through Reservations. It stays Nothing
   ''' until the first load, and a failed load leaves the earlier value in place.
   ''' </summary>
   Private dvwData As DataView

#Region "Properties"

   Public ReadOnly Property Reservations() As DataView
      Get
         Return dvwData
      End Get
   End Property

#End Region

#Region "Constructors"

   ''' <summary>
   ''' Only the building, status and group type filters are turned on, matching the three XML lists
   ''' sent in LoadReportData.
   ''' </summary>
   Public Sub New()
      Try
         Me.ReportType = ReportType.[InactiveWebTemplates]
         Title = "Inactive Everday User Process Templates With Reservations"
         UseBuildings = True
         UseStatuses = True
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

#Region "Public Methods and Functions"

   ''' <summary>
   ''' A non-empty strDateType is appended after the period with one space, and GetReport passes an
   ''' empty string. The comment is read straight from the frmReportSetupDaily cast of Form, so
   ''' ShowForm must have run first.
   ''' </summary>
   Private Function BuildReportComment(ByVal strDateType As String) As String

      Dim BuildText As String
      If Format$(StartDate, TELLERAUser.FormatDateShort) = Format$(EndDate, TELLERAUser.FormatDateShort) Then
         BuildText = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort)
      Else
         BuildText = "Reporting Period: " & Format$(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format$(EndDate, TELLERAUser.FormatDateShort)
      End If

      If Len(strDateType) > 0 Then BuildText &= " " & strDateType
      If Len(CType(Form, frmReportSetupDaily).ReportComment) > 0 Then
         BuildText &= vbCrLf & vbCrLf & CType(Form, frmReportSetupDaily).ReportComment
      End If
      Return BuildText
   End Function

   ''' <summary>
   ''' Only the Standard format builds a report. Any other FormatID returns Nothing, as does an
   ''' exception.
   ''' </summary>
   Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
      Try
         Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing
         Select Case CType(Me.FormatID, InactiveWebTemplatesFormat)
            Case InactiveWebTemplatesFormat.Standard
               rptReport = New rptInactiveWebTemplates
               rptReport.DataSource = LoadReportData(InactiveWebTemplatesFormat.Standard)
               CType(rptReport, rptInactiveWebTemplates).ReportComment = BuildReportComment("")
         End Select
         Return rptReport
      Catch ex As Exception
         ErrorHandler(ex)
         Return Nothing
      End Try

   End Function

   ''' <summary>
   ''' A single row is added, so the format list offers only "Standard" with ID 1.
   ''' </summary>
   Protected Overrides Sub SetFormats()

      Try

         Dim dtbData As New DataTable("Data")

         dtbData.Columns.Add("Description", Type.GetType("System.String"))
         dtbData.Columns.Add("ID", Type.GetType("System.Int32"))

         AddFormat(dtbData, "Standard", InactiveWebTemplatesFormat.Standard)

         Formats = New DataView(dtbData)
      Catch ex As Exception
         ErrorHandler(ex)
      End Try
   End Sub

   ''' <summary>
   ''' Opens the daily setup form as an MDI child, hides its options, footer message and blank room
   ''' card printing, and shows the view control.
   ''' </summary>
   Public Overrides Sub ShowForm(ByVal frmBase As Form)
      Try
         Form = New frmReportSetupDaily(Me)
         Form.MdiParent = frmBase
         CType(Form, frmReportSetupDaily).EnablePrintBlankRoomCards = False
         CType(Form, frmReportSetupDaily).ShowOptions = False
         CType(Form, frmReportSetupDaily).EnableFooterMessage = False
         CType(Form, frmReportSetupDaily).ShowView = True
         Form.Show()
      Catch ex As Exception
         ErrorHandler(ex)
      End Try

   End Sub

#End Region

#Region "Private Methods and Functions"

   ''' <summary>
   ''' Reads BookingStartsOnly and ViewBookings from Form, so it needs the form that ShowForm
   ''' creates.
   ''' </summary>
   Public Function LoadReportData(ByVal intFormatID As Integer) As DataView
      Dim objData As DataAccessComponent = Nothing
      Try

         objData = New DataAccessComponent()
         Dim objParameters As SqlParameterCollection = objData.ParameterCollection()
         Dim strFields As String = String.Empty

         objParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
         objParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
         objParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
         objParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
         objParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

         SetReportingDatabase(ReportType)

         ' ViewBookings works as a one-shot request. It is reset here, so that load returns only
         ' "[First Booking]" and the next load goes back to the full field list.
         If CType(Form, frmReportSetupDaily).ViewBookings Then
            CType(Form, frmReportSetupDaily).ViewBookings = False
            strFields = "[First Booking]"
         Else
            Select Case CType(intFormatID, InactiveWebTemplatesFormat)
               Case InactiveWebTemplatesFormat.Standard
                  strFields = "Template, [First Booking]"
            End Select
         End If

         ' Without a reporting connection the default Retrieve runs with no filter lists.
         ' Otherwise the building, status and group type lists are added as XML.
         If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
            dvwData = objData.Retrieve("tellera_RPT_InactiveWebTemplates", strFields, objParameters)
         Else
            objParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
            objParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
            objParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
            dvwData = objData.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_InactiveWebTemplates", strFields, objParameters)
         End If

         ' The same dispose-then-Nothing pattern as above keeps Finally from disposing the
         ' component twice.
         objData.Dispose()
         objData = Nothing
         objParameters = Nothing

         Return dvwData

      Catch ex As Exception
         ErrorHandler(ex)
         Return Nothing
      Finally
         If objData IsNot Nothing Then objData.Dispose()
      End Try
   End Function

#End Region

End Class
