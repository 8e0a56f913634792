' Produces the early checkout report for the chosen buildings and statuses. The constructor sets
' the report type, title and filter flags, then calls GetData. ShowForm opens a setup form with no
' extra options and keeps it in Me.Form. GetReport later builds the layout for FormatID, sets its
' comment through BuildReportComment, and binds the DataView from ReportData. BuildReportComment
' and ReportData both read Me.Form, so ShowForm must run before GetReport. Any exception goes to
' the shared ErrorHandler, and GetReport and ReportData then return Nothing.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class EarlyCheckoutReport
    Inherits ReportSetup

#Region " Enumerated Types "

    ''' <summary>
    ''' These values are the IDs that SetFormats stores in the format table and that GetReport and
    ''' ReportData compare against FormatID.
    ''' </summary>
    Public Enum ReportFormat As Integer
        Standard = 1
    End Enum

#End Region

#Region " Methods "

    Public Sub New()

        Try

            Me.ReportType = Common.Constants.ReportType.[EarlyCheckOut]
            Me.Title = "Early Checkout Report"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True

            Me.GetData()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Function GetReport() As ActiveReport

        Try

            Dim rpt As ActiveReport = Nothing
            ' Only format 1 is handled, so any other FormatID leaves rpt Nothing; the DataSource
            ' assignment then throws, and the catch returns Nothing.
            Dim selectedFormat As ReportFormat = CType(Me.FormatID, ReportFormat)

            Select Case selectedFormat

                Case ReportFormat.Standard
                    rpt = New rptEarlyCheckoutReport()
                    ' An empty date type adds no suffix, so the comment holds only the reporting
                    ' period and any comment typed on the form.
                    CType(rpt, rptEarlyCheckoutReport).ReportComment = BuildReportComment(String.Empty)

            End Select

            ' ReportData runs a database query every time GetReport is called; its result is not
            ' cached.
            rpt.DataSource = ReportData(Me.FormatID)

            Return rpt

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    Protected Overrides Sub SetFormats()

        Try

            ' The Description and ID columns give each format a label and its enum value.
            Dim tblFormats As New DataTable("Data")
            tblFormats.Columns.Add("Description", Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            Me.AddFormat(tblFormats, "Standard", ReportFormat.Standard)

            Me.Formats = New DataView(tblFormats)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Windows.Forms.Form)

        Try

            Me.Form = New frmReportSetupNoOptions(Me)
            DirectCast(Me.Form, Windows.Forms.Form).MdiParent = frmBase

            CType(Me.Form, frmReportSetupNoOptions).ShowSpecificTimes = False
            CType(Me.Form, frmReportSetupNoOptions).UseEndDate = False
            CType(Me.Form, frmReportSetupNoOptions).UseReportComment = False

            DirectCast(Me.Form, Windows.Forms.Control).Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Function BuildReportComment(ByVal strDateType As String) As String

        Dim rptComment As String = ""

        ' The two dates are compared as formatted short-date text, so a range inside one day gives
        ' "Reporting Period: X" and a longer range gives "Reporting Period: X thru Y".
        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            rptComment = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort)
        Else
            rptComment = "Reporting Period: " & _
                Format(Me.StartDate, TELLERAUser.FormatDateShort) & " thru " & _
                Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then rptComment &= " " & strDateType

        ' Me.Form must be a frmReportSetupNoOptions here; its comment goes after two line breaks,
        ' below the period text.
        If CType(Me.Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then _
            rptComment &= vbCrLf & vbCrLf & CType(Me.Form, frmReportSetupNoOptions).ReportComment

        Return rptComment

    End Function

    Private Function ReportData(ByVal intFormatID As Integer) As DataView

        Dim da As Common.DataAccessComponent = Nothing

        Try

            da = New Common.DataAccessComponent()
            Dim PC As SqlClient.SqlParameterCollection = da.ParameterCollection

            Dim dvwReportData As DataView
            Dim strSortExpression As String = String.Empty

            PC.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            PC.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            PC.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            PC.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            ' Me.Form is used without a null check, so this method needs the form that ShowForm
            ' creates.
            PC.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly

            Select Case CType(intFormatID, ReportFormat)

                Case ReportFormat.Standard
                    strSortExpression = "BookingDate, TimeEventStart, GroupName, RoomDescription"

            End Select

            ' This call decides whether a separate reporting connection exists. Only when it does
            ' are the building and status lists sent as XML parameters.
            Functions.SetReportingDatabase(Me.ReportType)

            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dvwReportData = da.Retrieve("tellera_RPT_EarlyCheckOutReport", strSortExpression, PC)
            Else
                PC.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Building])
                PC.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Common.Constants.ReportConstraintType.[Status])
                dvwReportData = da.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_EarlyCheckOutReport", strSortExpression, PC)
            End If

            ' Setting da to Nothing after Dispose keeps the Finally block from disposing it a
            ' second time.
            da.Dispose()
            da = Nothing
            PC = Nothing

            Return dvwReportData

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If da IsNot Nothing Then da.Dispose()
        End Try

    End Function

#End Region

End Class
