' Builds the Wait List ActiveReports document by filling labels and field formats from shared
' global settings as the report's events fire. The header takes the company name, the singular
' group and room titles and the fixed report title; the footer takes a date and page numbers. Each
' handler passes any exception to the shared error handler, so a failure leaves that label unset
' and does not stop rendering.
Imports System
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common.Globals
Public Class rptWaitList
    ''' <summary>
    ''' Fixed value, returned by ReportName and printed as the header title.
    ''' </summary>
    Dim strReportName As String = "Wait List"

    ''' <summary>
    ''' Write-only, so callers set the comment before rendering and cannot read it back.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Me.lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            Me.lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            Me.lblReportTitle.Text = strReportName
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page fields' text, so page 2 of 5 gives "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the current user's time and long-date formats to the booking fields.
    ''' </summary>
    Private Sub rptWaitList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            Me.txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

End Class
