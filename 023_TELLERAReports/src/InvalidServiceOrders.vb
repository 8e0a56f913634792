''' <summary>
''' Produces the invalid service orders report. The constructor sets the report type, a fixed title
''' and the building, status and category filters, with four status options and seven category
''' options, then calls GetData. ShowForm opens a frmReportSetupNoOptions and keeps it in the shared
''' Form property. GetReport then has LoadReportData run tellera_RPT_InvalidServiceOrders with the
''' form's dates and booking-start flag, and sets the rows and a period comment on an
''' rptInvalidServiceOrders. Results are not cached, so each GetReport call queries again.
''' </summary>
Public Class InvalidServiceOrders
  Inherits Common.BaseObjects.ReportSetup

#Region "Public Constructor"
    Public Sub New()
    Try
      Me.ReportType = Common.Constants.ReportType.[InvalidServiceOrders]
      Me.Title = "Invalid Service Orders"
      Me.UseBuildings = True
      Me.UseStatuses = True
      Me.UseCategories = True
      Me.ShowStatusBookedSpace = True
      Me.ShowStatusInfoOnly = True
      Me.ShowStatusWait = True
      Me.ShowStatusCanceled = True
      Me.ShowCategoryACT = True
      Me.ShowCategoryATT = True
      Me.ShowCategoryCAT = True
      Me.ShowCategoryNOT = True
      Me.ShowCategoryRES = True
      Me.ShowCategoryROM = True
      Me.ShowCategoryRSO = True

      ' GetData runs once the type, title and every filter flag are set. A failure is sent to
      ' ErrorHandler without stopping construction.
      Me.GetData()
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub
#End Region

#Region "Private Methods"

  Private Function BuildReportComment(ByVal strDateType As String) As String
    ' A period whose ends give the same short-date text, such as one afternoon, prints one date;
    ' otherwise it prints "start thru end" in the user's format.
    Dim strReportComment As String

    ' Indicate the Reporting Period
    If Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
      strReportComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
    Else
      strReportComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
    End If
    ' A Nothing date type compares equal to String.Empty in VB, so it adds nothing.
    If strDateType <> String.Empty Then
      strReportComment = strReportComment & " " & strDateType
    End If

    ' Add Report Comment if entered
    If CType(Me.Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
      ' The form's comment goes after a blank line. The cast needs Form to be the
      ' frmReportSetupNoOptions set by ShowForm.
      strReportComment = strReportComment & ControlChars.CrLf & ControlChars.CrLf & CType(Me.Form, frmReportSetupNoOptions).ReportComment
    End If

    Return strReportComment

  End Function

#End Region

#Region "Public Methods"
  Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
    Try
      Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing

      ' Only Standard is handled; any other FormatID returns Nothing.
      Select Case CType(MyBase.FormatID, ReportFormats)
        Case ReportFormats.Standard
          rptReport = New rptInvalidServiceOrders
          ' A failed query makes LoadReportData return Nothing, leaving the report without data.
          rptReport.DataSource = Me.LoadReportData(ReportFormats.Standard)
          CType(rptReport, rptInvalidServiceOrders).ReportComment = Me.BuildReportComment("")

      End Select

      Return rptReport
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
      Return Nothing
    End Try
  End Function

  Protected Overrides Sub SetFormats()
    Try
      ' The format list has one row: "Standard" with ID 1.
      Dim dtbFormats As New DataTable("Data")

      dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
      dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

      AddFormat(dtbFormats, "Standard", ReportFormats.Standard)

      Me.Formats = New DataView(dtbFormats)
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Public Overrides Sub ShowForm(ByVal frmBase As Form)
    Try
      ' The form goes into the base Form property, which LoadReportData and BuildReportComment
      ' read later.
      Me.Form = New frmReportSetupNoOptions(Me)
      Me.Form.MdiParent = frmBase
      Me.Form.Show()
    Catch ex As Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
    Dim cmdDataAccess As Common.DataAccessComponent = Nothing
    Try
      cmdDataAccess = New Common.DataAccessComponent
      Dim prmParameters As SqlClient.SqlParameterCollection = cmdDataAccess.ParameterCollection
      Dim strSort As String
      ' The view is local, so the rows are discarded after they are handed to the report.
      Dim dvwData As DataView = Nothing

      ' The five common parameters are sent on both paths; the filter lists are added only with a
      ' reporting connection.
      prmParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
      prmParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
      prmParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
      prmParameters.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
      prmParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly

      ' This is called before the connection is tested below, so that test reads the state this
      ' call leaves.
      Functions.SetReportingDatabase(ReportType)

      ' Because retrieval is inside this case, an unknown format runs no query and returns
      ' Nothing.
      Select Case CType(intFormatID, ReportFormats)
        Case ReportFormats.Standard
          strSort = "Category, BookingDate, TimeStart, RoomDescription"

          If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
            dvwData = cmdDataAccess.Retrieve("tellera_RPT_InvalidServiceOrders", strSort, prmParameters)
          Else
            ' The building, status and category selections are passed as XML lists.
            prmParameters.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.Building)
						prmParameters.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.Status)
            prmParameters.Add("@CategoryList", SqlDbType.Xml).Value = Me.GetFilterXML(Common.Constants.ReportConstraintType.Category)
						dvwData = cmdDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_InvalidServiceOrders", strSort, prmParameters)
          End If
      End Select

      ' The reference is cleared after disposal so the Finally block skips a second Dispose; after
      ' an exception, Finally disposes it.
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
  ''' The value 1 is used both as the format table ID and as the target of the FormatID cast.
  ''' </summary>
  Enum ReportFormats
    Standard = 1
  End Enum
#End Region

End Class
