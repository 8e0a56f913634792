' Holds a DataView supplied through the Delegates property and fills the header and footer labels
' of an ActiveReports report as it runs. The product name is set once at report start, the company
' name on each page-header format, and the page caption before each footer prints. Every handler
' passes exceptions to ErrorHandler.
Imports TELLERA.Common.Globals
Public Class rptWebDelegates

    Inherits DataDynamics.ActiveReports.ActiveReport
    Private strReportName As String = "Delegates"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private _Delegates As System.Data.DataView
    Public Property Delegates() As System.Data.DataView
        Get
            Return _Delegates
        End Get
        Set(value As System.Data.DataView)
            _Delegates = value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' Read from settings on every page header rather than once at report start.
            lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number fields into one caption: values 2 and 5 give "Page 2 of
            ' 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptWebDelegates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
End Class
