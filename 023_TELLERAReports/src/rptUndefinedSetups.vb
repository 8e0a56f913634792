' An ActiveReports report that lists undefined setups grouped by booking date, with start and end
' times and markers for times falling on the previous or next day. ReportStart applies the user's
' time and date formats. For each record, FetchData shows or hides the two markers,
' Detail_BeforePrint raises a page flag when a marker prints, and PageFooter_Format reads that
' flag to show the legend and then clears it. Each handler passes exceptions to ErrorHandler.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptUndefinedSetups
    ''' <summary>
    ''' Per-page flag: Detail_BeforePrint sets it to 1 and PageFooter_Format tests it against zero
    ''' and resets it.
    ''' </summary>
    Dim intFooter As Integer
    Dim strReportName As String = "Undefined Setups"

#Region "Properties"
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' The comment text goes straight into the txtReportComment control.
            txtReportComment.Value = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
#End Region


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The legend shows only on a page where a row with a marker printed.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            ' Without this reset, one marker would keep the legend visible on every later page.
            intFooter = 0

            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number boxes, so "3" and "10" give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptUndefinedSetups_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Formats are set once here, before any row is formatted, so every row uses the same
            ' user format.
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong

            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghDate_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghDate.Format
        Try
            ' Each date group gets a bookmark labelled with its formatted long date, as shown on
            ' the page.
            ghDate.AddBookmark(txtBookingDate.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format

    End Sub

    ''' <summary>
    ''' Visibility is set on every row because the same controls are reused for each record.
    ''' </summary>
    Private Sub rptUndefinedSetups_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' A null StartTimeDisplay hides the previous-day marker, while any non-null value
            ' shows it.
            If IsNull(Me.Fields("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If
            ' EndTimeDisplay drives the next-day marker the same way.
            If IsNull(Me.Fields("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
