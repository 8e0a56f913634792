' Builds a language translation report: when the report starts it shows the product name, each
' page header shows the company name, and each footer shows the date and a page count. Each detail
' row replaces a culture code with that culture's display name. Every handler passes any exception
' to ErrorHandler instead of letting it escape.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Data

Public Class rptWebTranslations

    Private strReportName As String = "Language Translation"
    ''' <summary>
    ''' Every culture is loaded once per report instance and reused for each detail row, so the list
    ''' is not fetched again for every row.
    ''' </summary>
    Private aCultures() As System.Globalization.CultureInfo = System.Globalization.CultureInfo.GetCultures(System.Globalization.CultureTypes.AllCultures)

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try

            lblCompanyName.Text = TELLERASettings.CompanyName

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Joins the page-number and page-count fields, for example 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub rptWebTranslations_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            lblTELLERA.Text = TELLERAProduct

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub


    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try
            For i As Integer = 0 To (aCultures.Length - 1)
                ' Compares against the culture name from ToString. A match such as "fr-FR" is
                ' replaced by its display name, and the loop stops at the first match. Text with
                ' no match is left unchanged.
                If txtCulture.Text = aCultures(i).ToString() Then
                    txtCulture.Text = aCultures(i).DisplayName
                    Exit For
                End If
            Next

        Catch ex As Exception

            ErrorHandler(ex)

        End Try


    End Sub
End Class
