' Prints a sales report broken down by group, with the group's display name taken from the
' application settings. At report start, the settings fill the header labels. In single-currency
' mode the currency group header is hidden and one currency format is applied to the three sales
' text boxes. Otherwise each currency group header reads the symbol and trailing flag from the
' current data row and reformats the same boxes. All four event handlers pass exceptions to the
' shared error handler.
Imports TELLERA.Common

Partial Public Class rptSalesByGroup

    ''' <summary>
    ''' Evaluated when the instance is created, so the report name keeps the group title from that
    ''' moment, while lblReportTitle is rebuilt from settings at ReportStart.
    ''' </summary>
    Dim strReportName As String = "Sales by " & Globals.Variables.TELLERASettings.GroupTitleSingular

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Propeties"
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
    ''' <summary>
    ''' Overwritten by ReportStart in single-currency mode or by each currency group header, so a
    ''' value set from outside lasts only until one of those runs.
    ''' </summary>
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
#End Region

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            lblReportFooterDate.Text = Globals.Functions.GetReportFooterDate

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try

            ' Joins the two page-number text boxes into one caption, e.g. "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub rptSalesByGroup_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
            lblGroupType.Text = Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
            lblGroup.Text = Globals.Variables.TELLERASettings.GroupTitleSingular
            lblReportTitle.Text = "Sales by " & Globals.Variables.TELLERASettings.GroupTitleSingular


            ' Grand total row was showing when 'One Currency' setting was selected, so the following check was added - 04-13-2009

            ghCurrency.Visible = Not Globals.Variables.TELLERASettings.SingleCurrency

            ' End of code which needed to be inserted - 04-13-2009

            If (Globals.Variables.TELLERASettings.SingleCurrency) Then

                ' One symbol and trailing flag from settings serve the whole report, and CBool
                ' turns the stored trailing setting into a Boolean.
                Me.CurrencySymbol = Globals.Variables.TELLERASettings.CurrencySymbol
                Me.TrailingSymbol = CBool(Globals.Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtSales.OutputFormat = Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
                txtTotalSales.OutputFormat = Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
                txtGrandTotalSales.OutputFormat = Globals.Functions.CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
                ' The single total row gets a fixed caption instead of a per-currency one.
                lblCurrencyTotal.Text = "Grand Total"

            End If

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception

            Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub


    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCurrency.BeforePrint

        Try

            ' Taken from the current group's data row. If either value can't be converted, the
            ' catch runs and the text boxes keep the previous group's format.
            CurrencySymbol = CType(Fields("Symbol").Value, String)
            TrailingSymbol = CType(Fields("TrailingSymbol").Value, Boolean)
            txtSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalSales.OutputFormat = Globals.Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' Builds the caption from the currency description, e.g. "Euro" becomes "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"


        Catch ex As Exception

            Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

End Class
