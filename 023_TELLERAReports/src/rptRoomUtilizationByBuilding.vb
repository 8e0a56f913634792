' Lays out an ActiveReports report of room utilization per building and works out the percent of
' available hours used at three levels: each detail row, an optional utilization-category group
' footer and the currency group footer. Callers set ReportComment, Cap100, ShowCost and
' ByUtilizationCategory on the instance. ReportStart reads the ShowCost and ByUtilizationCategory
' flags to hide the cost columns and the category grouping, and the Format handlers read Cap100.
' Currency output formats are set once at ReportStart when there is a single currency; otherwise
' they are set per currency group from the Symbol and TrailingSymbol fields.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptRoomUtilizationByBuilding
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Built from the singular room title when the instance is created, and only returned by
    ''' ReportName; changing the setting later does not change it.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Utilization"
    ''' <summary>
    ''' Read by all three Format handlers; it defaults to False, so a percentage above 100 prints as
    ''' computed unless Cap100 is set to True.
    ''' </summary>
    Private blnCap100 As Boolean
    Private blnShowCost As Boolean
    ''' <summary>
    ''' When False, ReportStart hides the level header and footer and clears the level group's
    ''' DataField, so rows are not broken out by category.
    ''' </summary>
    Private blnByUtilizationCategory As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property ReportComment() As String
        Set(ByVal strCmnt As String)

            txtReportComment.Value = strCmnt

        End Set
    End Property

    ''' <summary>
    ''' Write-only flag; Detail_Format, gfLevel_Format and gfCurrency_Format all read it.
    ''' </summary>
    Public WriteOnly Property Cap100() As Boolean
        Set(ByVal blnCapped As Boolean)

            blnCap100 = blnCapped

        End Set
    End Property

    ''' <summary>
    ''' Must be set before the report starts, because ReportStart uses it to hide the cost and
    ''' vacancy columns and the currency group header.
    ''' </summary>
    Public WriteOnly Property ShowCost() As Boolean
        Set(ByVal blnShowCostOfRooms As Boolean)

            blnShowCost = blnShowCostOfRooms

        End Set
    End Property

    Public WriteOnly Property ByUtilizationCategory() As Boolean
        Set(ByVal blnByCategory As Boolean)
            blnByUtilizationCategory = blnByCategory
        End Set
    End Property

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' ReportStart overwrites this pair when there is a single currency, and ghCurrency_BeforePrint
    ''' overwrites it on each currency group, so a value set by the caller does not survive either
    ''' case.
    ''' </summary>
    Public Property CurrencySymbol As String

    Public Property TrailingSymbol As Boolean

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the current page and total page text boxes into the "Page n of m" label.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' Reads the currency of the group being printed, so the cost formats below switch at
            ' each currency break.
            CurrencySymbol = CStr(Me.Fields("Symbol").Value)
            TrailingSymbol = CBool(Me.Fields("TrailingSymbol").Value)

            ' Any "#" followed by the culture's currency decimal separator and "00" in the format
            ' from Functions.CurrencyFormat becomes "0". With "." as the separator, for example,
            ' "#,###.00" becomes "#,##0", so costs print as whole amounts. Every cost box gets the
            ' same format.
            txtUtilizationCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtVacancyCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtLevelUtilizationCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtLevelVacancyCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            rfUtilizationCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            rfVacancyCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")

            ' The currency group footer total is labelled with that group's currency description,
            ' for example "Euro Total".
            lblCurrencyTotal.Text = Me.txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomUtilizationByBuilding_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
            lblRooms.Text = Variables.TELLERASettings.RoomTitlePlural
            Me.lblReportTitle.Text = Variables.TELLERASettings.RoomTitleSingular & " Utilization"

            ' The currency header shows only when there are several currencies and costs are
            ' shown.
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency AndAlso blnShowCost

            ' With one currency, the formats come from the global settings here, with the same
            ' decimal-dropping Replace as the per-group handler, and the footer total gets a fixed
            ' label.
            If Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(Variables.TELLERASettings.CurrencyTrailingSymbol)

                txtUtilizationCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtVacancyCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtLevelUtilizationCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtLevelVacancyCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                rfUtilizationCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                rfVacancyCost.OutputFormat = Functions.CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & System.Globalization.NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")

                Me.lblCurrencyTotal.Text = "Grand Total"
            End If

            ' The same ShowCost flag hides the cost, hours-vacant and vacancy-cost boxes and their
            ' lines in the detail, level footer and currency footer, so the three levels stay
            ' aligned.
            lblUtilizationCost.Visible = blnShowCost
            lblHoursVacant.Visible = blnShowCost
            lblVacancyCost.Visible = blnShowCost
            txtUtilizationCost.Visible = blnShowCost
            txtHoursVacant.Visible = blnShowCost
            txtVacancyCost.Visible = blnShowCost
            linLevelUtilizationCost.Visible = blnShowCost
            linLevelHoursVacant.Visible = blnShowCost
            linLevelVacancyCost.Visible = blnShowCost
            txtLevelUtilizationCost.Visible = blnShowCost
            txtLevelHoursVacant.Visible = blnShowCost
            txtLevelVacancyCost.Visible = blnShowCost

            linRFUtilizationCost.Visible = blnShowCost
            linRFHoursVacant.Visible = blnShowCost
            linRFVacancyCost.Visible = blnShowCost
            rfUtilizationCost.Visible = blnShowCost
            rfHoursVacant.Visible = blnShowCost
            rfVacancyCost.Visible = blnShowCost

            ghLevel.Visible = blnByUtilizationCategory
            gfLevel.Visible = blnByUtilizationCategory
            lblUtilizationCategory.Visible = Not blnByUtilizationCategory
            txtUtilizationCategory.Visible = Not blnByUtilizationCategory

            ' Clearing the DataField removes the level grouping as well as hiding it, so the
            ' detail rows are not split by category.
            If Not blnByUtilizationCategory Then
                ghLevel.DataField = String.Empty
            End If

            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' A null or zero value for hours available, or a null value for hours used, gives 0
        ' percent. OrElse stops at the first true test, so the division never sees a null or zero
        ' divisor. For example, 30 used of 40 available gives 75, while 50 of 40 gives 125, or 100
        ' when Cap100 is True.
        If Functions.IsNull(Me.txtHoursAvailable.Value) OrElse Functions.IsNull(Me.txtHoursUsed.Value) OrElse Me.txtHoursAvailable.Value = 0 Then
            Me.txtPercent.Value = 0
        Else
            If blnCap100 AndAlso ((Me.txtHoursUsed.Value / Me.txtHoursAvailable.Value) * 100 > 100) Then
                txtPercent.Value = 100
            Else
                txtPercent.Value = (Me.txtHoursUsed.Value / Me.txtHoursAvailable.Value) * 100
            End If
        End If

    End Sub

    Private Sub gfLevel_Format(sender As Object, e As EventArgs) Handles gfLevel.Format
        ' Applies the Detail_Format rule to the level footer's summed hours. Here the tests are
        ' joined with Or, so all three are evaluated.
        If Functions.IsNull(Me.txtLevelHoursAvailable.Value) Or Functions.IsNull(Me.txtLevelHoursUsed.Value) Or Me.txtLevelHoursAvailable.Value = 0 Then
            Me.txtLevelPercent.Value = 0
        Else
            If blnCap100 AndAlso ((Me.txtLevelHoursUsed.Value / Me.txtLevelHoursAvailable.Value) * 100 > 100) Then
                txtLevelPercent.Value = 100
            Else
                txtLevelPercent.Value = (Me.txtLevelHoursUsed.Value / Me.txtLevelHoursAvailable.Value) * 100
            End If
        End If
    End Sub

    Private Sub gfCurrency_Format(sender As Object, e As EventArgs) Handles gfCurrency.Format
        ' Applies the same null, zero and cap rule to the currency footer's summed hours, giving
        ' the percentage for the whole currency group.
        If Functions.IsNull(Me.rfHoursAvailable.Value) Or Functions.IsNull(Me.rfHoursUsed.Value) Or Me.rfHoursAvailable.Value = 0 Then
            Me.rfPercent.Value = 0
        Else
            If blnCap100 AndAlso ((Me.rfHoursUsed.Value / Me.rfHoursAvailable.Value) * 100 > 100) Then
                rfPercent.Value = 100
            Else
                rfPercent.Value = (Me.rfHoursUsed.Value / Me.rfHoursAvailable.Value) * 100
            End If
        End If
    End Sub

End Class
