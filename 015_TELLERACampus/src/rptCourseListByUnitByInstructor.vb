' Builds a course list report in ActiveReports, with optional user-defined fields for each course.
' ReportStart fills the header labels and the time and date formats from settings and the current
' user. FetchData stores each row's CourseID in a field, and Detail_Format reads that field to
' look up the course's user-defined fields and attach a subreport. Callers set ShowUDFs before the
' report runs, because Detail_Format checks it on every detail row. The page footer shows the
' footer date and a "Page x of y" label.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptCourseListByUnitByInstructor

    ''' <summary>
    ''' The value goes straight into the comment text box and cannot be read back.
    ''' </summary>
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

    ''' <summary>
    ''' The default is False, which hides the user-defined field section on every row.
    ''' </summary>
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

#Region "Methods"

#Region " Event Handlers "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        'Set Total of Pages value
        Try
            ' Joins the two page text boxes, so page 2 of 5 prints as "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCourseListByUnitByInstructor_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' If the conversion throws, the error handler runs and intCourseID keeps the previous
            ' row's value.
            intCourseID = CInt(Fields("CourseID").Value)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCourseListByUnitByInstructor_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            txtStartTime.OutputFormat = TELLERAUser.FormatTime
            txtEndTime.OutputFormat = TELLERAUser.FormatTime
            txtStartDate.OutputFormat = TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = TELLERAUser.FormatDateShort
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        'Check to see if we should show the UDF's
        Dim dvUDFs As DataView
        Dim rptUDFs As rptUDFs

        Try
            If blnShowUDFs Then

                ' Uses the CourseID that FetchData stored for the current row.
                dvUDFs = LocalList.UserDefinedFields(ParentType.Course, intCourseID, False)

                If dvUDFs.Count > 0 Then
                    'Create a subreport to display the UDF's
                    rptUDFs = New rptUDFs
                    rptUDFs.DataSource = dvUDFs
                    subUDFs.Report = rptUDFs
                    subUDFs.Visible = True
                    lblUDFs.Visible = True
                Else
                    ' The subreport and its label are hidden together, so no heading prints
                    ' without fields under it.
                    subUDFs.Visible = False
                    lblUDFs.Visible = False
                End If

            Else
                subUDFs.Visible = False
                lblUDFs.Visible = False
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region "Fields"

    Private strReportName As String = "Course List"
    ''' <summary>
    ''' FetchData sets this and Detail_Format reads it; it is 0 before the first row.
    ''' </summary>
    Private intCourseID As Integer
    Private blnShowUDFs As Boolean

#End Region

End Class
