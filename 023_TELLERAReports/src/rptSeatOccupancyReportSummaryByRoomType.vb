' Lays out a seat occupancy summary grouped by room type, filling its header labels when the
' report starts. As each room type group footer and the report footer are formatted, it computes
' estimated and actual seat fill as attendance divided by seats available. When seats available is
' zero, the fill is set to zero. The page footer gets a footer date and a "Page X of Y" label.
' Every handler sends exceptions to ErrorHandler instead of rethrowing them.
Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptSeatOccupancyReportSummaryByRoomType

    ''' <summary>
    ''' ReportName exposes this value, and ReportStart prints it as the title.
    ''' </summary>
    Private strReportName As String = "Seat Occupancy Report"

    ''' <summary>
    ''' Write-only, so callers can set the comment text box but never read it back.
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

#Region "Report - Event Sub's"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the label from the current text of the two page-count boxes, for example
            ' "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub rptSeatOccupancyReportSummaryByRoomType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            'Set Labels
            lblCompanyName.Text = TELLERASettings.CompanyName
            ' The room term comes from settings, so the column heading follows whatever singular
            ' title is configured.
            lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type"
            lblReportTitle.Text = strReportName
            lblTELLERA.Text = TELLERAProduct

            ' The p2 format shows the stored fraction as a percentage with two decimals, so 0.75
            ' prints as 75.00 percent.
            txtRoomTypeEstSeatFill.OutputFormat = "p2"
            txtRoomTypeActSeatFill.OutputFormat = "p2"
            txtGrandTotalEstSeatFill.OutputFormat = "p2"
            txtGrandTotalActSeatFill.OutputFormat = "p2"

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        Try
            ' This guard stops a divide by zero, so a report with no seats shows 0 fill rather
            ' than failing.
            If txtGrandTotalSeatsAvailable.Value = 0 Then
                txtGrandTotalEstSeatFill.Value = 0
            Else
                txtGrandTotalEstSeatFill.Value = txtGrandTotalEstAttendance.Value / txtGrandTotalSeatsAvailable.Value
            End If

            If txtGrandTotalSeatsAvailable.Value = 0 Then
                txtGrandTotalActSeatFill.Value = 0
            Else
                txtGrandTotalActSeatFill.Value = txtGrandTotalActAttendance.Value / txtGrandTotalSeatsAvailable.Value
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub gfRoomType_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfRoomType.Format
        Try
            ' The fill is worked out per group, for example 45 estimated attendance over 60 seats
            ' gives 0.75, and zero seats gives 0.
            If txtRoomTypeSeatsAvailable.Value = 0 Then
                txtRoomTypeEstSeatFill.Value = 0
            Else
                txtRoomTypeEstSeatFill.Value = txtRoomTypeTotalEstAttendance.Value / txtRoomTypeSeatsAvailable.Value
            End If

            If txtRoomTypeSeatsAvailable.Value = 0 Then
                txtRoomTypeActSeatFill.Value = 0
            Else
                txtRoomTypeActSeatFill.Value = txtRoomTypeTotalActAttendance.Value / txtRoomTypeSeatsAvailable.Value
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
