' Fills a report's header and footer labels from application settings and the current user's
' display formats. The Term and ReportComment properties write straight into report controls.
' ReportStart sets the company, product and room labels and the date and time formats. Each page
' footer gets a footer date and a page-count line. Every handler passes exceptions to ErrorHandler
' instead of letting them escape.
Imports TELLERA.Common.Globals
Public Class rptFinalExamCourseList

    ''' <summary>
    ''' The value ReportName returns; nothing shown changes it.
    ''' </summary>
    Private strReportName As String = "Final Exam Settings"

    WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            'Report Comments

            txtReportComment.Value = Value

        End Set
    End Property

    ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    WriteOnly Property Term() As String
        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch exc As Exception
            ErrorHandler(exc)
        End Try

    End Sub

    ''' <summary>
    ''' Joins two page-number fields into one label.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            'Page X of Y
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exc As Exception
            ErrorHandler(exc)
        End Try

    End Sub

    Private Sub rptFinalExamCourseList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName

            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' If RoomTitleSingular is "Room", this reads "Final Exam Room/ Common Room".
            lblFinalExamRoom.Text = "Final Exam " & Variables.TELLERASettings.RoomTitleSingular & "/ Common " & Variables.TELLERASettings.RoomTitleSingular

            txtStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Variables.TELLERAUser.FormatTime

            ' Special exam dates use the user's short date format.
            txtSpecialExamDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtSpecialExamStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtSpecialExamEndTime.OutputFormat = Variables.TELLERAUser.FormatTime

        Catch exc As Exception
            ErrorHandler(exc)
        End Try

    End Sub

End Class ' rptFinalExamCourseList
