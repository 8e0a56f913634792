' Room statistics report that fills its header labels from the shared settings when the report
' starts, stamps the footer date as each page footer is formatted, and builds the page-count label
' just before the footer prints. Each event handler sends its exceptions to Functions.ErrorHandler
' instead of letting them propagate.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports.Document
Public Class rptRoomStatistics
    ''' <summary>
    ''' Built once, when the report object is created, from the singular room title, matching the
    ''' title label text set at ReportStart.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Statistics"

    ''' <summary>
    ''' Write-only: the text goes straight into txtReportComment and cannot be read back here.
    ''' </summary>
    Public WriteOnly Property ReportComment As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property
    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page text boxes into one label, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomStatistics_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
            lblRoomDescription.Text = Variables.TELLERASettings.RoomTitleSingular
            lblReportTitle.Text = Variables.TELLERASettings.RoomTitleSingular & " Statistics"
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
