' Lays out a sales report grouped by group type, filling titles, company name and a "Page x of y"
' footer from global settings. ReportStart checks the single-currency setting: if set, it fixes
' the currency format once and hides the currency group header; otherwise ghCurrency_BeforePrint
' reformats amounts for each currency group from that group's row. CurrencySymbol and
' TrailingSymbol carry the chosen currency between these steps. Every handler sends exceptions to
' the global error handler rather than stopping the report.
Imports Globals = TELLERA.Common.Globals

Public Class rptSalesByGroupType

    ''' <summary>
    ''' Built when the instance is created, so ReportName keeps the group title in effect at that
    ''' moment.
    ''' </summary>
    Private strReportName As String = "Sales by " & Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal Value As String)
            lblAmount.Text = Value
        End Set
    End Property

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

    Public Property CurrencySymbol() As String

    Public Property TrailingSymbol() As Boolean

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the current and total page counts, e.g. 3 and 7 give "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSalesbyGroupType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
            lblGroupType.Text = Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
            lblReportTitle.Text = "Sales by " & Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' With one currency, the format and a plain "Total" label are set once here; otherwise
            ' each currency group sets them.
            ghCurrency.Visible = Not Globals.Variables.TELLERASettings.SingleCurrency
            If Globals.Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Globals.Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = Globals.Variables.TELLERASettings.CurrencyTrailingSymbol

                txtSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

                lblTotal.Text = "Total"
            End If
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(sender As System.Object, e As System.EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' Reads the current row's Symbol and TrailingSymbol fields, so each currency group
            ' formats its sales and total with its own symbol and names its total "<description>
            ' Total".
            CurrencySymbol = Me.Fields.Item("Symbol").Value
            TrailingSymbol = Me.Fields.Item("TrailingSymbol").Value
            txtSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            lblTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
End Class
