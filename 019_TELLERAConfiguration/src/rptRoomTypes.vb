' Sets up an ActiveReports report of room types by filling its labels from shared settings as each
' section is formatted or printed. The page header takes the company name and a title built from
' the configured singular room title, the footer takes the date and a page count, and the product
' label is set once when the report starts. Each handler sends any exception to the shared
' ErrorHandler instead of letting it escape the event.
Option Strict On
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.SqlDtos

Public Class rptRoomTypes


#Region "Class Variables"
    ''' <summary>
    ''' Built once when the report is created, so a RoomTitleSingular of "Room" gives "Room Types";
    ''' later changes to the setting do not update ReportName.
    ''' </summary>
    Dim strReportName As String = TELLERASettings.RoomTitleSingular & " Types"
#End Region

#Region "Public Properties"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#End Region


#Region "Report Controls"

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
#End Region

#Region "Methods"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) _
    Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            ' Rebuilt on every header format from the same setting, so it matches ReportName only
            ' while that setting stays unchanged.
            lblReportTitle.Text = TELLERASettings.RoomTitleSingular & " Types"

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) _
    Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) _
        Handles PageFooter.BeforePrint
        Try
            ' Joins the two page text boxes in BeforePrint, after Format; page 3 of 7 gives "Page
            ' 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomTypes_ReportStart(ByVal sender As Object, ByVal e As EventArgs) _
        Handles Me.ReportStart
        Try
            ' Set once at report start because the product label is the same on every page.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
