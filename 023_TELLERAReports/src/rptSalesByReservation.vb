' Fills a sales-by-reservation report's header and footer labels from application settings, and
' sets currency formatting on its sales and grand total boxes. At report start, the currency group
' header is shown only when the settings say more than one currency is in use. With a single
' currency, both boxes are formatted once from the settings symbol. Otherwise
' ghCurrency_BeforePrint reformats them for each currency group from that group's Symbol and
' TrailingSymbol fields. Every handler catches any exception and hands it to ErrorHandler.
Imports TELLERA.Common.Globals.Functions

Public Class rptSalesByReservation

#Region " Class Level Declarations "

    ''' <summary>
    ''' ReportName returns this value, but lblReportTitle is set from its own literal at report
    ''' start, so a rename must change both.
    ''' </summary>
    Private strReportName As String = "Sales by Reservation"
    ''' <summary>
    ''' In multi-currency mode this and _TrailingSymbol are overwritten by each currency group, so
    ''' they hold the most recently printed group's values.
    ''' </summary>
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean

#End Region

#Region " Properties "

    Public WriteOnly Property DisplayAmount() As String
        Set(ByVal Value As String)
            'Update label part of ActiveReport
            Me.lblAmount.Text = Value
        End Set
    End Property


    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property


    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal Value As String)
            _CurrencySymbol = Value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal Value As Boolean)
            _TrailingSymbol = Value
        End Set
    End Property

#End Region

#Region " Event Handlers "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try

            Me.lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As System.Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the caption from the current text of the page number and page count boxes,
            ' e.g. "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSalesByReservation_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try

            'Grab Company from settings and populate on report.
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName

            'Grab Group Title Singular from settings and populate on report.
            Me.lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular()

            'Grab Report Title and populate on report.
            Me.lblReportTitle.Text = "Sales by Reservation"

            Me.ghCurrency.Visible = Not TELLERA.Common.Globals.Variables.TELLERASettings.SingleCurrency

            If TELLERA.Common.Globals.Variables.TELLERASettings.SingleCurrency Then

                Me.CurrencySymbol = TELLERA.Common.Globals.Variables.TELLERASettings.CurrencySymbol
                ' If the setting cannot convert to Boolean, the exception goes to ErrorHandler,
                ' and the currency formats and total label stay unset.
                Me.TrailingSymbol = CType(TELLERA.Common.Globals.Variables.TELLERASettings.CurrencyTrailingSymbol, Boolean)

                'Configure the currency text boxes with the current symbol
                Me.txtSales.OutputFormat = CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
                Me.txtGrandTotalSales.OutputFormat = CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)

                ' The generic caption is used only here; in multi-currency mode each group gets
                ' its own caption in ghCurrency_BeforePrint.
                Me.lblCurrencyTotal.Text = "Grand Total"
            End If

            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct


        Catch xSystem As System.Exception
            ErrorHandler(xSystem)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        ghCurrency.BeforePrint
        Try

            'Get currency from group grouping field
            Me.CurrencySymbol = CStr(Me.Fields("Symbol").Value)
            ' CStr and CBool throw on a null field value, so a group with no symbol data reaches
            ' ErrorHandler before the formats are updated.
            Me.TrailingSymbol = CBool(Me.Fields("TrailingSymbol").Value)

            'Configure the currency text boxes with the current symbol
            Me.txtSales.OutputFormat = CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)
            Me.txtGrandTotalSales.OutputFormat = CurrencyFormat(Me.CurrencySymbol, Me.TrailingSymbol)

            ' Names the total after the group's currency; if the description box shows "Euro", the
            ' label reads "Euro Total".
            Me.lblCurrencyTotal.Text = Me.txtCurrencyDescription.Text & " Total"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
