' Event handlers fill in captions and number formats for a transactions report while it renders.
' ReportStart sets labels and date formats from global settings. When a single currency is
' configured, it also applies one currency format and hides the currency group header. Otherwise
' ghCurrency_BeforePrint reapplies the amount, total and grand total formats from each group's
' Symbol and TrailingSymbol fields before that group prints. Every handler passes exceptions to
' ErrorHandler rather than letting them propagate.
Imports DevExpress.XtraGrid
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Pdf

Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptTransactionReport

#Region " Report Variables "

    Private strReportName As String = "Transaction Report"

#End Region

#Region " Report Properties "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Holds the currency symbol of the active format, set once in ReportStart or again for each
    ''' currency group.
    ''' </summary>
    Private Property CurrencySymbol As String


#End Region

#Region " Report Events "
    ''' <summary>
    ''' True when the symbol follows the amount, used together with CurrencySymbol to build the
    ''' output format.
    ''' </summary>
    Private Property TrailingSymbol As Boolean

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try

            ' Builds text such as "Page 2 of 5" from the current text of the page number and page
            ' count boxes.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub rptTransactionReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try
            Me.lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
            Me.lblCheckNo.Text = TELLERASettings.CheckNumberTitle

            Me.txtDate.OutputFormat = TELLERAUser.FormatDateShort
            Me.txtVoidDate.OutputFormat = TELLERAUser.FormatDateShort
            ' The per-currency group header only appears when the report can contain several
            ' currencies.
            Me.ghCurrency.Visible = Not TELLERASettings.SingleCurrency
            If TELLERASettings.SingleCurrency Then
                CurrencySymbol = TELLERASettings.CurrencySymbol
                TrailingSymbol = TELLERASettings.CurrencyTrailingSymbol
                txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                ' With one currency there is a single total, so the label is fixed here rather
                ' than set per group.
                lblCurrencyTotal.Text = "Grand Total"
            End If
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)

        End Try


    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try
            ' A nonzero IncludeInTotal value, for example 1, shows the label, and 0 hides it.
            Me.lblIncludedInTotal.Visible = Not (Me.Fields("IncludeInTotal").Value) = 0
        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            Me.CurrencySymbol = CStr(Me.Fields("Symbol").Value)
            Me.TrailingSymbol = CBool(Me.Fields("TrailingSymbol").Value)
            txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' Labels the group total with that currency's description, for example "<description>
            ' Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
