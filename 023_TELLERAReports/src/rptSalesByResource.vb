Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals

Public Class rptSalesByResource
    Private strCategory As String
    Private strReportName As String = "Sales by Resource"

    ''' <summary>
    ''' Replaces the heading text of the Sales column.
    ''' </summary>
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
            Return strReportName
        End Get
    End Property

#Region "Variables"

    ' Determines whether the currency total is calculated before the symbol or after the symbol
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean

#End Region

#Region "Report Footer"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch Ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' The two hidden counters give the current page (running PageCount) and the total page count.
    ''' Their text is built here, in BeforePrint, giving for example "Page 3 of 12".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch Ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Ex)
        End Try
    End Sub

#End Region

#Region "Report Start"

    Private Sub rptSalesbyResource_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try
            'Brings the company name from Globals.vb
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            'Set the title of the report which is carried from the screen to the DLL (reports form)
            lblReportTitle.Text = "Sales by Resource"

            ' If there is a single currency, use the TELLERASettings values for the Currency Symbol and Trailing Symbol.
            ' Also hide the Group Header.
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency

            ' With a single currency, the format is set once for the whole report from the
            ' settings rather than per group.
            If Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                lblCurrencyTotal.Text = "Grand Total"
            End If

            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch Ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Ex)
        End Try
    End Sub

#End Region

#Region "Group Header"

    Private Sub ghCurrency_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghCurrency.Format
        strCategory = Nothing
    End Sub

    ''' <summary>
    ''' Sets the currency format for the detail rows and subtotals that follow this group's header.
    ''' The data source must supply Symbol and TrailingSymbol columns.
    ''' </summary>
    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            CurrencySymbol = Fields("Symbol").Value
            TrailingSymbol = Fields("TrailingSymbol").Value
            txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' txtCurrencyDescription is bound to CurrencyDescription, so this footer label reads,
            ' for example, "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch Ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Ex)
        End Try
    End Sub

#End Region

#Region "Detail"

    ''' <summary>
    ''' Shows the category text only on the first detail row of each run of equal
    ''' CategoryDescription values and hides it on the rows after it. strCategory holds the last
    ''' value shown; each currency group header clears it.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            'Prevent duplicate category description values from appearing in a group 
            'by suppressing them until the category description changes.

            If txtCategoryDescription.Value <> strCategory Then
                strCategory = txtCategoryDescription.Value
                txtCategoryDescription.Visible = True
            Else
                txtCategoryDescription.Visible = False
            End If
        Catch Ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(Ex)
        End Try
    End Sub

#End Region
End Class
