' Sets up an ActiveReports report at run time. At report start it fills the header labels from the
' shared settings. When only one currency is in use, it also fixes the sales and grand-total
' formats once and hides the currency group header. Otherwise the group header, as it prints,
' reads each group's symbol and trailing flag to reformat the same two text boxes and retitle the
' currency total label. Every handler passes exceptions to Functions.ErrorHandler so they do not
' stop rendering.
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common

Public Class rptStatusChangesByReservation
    Private strReportName As String = "Status Changes By Reservation"
    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal Value As String)
            lblAmount.Text = Value
        End Set
    End Property
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            With txtReportComment
                .Value = Value
            End With
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean


    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the text of the two page boxes, so 3 and 10 give "Page 3 of 10".
            lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptStatusChangesByReservation_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblReportTitle.Text = strReportName
            ' A single-currency setting hides the per-currency header and takes the symbol and its
            ' position from settings rather than from data fields.
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency
            If Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)
                txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
                lblCurrencyTotal.Text = "Grand Total"
            End If
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' The format strings are rebuilt for each currency group, so txtSales and
            ' txtGrandTotalSales use the symbol of the group being printed.
            CurrencySymbol = CStr(Fields("Symbol").Value)
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)
            Me.txtSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            Me.txtGrandTotalSales.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' A currency description of "Euro" gives the label "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
