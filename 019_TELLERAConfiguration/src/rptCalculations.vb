' Fills the labels of an ActiveReports report from shared application globals as it runs: the
' product label once at report start, the company name on each page header, and the footer date
' and "Page X of Y" text on each page footer. Each event handler passes any exception to the
' shared ErrorHandler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptCalculations

    ''' <summary>
    ''' Fixed name returned by ReportName; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Calculations"

#Region "Properties"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#End Region

#Region " Report Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built in BeforePrint, after the footer's Format, from the two page textboxes; values
            ' 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCalculations_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
