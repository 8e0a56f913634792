' Sets up a cancellation report at runtime: callers set the comment and sort mode before it runs,
' ReportStart applies user formats and picks labels from that mode, and footer and date-group
' events fill in page text and bookmarks as sections render.
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class rptCancellationReport

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only in ReportStart, so it must be set before the report starts; the default 0 behaves
    ''' like any value other than 1.
    ''' </summary>
    Private intSortDate As Integer
    Public WriteOnly Property SortDate() As Integer
        Set(ByVal Value As Integer)
            intSortDate = Value
        End Set
    End Property

    Private strReportName As String = "Cancellation Report"
    Public ReadOnly Property ReportName() As String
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
            ' Joins the two page fields, so page 2 of 5 shows "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCancellationReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtSortDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
            txtSubDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Globals.Variables.TELLERASettings.GroupTitleSingular


            ' With SortDate 1, the sort header reads "Booking Date:" and the sub column "Cancel
            ' Date"; any other value swaps the two labels.
            If intSortDate = 1 Then
                lblSubDate.Text = "Cancel Date"
                lblSortDate.Text = "Booking Date:"
            Else
                lblSubDate.Text = "Booking Date"
                lblSortDate.Text = "Cancel Date:"
            End If


            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghDate.Format
        Try
            ' Each date group adds its displayed sort date as a bookmark, so the bookmark list
            ' gets one entry per group.
            Me.ghDate.AddBookmark(txtSortDate.Text)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

End Class
