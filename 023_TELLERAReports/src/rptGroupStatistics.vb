' A report of group statistics whose labels come from the shared settings. At report start it
' fills the header labels from the configured group title. Each page footer gets the footer date
' on format and a page-count line before printing. Any exception in these handlers goes to
' Functions.ErrorHandler instead of being thrown.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class rptGroupStatistics : Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Set once when the class is constructed. A group title of "Team" gives "Team Statistics", the
    ''' same text that report start puts in the title label.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.GroupTitleSingular & " Statistics"
    Public WriteOnly Property ReportComment As String
        Set(ByVal value As String)
            ' Goes straight into the report's text box and cannot be read back through this
            ' property.
            txtReportComment.Value = value
        End Set
    End Property
    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page text boxes into one label, so 3 and 10 give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptGroupStatistics_ReportStart(sender As Object, e As System.EventArgs) Handles MyBase.ReportStart
        Try

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroupType.Text = Variables.TELLERASettings.GroupTitleSingular & " Type"
            lblGroupName.Text = Variables.TELLERASettings.GroupTitleSingular
            lblReportTitle.Text = Variables.TELLERASettings.GroupTitleSingular & " Statistics"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
