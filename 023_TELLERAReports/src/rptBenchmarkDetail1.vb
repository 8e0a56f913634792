' Formats a benchmark detail report. At start it reads three flags from the report's fields to set
' number formats and to show or hide the percent column, the average-per-day column and the group
' footer. Each detail row then has its quantity and percent text trimmed. The group footer derives
' the total average per day from the summed quantity and TotalDaysOpen, which must be set before
' the footer formats. Errors in each handler go to the shared error handler and are not rethrown.
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptBenchmarkDetail1

    ''' <summary>
    ''' Day count that divides the footer's total quantity; 0 makes the footer average 0.
    ''' </summary>
    Private _TotalDaysOpen As Decimal

    Public Property TotalDaysOpen() As Decimal
        Get
            Return _TotalDaysOpen
        End Get
        Set(ByVal Value As Decimal)
            _TotalDaysOpen = Value
        End Set
    End Property

    Private Sub rptBenchmarkDetail1_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            Dim bShowPercent As Boolean
            Dim bShowAvgPerDay As Boolean
            Dim bShowTotal As Boolean

            ' Each field value is converted implicitly to Boolean, so a non-Boolean value raises
            ' and skips the remaining setup.
            bShowPercent = Me.Fields("ShowPercent").Value
            bShowAvgPerDay = Me.Fields("ShowAvgPerDay").Value
            bShowTotal = Me.Fields("ShowTotal").Value

            Me.txtQuantity.OutputFormat = "#,##0.00"
            Me.txtPercent.OutputFormat = "p2"
            Me.txtAvgPerDay.OutputFormat = "#,##0.00"

            Me.txtTotalAvgPerDay.OutputFormat = "#,##0.00"
            Me.txtTotalQuantity.OutputFormat = "#,##0.00"
            Me.txtTotalAvgPerDay.OutputFormat = "#,##0.00"

            Me.lblPercent.Visible = bShowPercent
            Me.txtPercent.Visible = bShowPercent
            Me.txtTotalPercent.Visible = bShowPercent

            Me.lblAvgPerDay.Visible = bShowAvgPerDay
            Me.txtAvgPerDay.Visible = bShowAvgPerDay
            Me.txtTotalAvgPerDay.Visible = bShowAvgPerDay

            Me.gfGrouping.Visible = bShowTotal

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub gfGrouping_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gfGrouping.Format
        Try
            ' DataSource must be a DataView; with no rows, the footer totals are left untouched.
            If CType(Me.DataSource, DataView).Count = 0 Then
                Exit Sub
            End If

            ' Avoids dividing by zero; for example, a total of 300 over 30 days gives 10.00, while
            ' 0 days gives 0.
            If Me.TotalDaysOpen = 0 Then
                Me.txtTotalAvgPerDay.Value = 0
            Else
                Me.txtTotalAvgPerDay.Value = Me.txtTotalQuantity.Value / Me.TotalDaysOpen
            End If

            Me.txtTotalQuantity.Text = Functions.TrimDecimal(Me.txtTotalQuantity.Text)
            Me.txtTotalAvgPerDay.Text = Functions.TrimDecimal(Me.txtTotalAvgPerDay.Text)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Try
            If CType(Me.DataSource, DataView).Count = 0 Then
                Exit Sub
            End If


            ' Rows describing sales totals or average values keep their full formatted quantity;
            ' all other rows pass it through TrimDecimal.
            If Not ((Me.txtItemDescription.Text.Contains("Total Sales")) OrElse _
                    (Me.txtItemDescription.Text.Contains("Average Value")) OrElse _
                    (Me.txtItemDescription.Text.Contains("Average Order Value"))) Then
                Me.txtQuantity.Text = Functions.TrimDecimal(Me.txtQuantity.Text)
            End If

            Me.txtPercent.Text = Functions.TrimPercent(Me.txtPercent.Text)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
