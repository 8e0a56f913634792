' Finishes the room-utilization-by-hour report in its footer. It turns fifteen hourly column
' totals, already held in the footer text boxes when it formats, into percentages and averages the
' report total. It then draws a horizontal bar chart from those percentages. The handler reads the
' class fields intDayCount and intResultsCount, so both must hold their final values before the
' footer formats. The order of steps matters: each total is rewritten in place first, and every
' bar width, bar label and label position is then taken from the rewritten value.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Code Added by the Report Wizard "


#End Region


    ''' <summary>
    ''' Runs when ActiveReports formats the report footer, after the totals are complete, and does
    ''' all of the conversion, averaging and chart layout in one pass.
    ''' </summary>
    Private Sub ReportFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        ' Any exception inside the block is passed to ErrorHandler, so the report does not stop.
        ' Columns after the failing step are left in whatever state they were in when it failed.
        Try
            'Convert to a %
            txtTotalColumn0.Value = (txtTotalColumn0.Value / ((intDayCount * 60) * intResultsCount)) * 100
            ' Every column uses the same denominator, days × 60 × result count. For example, 5
            ' days and 2 results give 600, so a column total of 150 becomes 150 / 600 × 100 = 25.
            ' The text box Value is overwritten, so the raw total is no longer available after
            ' this step.
            txtTotalColumn1.Value = (txtTotalColumn1.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn2.Value = (txtTotalColumn2.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn3.Value = (txtTotalColumn3.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn4.Value = (txtTotalColumn4.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn5.Value = (txtTotalColumn5.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn6.Value = (txtTotalColumn6.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn7.Value = (txtTotalColumn7.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn8.Value = (txtTotalColumn8.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn9.Value = (txtTotalColumn9.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn10.Value = (txtTotalColumn10.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn11.Value = (txtTotalColumn11.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn12.Value = (txtTotalColumn12.Value / ((intDayCount * 60) * intResultsCount)) * 100
            txtTotalColumn13.Value = (txtTotalColumn13.Value / ((intDayCount * 60) * intResultsCount)) * 100
            ' Column 14 is the last of the fifteen hourly slots. Adding an hour means adding a
            ' matching conversion, bar width, bar label and label placement further down.
            txtTotalColumn14.Value = (txtTotalColumn14.Value / ((intDayCount * 60) * intResultsCount)) * 100

            'Report Total Average
            txtReportTotal.Value /= intResultsCount

            'Draw Bar Chart
            Dim sngChartWidth As Single = shpChart.Width
            ' Bar width is the chart shape's width scaled by the column's fraction, so 100 percent
            ' fills shpChart exactly. For example, a chart 4 units wide and a column at 25 give a
            ' bar 1.0 wide. This must follow the conversion above, or bars would be sized from raw
            ' totals.
            lblHour0Bar.Width = sngChartWidth * (txtTotalColumn0.Value / 100)
            lblHour1Bar.Width = sngChartWidth * (txtTotalColumn1.Value / 100)
            lblHour2Bar.Width = sngChartWidth * (txtTotalColumn2.Value / 100)
            lblHour3Bar.Width = sngChartWidth * (txtTotalColumn3.Value / 100)
            lblHour4Bar.Width = sngChartWidth * (txtTotalColumn4.Value / 100)
            lblHour5Bar.Width = sngChartWidth * (txtTotalColumn5.Value / 100)
            lblHour6Bar.Width = sngChartWidth * (txtTotalColumn6.Value / 100)
            lblHour7Bar.Width = sngChartWidth * (txtTotalColumn7.Value / 100)
            lblHour8Bar.Width = sngChartWidth * (txtTotalColumn8.Value / 100)
            lblHour9Bar.Width = sngChartWidth * (txtTotalColumn9.Value / 100)
            lblHour10Bar.Width = sngChartWidth * (txtTotalColumn10.Value / 100)
            lblHour11Bar.Width = sngChartWidth * (txtTotalColumn11.Value / 100)
            lblHour12Bar.Width = sngChartWidth * (txtTotalColumn12.Value / 100)
            lblHour13Bar.Width = sngChartWidth * (txtTotalColumn13.Value / 100)
            lblHour14Bar.Width = sngChartWidth * (txtTotalColumn14.Value / 100)

            ' The value is divided by 100 again because the "p2" format multiplies by 100 and
            ' appends a percent sign. A fraction of 0.25 therefore shows as 25.00%.
            lblHour0BarText.Text = Format(txtTotalColumn0.Value / 100, "p2")
            lblHour1BarText.Text = Format(txtTotalColumn1.Value / 100, "p2")
            lblHour2BarText.Text = Format(txtTotalColumn2.Value / 100, "p2")
            lblHour3BarText.Text = Format(txtTotalColumn3.Value / 100, "p2")
            lblHour4BarText.Text = Format(txtTotalColumn4.Value / 100, "p2")
            lblHour5BarText.Text = Format(txtTotalColumn5.Value / 100, "p2")
            lblHour6BarText.Text = Format(txtTotalColumn6.Value / 100, "p2")
            lblHour7BarText.Text = Format(txtTotalColumn7.Value / 100, "p2")
            lblHour8BarText.Text = Format(txtTotalColumn8.Value / 100, "p2")
            lblHour9BarText.Text = Format(txtTotalColumn9.Value / 100, "p2")
            lblHour10BarText.Text = Format(txtTotalColumn10.Value / 100, "p2")
            lblHour11BarText.Text = Format(txtTotalColumn11.Value / 100, "p2")
            lblHour12BarText.Text = Format(txtTotalColumn12.Value / 100, "p2")
            lblHour13BarText.Text = Format(txtTotalColumn13.Value / 100, "p2")
            lblHour14BarText.Text = Format(txtTotalColumn14.Value / 100, "p2")


            '******************
            '****0900 - 1000**
            '******************
            If txtTotalColumn0.Value / 100 < 0.1 Then
                ' Bars under 10 percent of the chart are short, so the label is placed just past
                ' the bar's right end with a 0.02 gap, where it has room to be read. For example,
                ' 0.05 of a 4-unit chart gives a 0.2-wide bar, and the label starts 0.22 past the
                ' bar's left edge.
                lblHour0BarText.Left = lblHour0Bar.Left + lblHour0Bar.Width + 0.02
            Else
                ' From 10 percent up, the label sits inside the bar, right-aligned to its end, by
                ' subtracting the label's own width from the bar's right edge. With a 1.0-wide bar
                ' and a 0.5-wide label, the label starts 0.5 past the bar's left edge.
                lblHour0BarText.Left = lblHour0Bar.Left + lblHour0Bar.Width - lblHour0BarText.Width
            End If

            '******************
            '****1000 - 1100**
            '******************
            If txtTotalColumn1.Value / 100 < 0.1 Then
                ' Same placement rule for the second hourly column. The fraction is compared, not
                ' the percentage, so the threshold stays 0.1.
                lblHour1BarText.Left = lblHour1Bar.Left + lblHour1Bar.Width + 0.02
            Else
                lblHour1BarText.Left = lblHour1Bar.Left + lblHour1Bar.Width - lblHour1BarText.Width
            End If

            '******************
            '****1100 - 1200**
            '******************
            If txtTotalColumn2.Value / 100 < 0.1 Then
                lblHour2BarText.Left = lblHour2Bar.Left + lblHour2Bar.Width + 0.02
            Else
                lblHour2BarText.Left = lblHour2Bar.Left + lblHour2Bar.Width - lblHour2BarText.Width
            End If

            '******************
            '****1200 - 1300**
            '******************
            If txtTotalColumn3.Value / 100 < 0.1 Then
                lblHour3BarText.Left = lblHour3Bar.Left + lblHour3Bar.Width + 0.02
            Else
                lblHour3BarText.Left = lblHour3Bar.Left + lblHour3Bar.Width - lblHour3BarText.Width
            End If

            '******************
            '****1300 - 1400**
            '******************
            If txtTotalColumn4.Value / 100 < 0.1 Then
                lblHour4BarText.Left = lblHour4Bar.Left + lblHour4Bar.Width + 0.02
            Else
                lblHour4BarText.Left = lblHour4Bar.Left + lblHour4Bar.Width - lblHour4BarText.Width
            End If

            '******************
            '****1400 - 1500**
            '******************
            If txtTotalColumn5.Value / 100 < 0.1 Then
                lblHour5BarText.Left = lblHour5Bar.Left + lblHour5Bar.Width + 0.02
            Else
                ' The sixth column follows the identical pattern. Each block touches only its own
                ' bar and label pair, so the blocks are independent of one another.
                lblHour5BarText.Left = lblHour5Bar.Left + lblHour5Bar.Width - lblHour5BarText.Width
            End If

            '******************
            '****1500 - 1600**
            '******************
            If txtTotalColumn6.Value / 100 < 0.1 Then
                lblHour6BarText.Left = lblHour6Bar.Left + lblHour6Bar.Width + 0.02
            Else
                lblHour6BarText.Left = lblHour6Bar.Left + lblHour6Bar.Width - lblHour6BarText.Width
            End If

            '******************
            '****1600 - 1700**
            '******************
            If txtTotalColumn7.Value / 100 < 0.1 Then
                lblHour7BarText.Left = lblHour7Bar.Left + lblHour7Bar.Width + 0.02
            Else
                lblHour7BarText.Left = lblHour7Bar.Left + lblHour7Bar.Width - lblHour7BarText.Width
            End If

            '******************
            '****1700 - 1800**
            '******************
            If txtTotalColumn8.Value / 100 < 0.1 Then
                lblHour8BarText.Left = lblHour8Bar.Left + lblHour8Bar.Width + 0.02
            Else
                lblHour8BarText.Left = lblHour8Bar.Left + lblHour8Bar.Width - lblHour8BarText.Width
            End If

            '******************
            '****1800 - 1900**
            '******************
            If txtTotalColumn9.Value / 100 < 0.1 Then
                lblHour9BarText.Left = lblHour9Bar.Left + lblHour9Bar.Width + 0.02
            Else
                lblHour9BarText.Left = lblHour9Bar.Left + lblHour9Bar.Width - lblHour9BarText.Width
            End If


            ' The remaining hourly blocks have no banner comments but apply the same
            ' below-0.1-outside, otherwise-inside rule to their own bar and label.
            If txtTotalColumn10.Value / 100 < 0.1 Then
                lblHour10BarText.Left = lblHour10Bar.Left + lblHour10Bar.Width + 0.02
            Else
                lblHour10BarText.Left = lblHour10Bar.Left + lblHour10Bar.Width - lblHour10BarText.Width
            End If

            If txtTotalColumn11.Value / 100 < 0.1 Then
                lblHour11BarText.Left = lblHour11Bar.Left + lblHour11Bar.Width + 0.02
            Else
                lblHour11BarText.Left = lblHour11Bar.Left + lblHour11Bar.Width - lblHour11BarText.Width
            End If

            If txtTotalColumn12.Value / 100 < 0.1 Then
                ' The threshold test and the position are both taken from values set earlier in
                ' this handler: the percentage from the conversion and the width from the
                ' bar-drawing step.
                lblHour12BarText.Left = lblHour12Bar.Left + lblHour12Bar.Width + 0.02
            Else
                lblHour12BarText.Left = lblHour12Bar.Left + lblHour12Bar.Width - lblHour12BarText.Width
            End If

            If txtTotalColumn13.Value / 100 < 0.1 Then
                lblHour13BarText.Left = lblHour13Bar.Left + lblHour13Bar.Width + 0.02
            Else
                lblHour13BarText.Left = lblHour13Bar.Left + lblHour13Bar.Width - lblHour13BarText.Width
            End If


            ' Last hourly column. Its placement uses the bar width set in the chart section above,
            ' so that assignment must stay ahead of this block.
            If txtTotalColumn14.Value / 100 < 0.1 Then
                lblHour14BarText.Left = lblHour14Bar.Left + lblHour14Bar.Width + 0.02
            Else
                lblHour14BarText.Left = lblHour14Bar.Left + lblHour14Bar.Width - lblHour14BarText.Width
            End If

        Catch objException As Exception
            ' The exception is handed to the shared ErrorHandler from TELLERA.Common.Globals
            ' instead of propagating out of the Format event.
            ErrorHandler(objException)
        End Try
    End Sub
End Class
