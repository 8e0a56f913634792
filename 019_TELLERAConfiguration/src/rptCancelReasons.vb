Imports TELLERA.Common.Globals
Imports TELLERA.Common


Public Class rptCancelReasons

#Region "Declarations"
    ''' <summary>
    ''' Kept separate from lblReportTitle.Text in the designer, so renaming the report means
    ''' changing both.
    ''' </summary>
    Private strReportName As String = "Cancel Reasons"

#End Region

#Region "Properties"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region "PageHeader Events"

    '***************************************************
    'This code gets the company name from the 
    'TELLERASettings and displays it on the report.
    '
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        ' Format fires for every page, so the company name is read again each time.
        Try
            'Set label with company name.
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName()

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "PageFooter Events"

    '***************************************************
    'This code places the date on the report.
    '
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            ' Set the footer date text.
            Me.lblReportFooterDate.Text = GetReportFooterDate()


        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The two page-number text boxes are hidden and only feed lblPages. txtPageNumber runs its
    ''' PageCount over all pages, so it holds the current page, while txtNumberOfPages holds the
    ''' total.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' *********************************************************
            'set the text of the lblPages label with the page number
            ' and the page count. In the PageFooter.Format section, 
            'the values for the txtPageNumber.text and the 
            'txtNumberOfPages.text are not yet set. In the 
            'PageFooter.BeforePrint section however, the values are 
            'now available.
            ' *********************************************************
            Me.lblPages.Text = "Page " + Me.txtPageNumber.Text + " of " + txtNumberOfPages.Text

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Report Events"

    Private Sub rptCancelReasons_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            ' ReportStart runs once before any section is formatted, so the footer product name is
            ' set a single time for every page.
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As System.Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

End Class
