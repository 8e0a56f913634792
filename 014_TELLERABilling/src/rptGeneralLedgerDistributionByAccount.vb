' Sets up an ActiveReports report of invoice dates and amounts, with group totals and a grand
' total. At report start it sets the group label and the date format, and builds one currency
' format from the CurrencySymbol and TrailingSymbol properties, so callers must set those two
' properties first. The page header and footer handlers fill in the company name, the title, the
' footer date and a page count label. Each handler passes exceptions to ErrorHandler.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class rptGeneralLedgerDistributionByAccount

    ''' <summary>
    ''' Both the title label and the ReportName property read this value, so the printed title
    ''' matches the name callers see.
    ''' </summary>
    Private strReportName As String = "General Ledger Distribution By Account"

#Region "Properties"
    ''' <summary>
    ''' Write-only, so the comment is held only by the text box.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property
    Private _CurrencySymbol As String
    ''' <summary>
    ''' This class reads it only in ReportStart.
    ''' </summary>
    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal Value As String)
            _CurrencySymbol = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
    Private _TrailingSymbol As Boolean
    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal Value As Boolean)
            _TrailingSymbol = Value
        End Set
    End Property

#End Region


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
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

            ' Joins the text of the two page fields, so 3 and 10 give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptGeneralLedgerDistributionByAccount_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblGroup.Text = TELLERASettings.GroupTitleSingular

            txtInvoiceDate.OutputFormat = TELLERAUser.FormatDateShort
            ' The amount, total and grand total fields all get the same format, so the symbol sits
            ' on the same side in each.
            txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)

            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
