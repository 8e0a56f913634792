' Fills an ActiveReports report's header labels from global settings at report start, builds a
' "Page X of Y" footer before each page prints, and hides each detail row's record ID when its
' description is empty. Callers can set the comment text and read a fixed report name. Each event
' handler passes any exception to the shared error handler.
Imports TELLERA.Common
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptServiceOrderChangeReport
    Private strReportName As String = "Service Order Change Report"

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Properties "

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

#End Region

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The page-number and page-count boxes supply the numbers that this label combines,
            ' for example "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptServiceOrderChangeReport_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            ' The current user's short date-time format is set once, before any detail row is
            ' formatted.
            Me.txtDateChanged.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateTimeShort

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            ' A row whose description text is empty prints no record ID.
            Me.txtRecordID.Visible = Me.txtDescription.Text <> String.Empty
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
