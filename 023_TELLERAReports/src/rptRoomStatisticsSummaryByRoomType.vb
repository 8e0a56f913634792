' Sets the report's header and footer labels from global settings. At report start it fills the
' company name, room-type caption, title and product label. As each page footer is processed it
' fills the footer date and a "Page X of Y" string.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptRoomStatisticsSummaryByRoomType

#Region "Properties"
    ''' <summary>
    ''' Write-only: the text is kept only in the comment text box and cannot be read back through
    ''' this property.
    ''' </summary>
    Public WriteOnly Property ReportComment As String
        Set(value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region "Event Procedures "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler((ex))
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the page-number and page-count boxes, e.g. 3 and 7 give "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler((ex))
        End Try
    End Sub

    Private Sub rptRoomStatisticsSummaryByRoomType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            ' The caption follows the configured singular room term, e.g. "Room" gives "Room
            ' Type".
            lblRoomType.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
            lblReportTitle.Text = strReportName
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ' Errors go to the shared handler and are not rethrown here.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
