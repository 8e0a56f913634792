' Prints one detail section per reservation wizard template, and each section holds three
' subreports. The defaults subreport is loaded per template through LocalList, while the features
' and UDFs subreports reuse the caller-supplied Features and UDFs views filtered to the current
' template ID. The page header and footer show the company name, a footer date and "Page n of m",
' and the report-start handler sets the product label. Every handler passes exceptions to
' Functions.ErrorHandler rather than stopping the report.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

Public Class rptReservationWizardTemplates

#Region "   Class Level Variables"

    ''' <summary>
    ''' Fixed title, exposed only through the read-only ReportName property.
    ''' </summary>
    Private strReportName As String = "Reservation Wizard Templates"
    Private _Features As DataView
    Private _UDFs As DataView

#End Region

#Region "   Properties"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' The caller must set Features and UDFs before the report runs. Detail_Format overwrites their
    ''' RowFilter for each row and never clears it, so the caller's views stay filtered to the last
    ''' template printed.
    ''' </summary>
    Public Property Features() As DataView
        Get
            Return _Features
        End Get
        Set(ByVal value As DataView)
            _Features = value
        End Set
    End Property

    Public Property UDFs() As DataView
        Get
            Return _UDFs
        End Get
        Set(ByVal value As DataView)
            _UDFs = value
        End Set
    End Property
#End Region

#Region "   Report Procedures"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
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
            ' Joins the two page text boxes into one label; for example, 3 and 7 give "Page 3 of
            ' 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptReservationWizardTemplates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            'set up dataviews for sub reports
            Dim dvDefaults As DataView = LocalList.ReservationWizardTemplateDefaults(CInt(Fields("ID").Value))
            ' The ID is concatenated without quotes, so TemplateID is compared as a number; for
            ' example, ID 12 gives the filter "TemplateID = 12".
            Features.RowFilter = "TemplateID = " & Fields("ID").Value
            UDFs.RowFilter = "TemplateID = " & Fields("ID").Value

            'set up sub reports
            Dim Defaults As rptReservationWizardTemplateDefaults = New rptReservationWizardTemplateDefaults
            ' New subreport objects are created for every detail row, so each template is bound to
            ' its own report instances.
            Dim FeaturesReport As rptReservationWizardTemplateFeatures = New rptReservationWizardTemplateFeatures
            Dim UDFsReport As rptReservationWizardTemplateUDFs = New rptReservationWizardTemplateUDFs

            'set up data source
            Defaults.DataSource = dvDefaults
            FeaturesReport.DataSource = Features
            UDFsReport.DataSource = UDFs

            'add sub reports
            subDefaults.Report = Defaults
            subFeatures.Report = FeaturesReport
            subUDFs.Report = UDFsReport

            'set visibility
            lblFeatures.Visible = Features.Count <> 0
            lblUDFs.Visible = UDFs.Count <> 0

            'move labels alongside their subreports
            lblFeatures.Top = subFeatures.Top
            lblUDFs.Top = subUDFs.Top
        Catch ex As Exception
            ' A failure at any step, such as Features never being set, skips the rest of this
            ' row's setup.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
