' Fills the Features report's title, header and footer labels from application-wide values as the
' report engine raises its events. ReportStart sets the product label once. Each page header shows
' the company name. Each page footer shows a date and a "Page x of y" line built from two
' page-number text boxes. Every handler passes any exception to the shared error handler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptFeatures

#Region "Private Variables"

    ''' <summary>
    ''' Fixed name returned by ReportName; nothing in this class changes it.
    ''' </summary>
    Private strReportName As String = "Features"

#End Region

#Region "Public Properties"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region " PageHeader_Format "
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format


        Try

            ' Read from the global settings each time a page header is formatted.
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName


        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region " PageFooter_Format "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            Me.lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region " PageFooter_BeforePrint "
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint


        Try

            ' Joins the two page-number text boxes, so 3 and 7 give "Page 3 of 7".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text


        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "rptFeatures_ReportStart"

    Private Sub rptFeatures_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
