' Lays out a cancellation summary report. The page header shows the company name and the group
' title. The page footer shows the footer date and a "Page x of y" line. At report start, the
' booking dates take the user's short date format. If one currency is set, the amount formats are
' fixed once from settings; otherwise the currency group header sets them again for each currency
' group from the current record. Every handler passes its exceptions to the shared error handler.
Imports TELLERA.Common
Public Class rptCancellationSummary

    Private strReportName As String = "Cancellation Summary"
    ''' <summary>
    ''' Passes the text straight to the comment text box on the report.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
    ''' <summary>
    ''' Used to build the amount output formats, either once at report start or per currency group.
    ''' </summary>
    Public Property CurrencySymbol() As String
    Public Property TrailingSymbol() As Boolean

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page counter boxes, giving for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCancellationSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtFirstBooking.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtLastBooking.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort

            ' The currency group header is shown only when more than one currency can appear.
            ghCurrency.Visible = Not (Common.Globals.Variables.TELLERASettings.SingleCurrency)

            If Common.Globals.Variables.TELLERASettings.SingleCurrency = True Then
                CurrencySymbol = Common.Globals.Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol

                txtAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                ' One currency has no per-group description, so the label reads just "Total".
                lblCurrencyTotal.Text = "Total"
            End If

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' Reads the current record's currency, so each group formats its amounts with its own
            ' symbol and placement.
            CurrencySymbol = Fields.Item("Symbol").Value
            TrailingSymbol = Fields.Item("TrailingSymbol").Value

            txtAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalAmount.OutputFormat = Common.Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            ' For example, a description of "Euro" gives the label "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
