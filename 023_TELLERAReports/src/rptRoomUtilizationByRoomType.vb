' Lays out an ActiveReports report of room use per room type, with hours available, hours used, a
' usage percentage and optional cost and vacancy columns, grouped by currency and optionally by
' building and by utilization category. The caller sets the write-only flags before the report
' runs. ReportStart reads those flags once to relabel, hide or ungroup sections and, for a
' single-currency setup, to fix the currency formats. In a multi-currency setup the currency group
' header instead reloads the symbol from the data for each group. The Format handlers for the
' detail and each footer turn their hours pair into a percentage, capped at 100 when Cap100 is
' set.
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports System.Globalization

Public Class rptRoomUtilizationByRoomType
    ''' <summary>
    ''' Built when the instance is created, so it uses the room title from the settings as they
    ''' stand at that moment; ReportStart sets the printed title separately.
    ''' </summary>
    Private strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Utilization"

#Region "Initialisation"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region "Properties"
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property
    ''' <summary>
    ''' Read by every percentage handler while sections are formatted, so it must be set before the
    ''' report runs.
    ''' </summary>
    Public WriteOnly Property Cap100() As Boolean
        Set(ByVal value As Boolean)
            blnCap100 = value
        End Set
    End Property
    ''' <summary>
    ''' When false, ReportStart hides every cost and vacancy column, its lines and its totals, and
    ''' also keeps the currency group header hidden.
    ''' </summary>
    Public WriteOnly Property ShowCost() As Boolean
        Set(ByVal value As Boolean)
            blnShowCost = value
        End Set
    End Property
    ''' <summary>
    ''' When false, ReportStart hides the building group header and footer and clears the header's
    ''' DataField.
    ''' </summary>
    Public WriteOnly Property ByBuilding() As Boolean
        Set(ByVal value As Boolean)
            blnByBuilding = value
        End Set
    End Property
    ''' <summary>
    ''' When false, the category group header and footer are hidden and ungrouped, and the detail
    ''' shows the category column instead.
    ''' </summary>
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

#End Region

#Region "Private Declarations"
    ''' <summary>
    ''' The report's own handlers only read these flags; each stays False unless the caller sets it.
    ''' </summary>
    Private blnCap100 As Boolean
    Private blnShowCost As Boolean
    Private blnByBuilding As Boolean
    Private blnByUtilizationCategory As Boolean
    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Holds the symbol last applied to the cost formats: the settings' symbol in single-currency
    ''' mode, otherwise the symbol of the current currency group.
    ''' </summary>
    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(value As String)
            _CurrencySymbol = value
        End Set
    End Property

    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(value As Boolean)
            _TrailingSymbol = value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Recomputed each time the page footer is formatted, so every page gets the footer
            ' date from the shared helper.
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch error_ As Exception
            ErrorHandler(error_)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the page-number and page-count text boxes into text such as "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch error_ As Exception
            ErrorHandler(error_)
        End Try
    End Sub

    Private Sub ghCurrency_BeforePrint(sender As Object, e As EventArgs) Handles ghCurrency.BeforePrint
        Try
            ' Runs for each currency group: the current row's Symbol and TrailingSymbol fields
            ' replace the stored values, so all eight cost boxes that follow use that group's
            ' currency.
            CurrencySymbol = CStr(Fields("Symbol").Value)
            TrailingSymbol = CBool(Fields("TrailingSymbol").Value)

            ' The Replace turns a "#" followed by the culture's decimal separator and "00" into
            ' "0"; for example "#.00" under a "." culture becomes "0", so amounts print as whole
            ' units.
            txtUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            gfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            gfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtLevelUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            txtLevelVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            rfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
            rfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")

            ' Names the group total after the current currency's description, for example "Euro
            ' Total".
            lblCurrencyTotal.Text = txtCurrencyDescription.Text & " Total"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomUtilizationByRoomType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type"
            lblRooms.Text = TELLERASettings.RoomTitlePlural
            lblReportTitle.Text = TELLERASettings.RoomTitleSingular & " Utilization"

            ' The currency header is shown only when there are several currencies and costs are
            ' shown; otherwise its BeforePrint formatting is not needed.
            ghCurrency.Visible = Not (TELLERASettings.SingleCurrency) AndAlso blnShowCost
            ' With one currency, the formats are set once from the settings here rather than per
            ' group, and the trailing-symbol setting is converted with CBool.
            If TELLERASettings.SingleCurrency Then
                CurrencySymbol = TELLERASettings.CurrencySymbol
                TrailingSymbol = CBool(TELLERASettings.CurrencyTrailingSymbol)

                txtUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                gfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                gfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtLevelUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                txtLevelVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                rfUtilizationCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")
                rfVacancyCost.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol).Replace("#" & NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator & "00", "0")

                ' Only one currency total exists, so the label is fixed instead of being built
                ' from each group's description.
                lblCurrencyTotal.Text = "Grand Total"
            End If

            ' A single flag drives all cost and vacancy-hours boxes, labels and rules across the
            ' detail, building, category and currency sections, so they always appear or hide
            ' together.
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

            ' Category grouping and the detail category column are mutually exclusive: one is
            ' visible exactly when the other is hidden.
            ghLevel.Visible = blnByUtilizationCategory
            gfLevel.Visible = blnByUtilizationCategory
            lblUtilizationCategory.Visible = Not (blnByUtilizationCategory)
            txtUtilizationCategory.Visible = Not (blnByUtilizationCategory)

            ghBuilding.Visible = blnByBuilding
            gfBuilding.Visible = blnByBuilding

            ' Clearing the DataField stops the hidden headers from still splitting the data into
            ' groups on that field.
            If Not (blnByUtilizationCategory) Then ghLevel.DataField = String.Empty
            If Not (blnByBuilding) Then ghBuilding.DataField = String.Empty

            ' Get the name of the TELLERA product.
            lblTELLERA.Text = TELLERAProduct

        Catch error_ As Exception
            ErrorHandler(error_)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the detail percentage as used divided by available times 100; for example 45 used of 60
    ''' available gives 75.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Null hours or zero available hours give 0, which also avoids dividing by zero.
        If IsNull(txtHoursAvailable.Value) OrElse IsNull(txtHoursUsed.Value) OrElse (txtHoursAvailable.Value = 0) Then
            txtPercent.Value = 0
        Else
            ' With Cap100, 45 used of 30 available gives 150, which is shown as 100; without
            ' Cap100 it stays 150.
            If blnCap100 Then
                If (txtHoursUsed.Value / txtHoursAvailable.Value) * 100 > 100 Then
                    txtPercent.Value = 100
                Else
                    txtPercent.Value = (txtHoursUsed.Value / txtHoursAvailable.Value) * 100
                End If
            Else
                txtPercent.Value = (txtHoursUsed.Value / txtHoursAvailable.Value) * 100
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same null, zero and cap rules as the detail to the building footer totals.
    ''' </summary>
    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        If IsNull(gfHoursAvailable.Value) Or IsNull(gfHoursUsed.Value) Or (gfHoursAvailable.Value = 0) Then
            gfPercent.Value = 0
        Else
            If blnCap100 Then
                If (gfHoursUsed.Value / gfHoursAvailable.Value) * 100 > 100 Then
                    gfPercent.Value = 100
                Else
                    gfPercent.Value = (gfHoursUsed.Value / gfHoursAvailable.Value) * 100
                End If
            Else
                gfPercent.Value = (gfHoursUsed.Value / gfHoursAvailable.Value) * 100
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same percentage rules to the utilization category footer totals.
    ''' </summary>
    Private Sub gfLevel_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfLevel.Format
        If IsNull(txtLevelHoursAvailable.Value) Or IsNull(txtLevelHoursUsed.Value) Or (txtLevelHoursAvailable.Value = 0) Then
            txtLevelPercent.Value = 0
        Else
            If blnCap100 Then
                If (txtLevelHoursUsed.Value / txtLevelHoursAvailable.Value) * 100 > 100 Then
                    txtLevelPercent.Value = 100
                Else
                    txtLevelPercent.Value = (txtLevelHoursUsed.Value / txtLevelHoursAvailable.Value) * 100
                End If
            Else
                txtLevelPercent.Value = (txtLevelHoursUsed.Value / txtLevelHoursAvailable.Value) * 100
            End If
        End If
    End Sub


    ''' <summary>
    ''' Applies the same percentage rules to the currency footer totals held in the rf boxes.
    ''' </summary>
    Private Sub gfCurrency_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfCurrency.Format
        If IsNull(rfHoursAvailable.Value) Or IsNull(rfHoursUsed.Value) Or (rfHoursAvailable.Value = 0) Then
            rfPercent.Value = 0
        Else
            If blnCap100 Then
                If (rfHoursUsed.Value / rfHoursAvailable.Value) * 100 > 100 Then
                    rfPercent.Value = 100
                Else
                    rfPercent.Value = (rfHoursUsed.Value / rfHoursAvailable.Value) * 100
                End If
            Else
                rfPercent.Value = (rfHoursUsed.Value / rfHoursAvailable.Value) * 100
            End If
        End If
    End Sub
#End Region

End Class
