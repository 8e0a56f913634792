' Sets up a voided-transaction report from values the caller supplies before it runs: the comment,
' currency symbol, trailing-symbol flag and ByVoidDate. ReportStart applies these once to formats,
' captions and data bindings. The page header and footer handlers fill in the company, group,
' title, footer date and page count. Every handler passes exceptions to the shared error handler.
Imports TELLERA.Common.Globals
Imports System.Windows.Forms
Imports DataDynamics.ActiveReports.Document

Public Class rptVoidedTransactionReport

#Region " Class Variables "
    Private strReportName As String = "Voided Transaction Report"
    ''' <summary>
    ''' Only ReportStart reads this, so it must be set before the report starts. Left False, the
    ''' designer's own date columns and captions stay as they are.
    ''' </summary>
    Private blnByVoidDate As Boolean
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Public WriteOnly Property ByVoidDate() As Boolean
        Set(ByVal Value As Boolean)
            blnByVoidDate = Value
        End Set
    End Property

    ''' <summary>
    ''' ReportStart reads these, and the amount and total fields get the same format built from
    ''' them.
    ''' </summary>
    Public Property CurrencySymbol() As String
    Public Property TrailingSymbol() As Boolean

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            'set the header info
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblReportTitle.Text = strReportName

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try


    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try

            'Set the date, taking into account the user's settings
            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Joins the page-number and page-count fields into one label, so fields showing 2 and 5 give
    ''' "Page 2 of 5".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptVoidedTransactionReport_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try
            ' Both date columns share the user's short date format, so swapping their bindings
            ' below needs no format change.
            txtFirstDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtSecondDate.OutputFormat = Variables.TELLERAUser.FormatDateShort

            txtAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            ' When set, the first column shows and binds to VoidDate and the second to Date.
            ' Otherwise the layout's labels and DataField bindings stay unchanged.
            If blnByVoidDate Then
                lblFirstDate.Text = "Void Date"
                lblSecondDate.Text = "Date"
                txtFirstDate.DataField = "VoidDate"
                txtSecondDate.DataField = "Date"
            End If

            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            lblCheckNo.Text = Variables.TELLERASettings.CheckNumberTitle
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
End Class
