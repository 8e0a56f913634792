' Lays out a seat occupancy summary in an ActiveReports report, filling header labels when the
' report starts and deriving fill ratios as sections format. Each building group footer and the
' report footer divide attendance by seats available to get estimated and actual fill, shown as
' percentages. The page footer adds the footer date and a "Page X of Y" label. Every handler
' passes any exception to ErrorHandler, so one failure does not stop rendering.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.ClipExtractor
Imports TELLERA.Common.Globals.Functions
Imports DataDynamics.ActiveReports

Public Class rptSeatOccupancyReport
    ''' <summary>
    ''' Shown as the report title at start and exposed read-only through ReportName.
    ''' </summary>
    Private strReportName As String = "Seat Occupancy Report"

#Region " Properties "

    ''' <summary>
    ''' Write-only; the value goes straight into the comment text box.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property

#End Region

#Region "PageFooter_ReportEnd"

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built in BeforePrint rather than Format, so the two page text boxes' current text is
            ' read just before the section renders.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " ReportStart "

    Private Sub rptSeatOccupancyReport_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblRoomDescription.Text = TELLERASettings.RoomTitleSingular
            lblReportTitle.Text = Me.strReportName
            lblTELLERA.Text = TELLERAProduct
            ' "p2" is the .NET percent format: the ratio is multiplied by 100 with two decimals,
            ' so 0.8532 shows as 85.32 %.
            Me.txtEstSeatFill.OutputFormat = "p2"
            Me.txtActSeatFill.OutputFormat = "p2"
            Me.txtBuildingEstSeatFill.OutputFormat = "p2"
            Me.txtBuildingActSeatFill.OutputFormat = "p2"
            Me.txtGrandTotalEstSeatFill.OutputFormat = "p2"
            Me.txtGrandTotalActSeatFill.OutputFormat = "p2"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "gfBuilding_Format"

    Private Sub gfBuilding_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        Try
            ' Example: 340 estimated over 400 seats gives 0.85, shown as 85.00 %; zero seats sets
            ' 0 instead of dividing by zero.
            If Me.txtBuildingSeatsAvailable.Value = 0 Then
                Me.txtBuildingEstSeatFill.Value = 0
            Else
                Me.txtBuildingEstSeatFill.Value = Me.txtBuildingTotalEstAttendance.Value / Me.txtBuildingSeatsAvailable.Value

            End If
            ' The same zero-seat guard, applied to the actual attendance ratio.
            If Me.txtBuildingSeatsAvailable.Value = 0 Then
                Me.txtBuildingActSeatFill.Value = 0
            Else
                Me.txtBuildingActSeatFill.Value = Me.txtBuildingTotalActAttendance.Value / Me.txtBuildingSeatsAvailable.Value

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "ReportFooter_Format"

    Private Sub ReportFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        Try

            ' The grand fill is a ratio of totals, not an average of building ratios: buildings at
            ' 100/100 and 50/200 give 150/300 = 0.5.
            If Me.txtGrandTotalSeatsAvailable.Value = 0 Then
                Me.txtGrandTotalEstSeatFill.Value = 0
            Else
                Me.txtGrandTotalEstSeatFill.Value = Me.txtGrandTotalEstAttendance.Value / Me.txtGrandTotalSeatsAvailable.Value

            End If
            If Me.txtGrandTotalSeatsAvailable.Value = 0 Then
                Me.txtGrandTotalActSeatFill.Value = 0
            Else
                Me.txtGrandTotalActSeatFill.Value = Me.txtGrandTotalActAttendance.Value / Me.txtGrandTotalSeatsAvailable.Value

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
