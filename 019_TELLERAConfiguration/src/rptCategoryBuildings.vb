' Builds a report of buildings grouped by category. The header, footer and report-start events
' fill labels from the shared settings, the product name and the footer date. The detail event
' hides a category description that matches the previous row's. Every event except the detail one
' passes its exceptions to Functions.ErrorHandler.
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class rptCategoryBuildings

#Region "Class Level Declarations"

    'Final declerations
    Private strReportName As String = "Category " & Variables.TELLERASettings.BuildingTitlePlural

    'Page variables
    Private strCategory As String = ""

#End Region

#Region "Public Properties"

    Public ReadOnly Property ReportName() As String
        Get
            Return Me.strReportName
        End Get
    End Property

#End Region

#Region "Events"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName

            Me.lblReportTitle.Text = strReportName

            Me.lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
        Catch oException As Exception
            Functions.ErrorHandler(oException)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch oException As Exception
            Functions.ErrorHandler(oException)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' This runs in BeforePrint, when the page number boxes already hold this page's
            ' values, giving for example "Page 2 of 5".
            Me.lblPages.Text = "Page " + Me.txtPageNumber.Text + " of " + Me.txtNumberOfPages.Text
        Catch oException As Exception
            Functions.ErrorHandler(oException)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format


        ' Only consecutive repeats are hidden. Rows ordered A, A, B show A, a blank, then B, while
        ' rows ordered A, B, A show all three.
        If Me.txtDescription.Text <> strCategory Then
            strCategory = Me.txtDescription.Text
            Me.txtDescription.Visible = True
        Else
            Me.txtDescription.Visible = False
        End If


    End Sub

    Private Sub rptCategoryBuildings_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch oException As Exception
            Functions.ErrorHandler(oException)
        End Try
    End Sub

#End Region

End Class
