' Builds an ActiveReports report titled from the configured building term plus " Categories". The
' page header shows the company name, title and building label, and the footer shows the report
' date and a page count. Detail rows hide a building description when it repeats the row above.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports System.Drawing.Printing

Public Class rptBuildingCategories
    ''' <summary>
    ''' Built once when the report object is created, so a later settings change is not picked up.
    ''' For example, "Site" gives "Site Categories".
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.BuildingTitleSingular & " Categories"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' For example, values 2 and 5 produce "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Holds the description last shown, across detail rows, for the life of this report instance.
    ''' </summary>
    Private strBuilding As String = ""
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Only consecutive repeats are hidden. Descriptions A, A, B, A show on rows 1, 3 and 4.
        If txtBuildingDescription.Text <> strBuilding Then
            strBuilding = txtBuildingDescription.Text
            txtBuildingDescription.Visible = True
        Else
            txtBuildingDescription.Visible = False
        End If
    End Sub

    Private Sub rptBuildingCategories_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
