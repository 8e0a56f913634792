' Sets up a seat occupancy report that summarizes attendance against seating for each building
' group and for the whole report. At report start it fills the header labels from settings and
' gives the four fill fields a percent format. As each building group footer and then the report
' footer are formatted, estimated and actual attendance totals are divided by seats available,
' with zero seats giving a fill of zero. The page footer stamps a footer date and builds a "Page X
' of Y" label, and every handler passes exceptions to ErrorHandler instead of letting them leave
' the handler.
Imports System.Resources
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData

Public Class rptSeatOccupancyReportSummaryByBuilding

    ''' <summary>
    ''' Returned by ReportName and shown as the title label when the report starts.
    ''' </summary>
    Private strReportName As String = "Seat Occupancy Report"

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Properties "

    ''' <summary>
    ''' Write-only, so the comment goes straight into the report text box and cannot be read back.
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

#End Region

#Region " Methods "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the page-number and page-count boxes' text at print time, after they hold this page's
    ''' values.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub rptSeatOccupancyReportSummaryByBuilding_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart

        Try

            lblCompanyName.Text = TELLERASettings.CompanyName
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular
            lblReportTitle.Text = strReportName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            ' "p2" shows a ratio as a percentage with two decimals, so 0.8532 prints as 85.32 %.
            txtBuildingEstSeatFill.OutputFormat = "p2"
            txtBuildingActSeatFill.OutputFormat = "p2"
            txtGrandTotalEstSeatFill.OutputFormat = "p2"
            txtGrandTotalActSeatFill.OutputFormat = "p2"

        Catch Ex As Exception

            ErrorHandler(Ex)

        End Try

    End Sub

    Private Sub gfBuilding_Format(sender As Object, e As EventArgs) Handles gfBuilding.Format

        Try

            ' Zero seats would mean dividing by zero, so fill is forced to 0; otherwise 150
            ' estimated over 200 seats gives 0.75, printed 75.00 %.
            If txtBuildingSeatsAvailable.Value = 0 Then

                txtBuildingEstSeatFill.Value = 0

            Else

                txtBuildingEstSeatFill.Value = txtBuildingTotalEstAttendance.Value / txtBuildingSeatsAvailable.Value

            End If

            If txtBuildingSeatsAvailable.Value = 0 Then

                txtBuildingActSeatFill.Value = 0

            Else

                txtBuildingActSeatFill.Value = txtBuildingTotalActAttendance.Value / txtBuildingSeatsAvailable.Value

            End If

        Catch Ex As Exception

            ErrorHandler(Ex)

        End Try

    End Sub

    Private Sub ReportFooter_Format(sender As Object, e As EventArgs) Handles ReportFooter.Format

        Try

            ' The grand totals follow the same zero-seat rule as the building footer.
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

        Catch Ex As Exception

            ErrorHandler(Ex)

        End Try

    End Sub

#End Region

End Class
