Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptUndefinedSetups
    Dim intFooter As Integer
    Dim strReportName As String = "Undefined Setups"

#Region "Properties"
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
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
            ' The legend stays hidden until a row with a marker has been fetched.
            If intFooter > 0 Then
                lblFooterLabel1.Visible = True
                lblFooterLabel2.Visible = True
            End If

            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The text is built from the hidden page-count boxes, which hold the numbers.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSetupWorksheet_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Formats are set once, at report start, before any row is formatted.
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

    Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghDate.Format
        Try
            ' Adds one bookmark per date group, using the date as formatted by FormatDateLong.
            ghDate.AddBookmark(txtBookingDate.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format

    End Sub

    ''' <summary>
    ''' Visibility is set on every row because the same controls are reused for each record. Any row
    ''' with a start or end marker sets intFooter, and it is never cleared, so the legend shows on
    ''' that page's footer and every later one.
    ''' </summary>
    Private Sub rptUndefinedSetups_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            If IsNull(Me.Fields("StartTimeDisplay").Value) Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
                intFooter = 1
            End If
            If IsNull(Me.Fields("EndTimeDisplay").Value) Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
                intFooter = 1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
