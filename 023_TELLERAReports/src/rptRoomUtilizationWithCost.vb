' Renders a room utilization report from a data source grouped by currency, building and,
' optionally, level. Cost columns are optional. The caller sets the write-only flags and
' ReportComment before the report runs. ReportStart then reads those flags and the global settings
' to show or hide the cost controls and the level grouping, and it fixes the currency formats once
' when a single currency is configured. Otherwise the currency group header resets the formats
' from each group's Symbol and TrailingSymbol fields. The Detail and group footer Format handlers
' each turn hours used over hours available into a percentage, optionally capped at 100.
Imports System.Globalization
Imports System.Resources
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptRoomUtilizationWithCost
    ''' <summary>
    ''' Built when the instance is created, from the room title in the global settings, so a later
    ''' change to that setting is not reflected in ReportName.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Utilization"
    ''' <summary>
    ''' When set, each Format handler clamps a percentage above 100 to exactly 100.
    ''' </summary>
    Private blnCap100 As Boolean
    ''' <summary>
    ''' Read only in ReportStart, where it decides whether the currency group header and every cost,
    ''' hours vacant and vacancy cost control are visible.
    ''' </summary>
    Private blnShowCost As Boolean
    ''' <summary>
    ''' When false, ReportStart hides the level group header and footer and shows the utilization
    ''' category column instead.
    ''' </summary>
    Private blnByUtilizationCategory As Boolean
    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            ' Writes straight into the report's text box, so it has to be set before the report
            ' runs.
            txtReportComment.Value = value
        End Set
    End Property
    Public WriteOnly Property Cap100() As Boolean
        Set(ByVal value As Boolean)
            blnCap100 = value
        End Set
    End Property
    Public WriteOnly Property ShowCost() As Boolean
        Set(ByVal value As Boolean)
            blnShowCost = value
        End Set
    End Property
    Public WriteOnly Property ByUtilizationCategory() As Boolean
        Set(ByVal value As Boolean)
            blnByUtilizationCategory = value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
    ''' <summary>
    ''' Assigned by ReportStart from the global settings in single currency mode, or by
    ''' ghCurrency_BeforePrint from each currency group's fields.
    ''' </summary>
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
#Region " Event Handlers "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Exceptions go to ErrorHandler instead of escaping the section event.
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built in BeforePrint rather than Format, so the page number and page count boxes
            ' already hold their values for this page.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs for each currency group, so that group's cost boxes get its own symbol and symbol
    ''' position before its rows print. In single currency mode ReportStart hides this header and
    ''' sets the formats instead.
    ''' </summary>
    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            CurrencySymbol = Me.Fields("Symbol").Value
            TrailingSymbol = Me.Fields("TrailingSymbol").Value
            ' The Replace turns any run of "#", the current culture's decimal separator and "00"
            ' in the CurrencyFormat pattern into "0". For example, "#.00" under a culture whose
            ' separator is "." becomes "0", so cost values show without decimals. The same pattern
            ' is applied to the detail, building, level and currency total cost boxes below.
            txtUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            gfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            gfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtLevelUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtLevelVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            rfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            rfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            ' Names the currency total after the group's description text, so a description of
            ' "Euro" gives "Euro Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptRoomUtilizationWithCost_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblRoomDescription.Text = Variables.TELLERASettings.RoomTitleSingular
            lblReportTitle.Text = Variables.TELLERASettings.RoomTitleSingular & " Utilization"

            ' The currency header appears only when several currencies can occur and costs are
            ' shown.
            ghCurrency.Visible = Not Variables.TELLERASettings.SingleCurrency AndAlso blnShowCost
            ' In single currency mode the formats are set once here for the whole run, matching
            ' ghCurrency_BeforePrint, and the total is labelled as a grand total.
            If Variables.TELLERASettings.SingleCurrency Then
                CurrencySymbol = Variables.TELLERASettings.CurrencySymbol
                TrailingSymbol = Variables.TELLERASettings.CurrencyTrailingSymbol
                txtUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                gfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                gfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtLevelUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtLevelVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                rfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                rfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                lblCurrencyTotal.Text = "Grand Total"
            End If
            ' Every cost-related label, field and line at the detail, building, level and currency
            ' total levels follows ShowCost.
            lblUtilizationCost.Visible = blnShowCost
            lblHoursVacant.Visible = blnShowCost
            lblVacancyCost.Visible = blnShowCost
            txtUtilizationCost.Visible = blnShowCost
            txtHoursVacant.Visible = blnShowCost
            txtVacancyCost.Visible = blnShowCost
            linBuildingUtililzationCost.Visible = blnShowCost
            linBuildingHoursVacant.Visible = blnShowCost
            linBuildingVacancyCost.Visible = blnShowCost
            gfUtilizationCost.Visible = blnShowCost
            gfHoursVacant.Visible = blnShowCost
            gfVacancyCost.Visible = blnShowCost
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
            ' The level header and footer and the utilization category column are mutually
            ' exclusive, chosen by ByUtilizationCategory.
            ghLevel.Visible = blnByUtilizationCategory
            gfLevel.Visible = blnByUtilizationCategory
            lblUtilizationCategory.Visible = Not blnByUtilizationCategory
            txtUtilizationCategory.Visible = Not blnByUtilizationCategory
            ' Clearing the data field leaves the hidden level header with no field to group on.
            If Not blnByUtilizationCategory Then ghLevel.DataField = String.Empty
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Null hours or zero available hours give 0 percent, which also avoids a division by zero.
        ' OrElse skips the zero comparison once a value is null.
        If IsNull(txtHoursAvailable.Value) OrElse IsNull(txtHoursUsed.Value) OrElse txtHoursAvailable.Value = 0 Then
            txtPercent.Value = 0
        Else
            ' Example: 50 hours used of 40 available gives 125, shown as 100 when Cap100 is set
            ' and as 125 otherwise.
            If blnCap100 AndAlso txtHoursUsed.Value / txtHoursAvailable.Value * 100 > 100 Then
                txtPercent.Value = 100
            Else
                ' Example: 30 hours used of 40 available gives 75.
                txtPercent.Value = txtHoursUsed.Value / txtHoursAvailable.Value * 100
            End If
        End If
    End Sub
    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        ' Same rule as Detail_Format, applied to the building footer totals.
        If IsNull(gfHoursAvailable.Value) Or IsNull(gfHoursUsed.Value) Or gfHoursAvailable.Value = 0 Then
            gfPercent.Value = 0
        Else
            If blnCap100 AndAlso gfHoursUsed.Value / gfHoursAvailable.Value * 100 > 100 Then
                gfPercent.Value = 100
            Else
                gfPercent.Value = gfHoursUsed.Value / gfHoursAvailable.Value * 100
            End If
        End If
    End Sub
    Private Sub gfLevel_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfLevel.Format
        ' Same rule for the level footer totals, which show only when grouping by utilization
        ' category.
        If IsNull(txtLevelHoursAvailable.Value) Or IsNull(txtLevelHoursUsed.Value) Or txtLevelHoursAvailable.Value = 0 Then
            txtLevelPercent.Value = 0
        Else
            If blnCap100 AndAlso txtLevelHoursUsed.Value / txtLevelHoursAvailable.Value * 100 > 100 Then
                txtLevelPercent.Value = 100
            Else
                txtLevelPercent.Value = txtLevelHoursUsed.Value / txtLevelHoursAvailable.Value * 100
            End If
        End If
    End Sub
    Private Sub gfCurrency_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfCurrency.Format
        ' Same rule for the currency footer totals, held in the rf controls.
        If IsNull(rfHoursAvailable.Value) Or IsNull(rfHoursUsed.Value) Or rfHoursAvailable.Value = 0 Then
            rfPercent.Value = 0
        Else
            If blnCap100 AndAlso rfHoursUsed.Value / rfHoursAvailable.Value * 100 > 100 Then
                rfPercent.Value = 100
            Else
                rfPercent.Value = rfHoursUsed.Value / rfHoursAvailable.Value * 100
            End If
        End If
    End Sub

#End Region

End Class
