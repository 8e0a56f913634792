' Lays out an ageing report of balances by group, with one amount column per age band: current, 31
' to 60, 61 to 90, 91 to 120 and over 120. The caller sets CurrencySymbol, TrailingSymbol, Summary
' and ReportComment before the report runs, because ReportStart reads them once to build the money
' formats and choose the layout. The page header and footer events then fill in the company name,
' title, footer date and page count on each page. Each handler sends exceptions to the shared
' ErrorHandler instead of letting them stop the report.
Imports TELLERA.Common.Globals
Public Class rptAgeingReportByGroup
#Region "Variables"
    ''' <summary>
    ''' The same text is shown as the page header title and returned by ReportName.
    ''' </summary>
    Dim strReportName As String = "Ageing Report"
    Private blnSummary As Boolean
#End Region

#Region "Enumerators"
    ''' <summary>
    ''' Indicates the type of age period
    ''' </summary>
    Private Enum AgePeriod
        Current = 1
        LessThan60 = 2
        LessThan90 = 3
        Over90 = 4
    End Enum
#End Region

#Region "Properties"
    ''' <summary>
    ''' Writes straight to the report's comment textbox, so a value set later replaces the earlier
    ''' one.
    ''' </summary>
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
    ''' Read only in ReportStart, so it must be set before the report starts.
    ''' </summary>
    Public WriteOnly Property Summary() As Boolean

        Set(ByVal value As Boolean)
            blnSummary = value
        End Set
    End Property

    ''' <summary>
    ''' Combined with TrailingSymbol in ReportStart to build the output format for every money
    ''' field.
    ''' </summary>
    Private _CurrencySymbol As String

    Public Property CurrencySymbol() As String

        Get
            Return _CurrencySymbol
        End Get

        Set(ByVal value As String)
            _CurrencySymbol = value
        End Set

    End Property

    Private _TrailingSymbol As Boolean

    Public Property TrailingSymbol() As Boolean

        Get
            Return _TrailingSymbol
        End Get

        Set(ByVal value As Boolean)
            _TrailingSymbol = value
        End Set

    End Property

#End Region

#Region "Events"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()


        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Reads both page-number fields when the footer prints, giving text such as "Page 3 of 12".
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub rptAgeingReportByGroup_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            txtDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

            ' The same format is applied to the line value, group total and grand total of each
            ' amount column, so all eighteen money fields display alike.
            txtBalance.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalBalance.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalBalance.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            txtCurrentPeriod.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalCurrentPeriod.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalCurrentPeriod.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            txt31To60.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal31To60.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotal31To60.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            txt61To90.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal61To90.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotal61To90.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            txt91To120.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal91To120.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotal91To120.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            txtOver120.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalOver120.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalOver120.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            ' The column and group labels use terms from the settings; for example, a singular
            ' group title of "Region" gives "Region Total" as the group total label.
            lblBillingReference.Text = variables.TELLERASettings.BillingReferenceTitleSingular
            lblGroup.Text = variables.TELLERASettings.GroupTitleSingular
            lblGroupTotal.Text = variables.TELLERASettings.GroupTitleSingular & " Total"
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' In summary mode, the detail section, group header and per-invoice column labels are
            ' hidden and the group summary field is shown, leaving one line per group. When
            ' Summary is False nothing changes, and the designer's visibility settings apply.
            If blnSummary = True Then
                lblInvoiceNo.Visible = False
                lblDate.Visible = False
                lblResID.Visible = False
                lblBillingReference.Visible = False
                ghGroupID.Visible = False
                Detail.Visible = False
                linAgedTotal.Visible = False
                txtGroupSummary.Visible = True
            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub
#End Region

End Class
