' Fills in the labels and formats of an ageing report of amounts and balances grouped by age
' period. ReportStart sets the date and currency formats from CurrencySymbol and TrailingSymbol,
' so callers must set both before the report runs. The page header and footer handlers fill
' company, title, date and page text, and ghAge turns the numeric AgePeriod field into a caption.
' Each handler passes any exception to Functions.ErrorHandler.
Imports TELLERA.Common.Globals

Public Class rptAgeingReport
    Private strReportName As String = "Ageing Report"

#Region "Enums"
    ''' <summary>
    ''' Codes expected in the AgePeriod data field; ghAge_Format casts the field to this enum, so
    ''' the data should use 1 to 4.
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
    ''' The text goes straight into txtReportComment and cannot be read back through this property.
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
    ''' Read only in ReportStart when the currency formats are built.
    ''' </summary>
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
#End Region

#Region "Events"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' Joins the two page textboxes' text, so 3 and 10 give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptAgeingReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try

            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            ' All six currency textboxes get the same format, so amounts, balances and both levels
            ' of totals show the symbol the same way.
            txtAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtBalance.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotalBalance.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalAmount.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtGrandTotalBalance.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol)

            lblBillingReference.Text = Variables.TELLERASettings.BillingReferenceTitleSingular
            lblPONumber.Text = Variables.TELLERASettings.PONumberTitle
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghAge_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghAge.Format
        Try
            ' Maps each code to its caption, so 2 (LessThan60) shows "30 Days". A value outside 1
            ' to 4 matches no case and leaves the text unchanged.
            Select Case CType(Fields("AgePeriod").Value, AgePeriod)
                Case AgePeriod.Current
                    txtAgePeriod.Text = "Current"
                Case AgePeriod.LessThan60
                    txtAgePeriod.Text = "30 Days"
                Case AgePeriod.LessThan90
                    txtAgePeriod.Text = "60 Days"
                Case AgePeriod.Over90
                    txtAgePeriod.Text = "90 Days"
            End Select
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
