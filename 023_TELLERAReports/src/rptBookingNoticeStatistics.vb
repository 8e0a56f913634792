''' <summary>
''' Lays out a booking notice statistics report that the caller configures through two write-only
''' properties before it runs, and whose fixed title is read back from ReportName. Event handlers
''' fill in text as sections are produced: the company name in the page header, and the date and
''' page count in the footer. At start they set the product label and the percentage formats. Each
''' handler passes any exception to the shared error handler.
''' </summary>
Public Class rptBookingNoticeStatistics


    Private strReportName As String = "Booking Notice Statistics"

    Public WriteOnly Property ReportComment() As String
        Set(ByVal varReportComment As String)

            txtReportComment.Value = varReportComment

        End Set

    End Property

    ''' <summary>
    ''' Setting False hides both the room type group header and footer together, so the grouping
    ''' appears or disappears as a pair.
    ''' </summary>
    Public WriteOnly Property ByRoomType() As Boolean
        Set(ByVal varByRoomType As Boolean)

            ghRoomType.Visible = varByRoomType
            gfRoomType.Visible = varByRoomType

        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region "Report Events"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try

            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Joins the two page fields' current text at print time, for example "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptBookingNoticeStatistics_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            ' The "p2" format shows a fraction as a percent with two decimals, so 0.1234 prints as
            ' 12.34 %.
            txtPercentage.OutputFormat = "p2"
            txtTotalPercentage.OutputFormat = "p2"

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
