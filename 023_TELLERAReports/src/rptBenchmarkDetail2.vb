' Formats an ActiveReports benchmark report and derives its group-footer totals for bookings and
' room utilization. ReportStart sets the numeric and percentage output formats. The detail and
' group-footer Format handlers then pass each shown figure through Functions.TrimDecimal or
' Functions.TrimPercent, but only when the bound DataView has rows. The footer derives rates from
' the summed fields using TotalDaysOpen and HoursOpenPerDay, which the caller sets before the
' report runs.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Public Class rptBenchmarkDetail2
    ''' <summary>
    ''' A value of zero makes every derived footer rate show zero instead of dividing.
    ''' </summary>
    Public Property TotalDaysOpen As Decimal
    Public Property HoursOpenPerDay As Integer
    Private Sub rptBenchmarkDetail2_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtQuantity.OutputFormat = "#,##0.00"
            txtPercent.OutputFormat = "p2"
            txtUtilization.OutputFormat = "p2"
            txtBookingsPerDay.OutputFormat = "#,##0.00"
            txtBookingsDayRoom.OutputFormat = "#,##0.00"
            txtTotalQuantity.OutputFormat = "#,##0.00"
            txtTotalTotalBookings.OutputFormat = "#,##0.00"
            txtTotalBookingsDayRoom.OutputFormat = "#,##0.00"
            txtTotalBookingsPerDay.OutputFormat = "#,##0.00"
            txtTotalUtilization.OutputFormat = "p2"

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub gfGrouping_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gfGrouping.Format
        Try
            ' DataSource is cast to a DataView, and a non-zero Count converts to True, so an empty
            ' source leaves the totals untouched.
            If CType(Me.DataSource, DataView).Count Then
                If TotalDaysOpen <> 0 Then
                    ' Example: 120 bookings over 30 days across 4 rooms gives 4 per day and 1 per
                    ' day per room.
                    txtTotalBookingsPerDay.Value = txtTotalTotalBookings.Value / TotalDaysOpen
                    txtTotalBookingsDayRoom.Value = txtTotalTotalBookings.Value / TotalDaysOpen / txtTotalQuantity.Value
                    ' Summed minutes become hours and are divided by the available room-hours. For
                    ' example, 7200 minutes is 120 hours, and 30 days at 10 hours with 4 rooms is
                    ' 1200 hours, giving 0.1, which shows as 10%.
                    txtTotalUtilization.Value = (txtTotalTotalMinutes.Value / 60 / (TotalDaysOpen * HoursOpenPerDay * txtTotalQuantity.Value))

                Else
                    txtTotalBookingsPerDay.Value = 0
                    txtTotalBookingsDayRoom.Value = 0
                    txtTotalUtilization.Value = 0
                End If
                ' Trimming runs after the derived values are assigned.
                txtTotalQuantity.Text = Functions.TrimDecimal(txtTotalQuantity.Text)
                txtTotalTotalBookings.Text = Functions.TrimDecimal(txtTotalTotalBookings.Text)
                txtTotalBookingsPerDay.Text = Functions.TrimDecimal(txtTotalBookingsPerDay.Text)
                txtTotalBookingsDayRoom.Text = Functions.TrimDecimal(txtTotalBookingsDayRoom.Text)
                txtTotalUtilization.Text = Functions.TrimPercent(txtTotalUtilization.Text)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Try
            ' This uses the same empty-source check as the footer.
            If CType(Me.DataSource, DataView).Count Then
                txtQuantity.Text = Functions.TrimDecimal(txtQuantity.Text)
                txtPercent.Text = Functions.TrimPercent(txtPercent.Text)
                txtTotalBookings.Text = Functions.TrimDecimal(txtTotalBookings.Text)
                txtBookingsPerDay.Text = Functions.TrimDecimal(txtBookingsPerDay.Text)
                txtBookingsDayRoom.Text = Functions.TrimDecimal(txtBookingsDayRoom.Text)
                txtUtilization.Text = Functions.TrimPercent(txtUtilization.Text)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
