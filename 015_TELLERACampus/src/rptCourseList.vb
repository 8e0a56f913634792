''' <summary>
''' Renders an ActiveReports course list whose detail section can embed a subreport of each course's
''' user-defined fields. Callers set the comment, term and ShowUDFs before the report runs.
''' ReportStart fills the header labels and applies the current user's date and time formats.
''' FetchData stores each record's CourseID in intCourseID, and Detail_Format then uses it to look
''' up that course's fields. Each handler passes any exception to the shared error handler instead
''' of stopping the run.
''' </summary>
Public Class rptCourseList

#Region " Instance Variables "

    Private strReportName As String = "Course List"
    ''' <summary>
    ''' Holds the course of the record just fetched; it is set in FetchData and read by
    ''' Detail_Format for the same detail pass.
    ''' </summary>
    Private intCourseID As Integer

    ''' <summary>
    ''' Defaults to False, so the field subreport stays hidden unless a caller sets ShowUDFs.
    ''' </summary>
    Private blnShowUDFs As Boolean

#End Region

#Region " Public Properties "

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
        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set
    End Property
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

#End Region

#Region " Private Methods "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Joins the two page-number boxes into one label; for example, 3 and 10 give "Page 3
            ' of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptCourseList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        Try

            ' If CInt throws, for example on a null or non-numeric value, the handler runs and
            ' intCourseID keeps the previous record's value.
            intCourseID = CInt(Fields("CourseID").Value)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptCourseList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            txtStartTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime

            txtStartDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            If blnShowUDFs Then

                Dim dvUDFs As DataView = Common.LocalList.UserDefinedFields(Common.Constants.ParentType.Course, intCourseID, False)

                ' An empty view hides both the subreport and its label, so no heading prints over
                ' an empty section.
                If dvUDFs.Count > 0 Then

                    ' A new subreport is built on each detail pass, so it is bound only to this
                    ' course's fields.
                    Dim rptUDFs As New rptUDFs
                    rptUDFs.DataSource = dvUDFs
                    subUDFs.Report = rptUDFs
                    subUDFs.Visible = True

                    lblUDFs.Visible = True

                Else

                    subUDFs.Visible = False
                    lblUDFs.Visible = False

                End If

            Else

                subUDFs.Visible = False
                lblUDFs.Visible = False

            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
