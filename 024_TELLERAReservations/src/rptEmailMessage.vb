' Email history report built on ActiveReports. At report start it fills the header labels and the
' sent-date format. On each page it writes the footer date and a "Page X of Y" label. For each
' record it hides the BCC row when it is empty. Every handler passes exceptions to
' Functions.ErrorHandler rather than letting them stop rendering.
Imports System
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptEmailMessage

    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Declarations"
    ''' <summary>
    ''' ReportName returns this fixed title, and nothing in the class changes it.
    ''' </summary>
    Private strReportName As String = "Email History"
#End Region

#Region "Properties"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#End Region

#Region "Event Handlers"
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-count fields into one label, so 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEmailMessage_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' The sent date uses the current user's full date-time format.
            txtDateSent.OutputFormat = TELLERAUser.FormatDateTimeFull
            lblTELLERA.Text = TELLERAProduct
            lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Visibility is set both ways because the detail controls are reused for each record,
            ' so a hidden BCC row would otherwise stay hidden for later records.
            If txtBCC.Text = String.Empty Then
                txtBCC.Visible = False
                lblBCC.Visible = False
            Else
                txtBCC.Visible = True
                lblBCC.Visible = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
