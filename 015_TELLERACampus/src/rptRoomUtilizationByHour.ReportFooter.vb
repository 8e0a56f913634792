' Turns the per-hour totals gathered for the room-utilization report into percentages of available
' time when the report footer is formatted, then draws a horizontal bar chart from them. Each of
' the fifteen hour columns follows the same path: its total is rescaled, a bar label is sized
' against the chart shape's width, a text label gets the formatted percentage, and that text is
' placed inside or beside the bar. The calculations read intDayCount and intResultsCount, which
' are members this file reads but does not assign, so both must hold the final counts before the
' footer formats.
#Region " Option Statements"

Option Strict Off
Option Explicit On

#End Region

#Region " Imports Statements"

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TELLERA.Common
Imports TELLERA.Common.Controls

#End Region

#Region " Class Opening: rptRoomUtilizationByHour "

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Declarations "

#End Region

    ''' <summary>
    ''' Runs as the footer's Format event, after the detail rows have filled the txtTotalColumn
    ''' boxes. The steps below must stay in this order, because each step reads the values the step
    ''' before it wrote.
    ''' </summary>
    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ReportFooter.Format
        ' Any exception leaves whatever was already assigned in place and skips the remaining
        ' steps.
        Try
            'First complete any calculations
            txtTotalColumn0.Value = ((txtTotalColumn0.Value / (intDayCount * 60 * intResultsCount)) * 100)
            ' Each total is overwritten in place with a percentage. The divisor is intDayCount *
            ' 60 * intResultsCount. For example, with 5 days and 2 results the divisor is 600, so
            ' a total of 150 becomes 25. Because the box now holds the percentage rather than the
            ' raw sum, running this division a second time on the same value would shrink it
            ' again.
            txtTotalColumn1.Value = ((txtTotalColumn1.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn2.Value = ((txtTotalColumn2.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn3.Value = ((txtTotalColumn3.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn4.Value = ((txtTotalColumn4.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn5.Value = ((txtTotalColumn5.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn6.Value = ((txtTotalColumn6.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn7.Value = ((txtTotalColumn7.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn8.Value = ((txtTotalColumn8.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn9.Value = ((txtTotalColumn9.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn10.Value = ((txtTotalColumn10.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn11.Value = ((txtTotalColumn11.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn12.Value = ((txtTotalColumn12.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn13.Value = ((txtTotalColumn13.Value / (intDayCount * 60 * intResultsCount)) * 100)
            txtTotalColumn14.Value = ((txtTotalColumn14.Value / (intDayCount * 60 * intResultsCount)) * 100)
            ' The report total is only averaged over intResultsCount and is not turned into a
            ' percentage. For example, 900 over 3 results becomes 300.
            txtReportTotal.Value /= intResultsCount

            'Now use that information to determine bar chart length
            Dim sngMaxWidth As Single = shpChart.Width

            ' Bar width is the percentage's share of the chart shape's width. For a 4-unit-wide
            ' shpChart at 25%, the bar is 4 * 0.25 = 1. A value above 100 gives a bar wider than
            ' the chart shape.
            lblHour0Bar.Width = CSng(sngMaxWidth * (txtTotalColumn0.Value / 100))
            lblHour1Bar.Width = CSng(sngMaxWidth * (txtTotalColumn1.Value / 100))
            ' Unlike most neighbouring lines, this line has no CSng. It depends on Option Strict
            ' Off to narrow the result to Single implicitly.
            lblHour2Bar.Width = (sngMaxWidth * (txtTotalColumn2.Value / 100))
            lblHour3Bar.Width = CSng(sngMaxWidth * (txtTotalColumn3.Value / 100))
            lblHour4Bar.Width = CSng(sngMaxWidth * (txtTotalColumn4.Value / 100))
            lblHour5Bar.Width = CSng(sngMaxWidth * (txtTotalColumn5.Value / 100))
            lblHour6Bar.Width = CSng(sngMaxWidth * (txtTotalColumn6.Value / 100))
            lblHour7Bar.Width = CSng(sngMaxWidth * (txtTotalColumn7.Value / 100))
            lblHour8Bar.Width = CSng(sngMaxWidth * (txtTotalColumn8.Value / 100))
            lblHour9Bar.Width = CSng(sngMaxWidth * (txtTotalColumn9.Value / 100))
            lblHour10Bar.Width = CSng(sngMaxWidth * (txtTotalColumn10.Value / 100))
            lblHour11Bar.Width = (sngMaxWidth * (txtTotalColumn11.Value / 100))
            lblHour12Bar.Width = (sngMaxWidth * (txtTotalColumn12.Value / 100))
            lblHour13Bar.Width = (sngMaxWidth * (txtTotalColumn13.Value / 100))
            lblHour14Bar.Width = (sngMaxWidth * (txtTotalColumn14.Value / 100))

            'Once bar length has been established, put correct text in
            Const strFormat As String = "p2"
            ' Dividing by 100 turns the value back into a fraction, because the "p2" percent
            ' format multiplies by 100 itself. So 25 is shown as 25.00 with the culture's percent
            ' sign.
            lblHour0BarText.Text = Format((txtTotalColumn0.Value / 100), strFormat)
            lblHour1BarText.Text = Format((txtTotalColumn1.Value / 100), strFormat)
            lblHour2BarText.Text = Format((txtTotalColumn2.Value / 100), strFormat)
            lblHour3BarText.Text = Format((txtTotalColumn3.Value / 100), strFormat)
            lblHour4BarText.Text = Format((txtTotalColumn4.Value / 100), strFormat)
            lblHour5BarText.Text = Format((txtTotalColumn5.Value / 100), strFormat)
            lblHour6BarText.Text = Format((txtTotalColumn6.Value / 100), strFormat)
            lblHour7BarText.Text = Format((txtTotalColumn7.Value / 100), strFormat)
            lblHour8BarText.Text = Format((txtTotalColumn8.Value / 100), strFormat)
            lblHour9BarText.Text = Format((txtTotalColumn9.Value / 100), strFormat)
            lblHour10BarText.Text = Format((txtTotalColumn10.Value / 100), strFormat)
            lblHour11BarText.Text = Format((txtTotalColumn11.Value / 100), strFormat)
            lblHour12BarText.Text = Format((txtTotalColumn12.Value / 100), strFormat)
            lblHour13BarText.Text = Format((txtTotalColumn13.Value / 100), strFormat)
            lblHour14BarText.Text = Format((txtTotalColumn14.Value / 100), strFormat)

            'Set the left location for the BarText to keep it in the white area
            If (txtTotalColumn0.Value / 100) < 0.1 Then
                ' Under 10%, the bar is too short to hold the text, so the text starts just past
                ' the bar's right end with a 0.02 gap. At 5% on the 4-unit chart, the bar is 0.2
                ' wide and the text starts at bar left + 0.22.
                lblHour0BarText.Left = lblHour0Bar.Left + lblHour0Bar.Width + 0.02
            Else
                ' At 10% or more, the text is right-aligned to the bar's end so it sits inside the
                ' bar. At 25%, its left is bar left + 1 minus the text label's width. If the text
                ' label is wider than the bar, it starts left of the bar.
                lblHour0BarText.Left = lblHour0Bar.Left + lblHour0Bar.Width - lblHour0BarText.Width
            End If
            ' The same 10% threshold and the same two placements repeat for every hour column
            ' below. Each branch reads the bar width that was set earlier, so moving this block
            ' above the width assignments would place the text against stale widths.
            If (txtTotalColumn1.Value / 100) < 0.1 Then
                lblHour1BarText.Left = lblHour1Bar.Left + lblHour1Bar.Width + 0.02
            Else
                lblHour1BarText.Left = lblHour1Bar.Left + lblHour1Bar.Width - lblHour1BarText.Width
            End If
            If (txtTotalColumn2.Value / 100) < 0.1 Then
                lblHour2BarText.Left = lblHour2Bar.Left + lblHour2Bar.Width + 0.02
            Else
                lblHour2BarText.Left = lblHour2Bar.Left + lblHour2Bar.Width - lblHour2BarText.Width
            End If
            If (txtTotalColumn3.Value / 100) < 0.1 Then
                lblHour3BarText.Left = lblHour3Bar.Left + lblHour3Bar.Width + 0.02
            Else
                lblHour3BarText.Left = lblHour3Bar.Left + lblHour3Bar.Width - lblHour3BarText.Width
            End If
            If (txtTotalColumn4.Value / 100) < 0.1 Then
                lblHour4BarText.Left = lblHour4Bar.Left + lblHour4Bar.Width + 0.02
            Else
                lblHour4BarText.Left = lblHour4Bar.Left + lblHour4Bar.Width - lblHour4BarText.Width
            End If
            If (txtTotalColumn5.Value / 100) < 0.1 Then
                lblHour5BarText.Left = lblHour5Bar.Left + lblHour5Bar.Width + 0.02
            Else
                lblHour5BarText.Left = lblHour5Bar.Left + lblHour5Bar.Width - lblHour5BarText.Width
            End If
            If (txtTotalColumn6.Value / 100) < 0.1 Then
                lblHour6BarText.Left = lblHour6Bar.Left + lblHour6Bar.Width + 0.02
            Else
                lblHour6BarText.Left = lblHour6Bar.Left + lblHour6Bar.Width - lblHour6BarText.Width
            End If
            If (txtTotalColumn7.Value / 100) < 0.1 Then
                lblHour7BarText.Left = lblHour7Bar.Left + lblHour7Bar.Width + 0.02
            Else
                lblHour7BarText.Left = lblHour7Bar.Left + lblHour7Bar.Width - lblHour7BarText.Width
            End If
            If (txtTotalColumn8.Value / 100) < 0.1 Then
                lblHour8BarText.Left = lblHour8Bar.Left + lblHour8Bar.Width + 0.02
            Else
                lblHour8BarText.Left = lblHour8Bar.Left + lblHour8Bar.Width - lblHour8BarText.Width
            End If
            If (txtTotalColumn9.Value / 100) < 0.1 Then
                lblHour9BarText.Left = lblHour9Bar.Left + lblHour9Bar.Width + 0.02
            Else
                lblHour9BarText.Left = lblHour9Bar.Left + lblHour9Bar.Width - lblHour9BarText.Width
            End If
            If (txtTotalColumn10.Value / 100) < 0.1 Then
                lblHour10BarText.Left = lblHour10Bar.Left + lblHour10Bar.Width + 0.02
            Else
                lblHour10BarText.Left = lblHour10Bar.Left + lblHour10Bar.Width - lblHour10BarText.Width
            End If
            If (txtTotalColumn11.Value / 100) < 0.1 Then
                lblHour11BarText.Left = lblHour11Bar.Left + lblHour11Bar.Width + 0.02
            Else
                lblHour11BarText.Left = lblHour11Bar.Left + lblHour11Bar.Width - lblHour11BarText.Width
            End If
            If (txtTotalColumn12.Value / 100) < 0.1 Then
                lblHour12BarText.Left = lblHour12Bar.Left + lblHour12Bar.Width + 0.02
            Else
                lblHour12BarText.Left = lblHour12Bar.Left + lblHour12Bar.Width - lblHour12BarText.Width
            End If
            If (txtTotalColumn13.Value / 100) < 0.1 Then
                lblHour13BarText.Left = lblHour13Bar.Left + lblHour13Bar.Width + 0.02
            Else
                lblHour13BarText.Left = lblHour13Bar.Left + lblHour13Bar.Width - lblHour13BarText.Width
            End If
            If (txtTotalColumn14.Value / 100) < 0.1 Then
                ' The 0.02 offset uses the same units as the report's Left and Width values.
                ' Changing it for only some hours would misalign the chart.
                lblHour14BarText.Left = lblHour14Bar.Left + lblHour14Bar.Width + 0.02
            Else
                ' This is the last hour column. If a column is added, it needs all four steps:
                ' rescaling, bar width, text, and placement.
                lblHour14BarText.Left = lblHour14Bar.Left + lblHour14Bar.Width - lblHour14BarText.Width
            End If

        Catch ex As System.Exception
            ' Exceptions from the arithmetic or the control updates are passed to
            ' Functions.ErrorHandler and not rethrown, so the footer still renders with whatever
            ' values were assigned before the failure.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class

#End Region
