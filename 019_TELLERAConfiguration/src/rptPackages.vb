' An ActiveReports report whose event handlers fill header, footer and detail labels as each
' section is formatted. ReportStart sets the product label for the run. The page header and footer
' Format handlers set the company name and footer date on each page, and the footer's BeforePrint
' builds the page-count text from two page-number boxes. Detail trims the quantity on each row.
' Every handler passes any exception to the shared ErrorHandler rather than letting it stop the
' report.
Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports DDCssLib
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class rptPackages
    ''' <summary>
    ''' Set when the report is created and exposed only through the read-only ReportName property.
    ''' </summary>
    Dim strReportName As String = "Resource Packages"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'ActiveReports overrides the Dispose method to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Child components are released only on an explicit dispose; the base Dispose runs in both
        ' cases.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub


#End Region

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number boxes into one label, e.g. 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptPackages_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format

        Try
            ' Nz turns a null text into an empty string, so TrimDecimal runs only on rows with a
            ' quantity and empty quantities stay blank.
            If Common.Globals.Functions.Nz(txtQuantity.Text, String.Empty) <> String.Empty Then txtQuantity.Text = Common.Globals.Functions.TrimDecimal(txtQuantity.Text)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
