''' <summary>
''' Report that fills its header, footer and title labels from shared program settings as its
''' sections are laid out. Each event handler sets one label and passes any exception to the shared
''' error handler instead of letting it leave the event.
''' </summary>
Public Class rptAccounts

    ''' <summary>
    ''' Fixed at "Accounts" and exposed read-only through ReportName.
    ''' </summary>
    Private strReportName As String = "Accounts"

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try 'set company name
            ' Runs on each page header format, so every page shows the company name setting.
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try 'set report footer date for every page
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' Joins the two page fields into text such as "Page 2 of 5" when they hold 2 and 5.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptAccounts_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Set once at report start, unlike the per-page labels.
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
