Imports TELLERA.Common.Globals

Public Class rptCurrencySymbols

#Region " Report Variables "

    Dim strReportName As String = "Currencies"

#End Region

#Region " Public Properties "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region " Report Events "

    Private Sub PageHeader_Format(ByVal Sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try
            ' Report the company name from the configuration settings
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal Sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            ' Report the footer date
            lblReportFooterDate.Text = GetReportFooterDate()

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub

    ''' <summary>
    ''' The hidden summary boxes supply the running page number and the total page count. The text
    ''' is built here, at print time, rather than in Format.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal Sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Report the page number and page count in the page footer
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub

#End Region

    Private Sub rptCurrencySymbols_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Try

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch excError As Exception
            ErrorHandler(excError)
        End Try
    End Sub

    ''' <summary>
    ''' A simulation which was supposed to correct formatting for the 
    ''' currency exhange symbols cannot work because the formatting 
    ''' characters are processed at the database level instead of in the 
    ''' app code, unless everything were to be moved to app code and away 
    ''' from the view which would require a massive code change until we 
    ''' start wanting it done.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Detail_Format(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Any value other than exactly "Yes", including an empty one, puts the symbol in front
            ' of the amount.
            If txtTrailingSymbol.Text = "Yes" Then
                ' The symbol text becomes part of the format string, so characters in it that
                ' Format treats as placeholders are formatted rather than printed. A trailing "$"
                ' gives "100 $".
                txtSample.Text = Format(100, "### " & txtSymbol.Text)
            Else
                ' A leading "$" gives "$100".
                txtSample.Text = Format(100, txtSymbol.Text & "###")
            End If

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub
End Class
