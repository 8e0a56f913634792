' Builds a room statistics report whose captions come from the shared TELLERA settings. The name
' is fixed when the instance is created, header labels are filled at report start, and the footer
' date and page count are set for each page footer. Each handler passes exceptions to
' Functions.ErrorHandler.
Imports TELLERA.Common.Globals

Public Class rptRoomStatisticsSummaryByBuildingByRoomType

#Region "Declarations"
    ''' <summary>
    ''' Set once per instance, so a settings change shows only in reports created afterwards; a
    ''' title of "Room" gives "Room Statistics".
    ''' </summary>
    Dim strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Statistics"
#End Region

#Region "Properties"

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

#Region "Methods"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' With 2 and 5 in the two page text boxes, this gives "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub rptRoomStatisticsSummaryByBuildingByRoomType_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName

            ' Column captions follow the configured building and room titles, not fixed text.
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
            lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type"

            lblReportTitle.Text = strReportName

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
