' Fills the report header with the company and product names when the report starts, and on each
' page footer sets the footer date and a "Page X of Y" caption taken from two page-number fields.
#Region " Namespaces "
Imports TELLERA.Common.Globals
#End Region

Public Class rptCourseTypeAnalysis


#Region " Declarations "
    ''' <summary>
    ''' Fixed title returned by ReportName; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Course Type Analysis"
#End Region

#Region " ReportComment "
    ''' <summary>
    ''' Write-only, so callers can set the comment text but cannot read it back through this
    ''' property.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property
#End Region

#Region " ReportName "
    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property
#End Region

#Region " Event Handlers "

#Region " PageFooter_Format "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ' The exception is handed to ErrorHandler and not rethrown here.
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " PageFooter_BeforePrint "
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' For example, fields holding 3 and 7 give "Page 3 of 7".
            lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " rptCourseTypeAnalysis_ReportStart "
    Private Sub rptCourseTypeAnalysis_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Company name comes from the shared global settings.
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            ' Show the product name on the report.
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#End Region

End Class
