' Lays out a course listing with ActiveReports, filling the header labels and time and date
' formats once at report start and the page numbering in the footer. For each record, the
' FetchData handler stores the row's CourseID, which the Detail Format handler then uses to look
' up that course's user-defined fields. Callers set ShowUDFs, Term and ReportComment before
' running the report. Every handler passes exceptions to the shared error handler instead of
' letting them escape.
Imports TELLERA.Common

Public Class rptCourseListByStartTime

    Private strReportName As String = "Course List"
    ''' <summary>
    ''' Holds the CourseID of the record being laid out; each fetch overwrites it and Detail_Format
    ''' reads it.
    ''' </summary>
    Private intCourseID As Integer
    ''' <summary>
    ''' Defaults to False, so the UDF subreport stays hidden unless the caller turns it on.
    ''' </summary>
    Private blnShowUDFs As Boolean

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property Term() As String
        Set(ByVal strTerm As String)
            lblTerm.Text = strTerm
        End Set
    End Property

    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the page-number and page-count text boxes into one label, such as "Page 2 of
            ' 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub rptCourseListByStartTime_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' If the field is null or not numeric, CType throws, and intCourseID keeps the
            ' previous record's value.
            intCourseID = CType(Me.Fields("CourseID").Value, Integer)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCourseListByStartTime_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            Me.lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            Me.txtStartTime.OutputFormat = Globals.Variables.TELLERAUser.FormatTime
            Me.txtEndTime.OutputFormat = Globals.Variables.TELLERAUser.FormatTime
            Me.txtStartDate.OutputFormat = Globals.Variables.TELLERAUser.FormatDateShort
            Me.txtEndDate.OutputFormat = Globals.Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            If blnShowUDFs Then
                ' Each detail row gets its own rptUDFs instance. An empty view hides both the
                ' subreport and its label, so no blank section is printed.
                Dim dvUDFs As DataView = Common.LocalList.UserDefinedFields(Common.Constants.ParentType.Course, intCourseID, False)
                If dvUDFs.Count > 0 Then
                    Dim rptCourseUDFs As New rptUDFs
                    rptCourseUDFs.DataSource = dvUDFs
                    Me.subUDFs.Report = rptCourseUDFs
                    Me.subUDFs.Visible = True
                    Me.lblUDFs.Visible = True
                Else
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False
                End If
            Else
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
