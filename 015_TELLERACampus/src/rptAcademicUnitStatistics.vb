''' <summary>
''' Holds the statistics report for an academic unit: at report start it fills the header labels
''' from the shared settings, and it fills the footer's date and page text as each footer is laid
''' out. Errors in these handlers go to the shared error handler and are not rethrown.
''' </summary>
Public Class rptAcademicUnitStatistics

    ''' <summary>
    ''' Set once when the instance is created, so a later change to the singular title setting
    ''' leaves ReportName unchanged.
    ''' </summary>
    Dim strReportName As String = Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular + " Statistics"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The comment goes straight into the text box and cannot be read back through this property.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Set Date Label.
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Set page number.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptAcademicUnitStatistics_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' If one assignment fails, the labels after it keep their design-time text.
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblAcademicUnit.Text = Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular
            lblReportTitle.Text = Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular + " Statistics"
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
