' Fills the header and footer labels of a category services report as each page section is
' formatted or printed. The category passed through the Category property feeds both ReportName
' and the title label. Each event handler sends any exception to ErrorHandler instead of letting
' it escape.
Imports TELLERA.Common.Globals

Public Class rptCategoryServeTypes

#Region "Report Name"

    Public ReadOnly Property ReportName() As String

        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region "Declarations"

    Dim strResourceDescription As String
    ''' <summary>
    ''' Default name, returned by ReportName until Category is assigned.
    ''' </summary>
    Dim strReportName As String = "Category Services"
    Dim strCategory As String

#End Region

#Region "TFSMNA"

    ''' <summary>
    ''' Set this before the report runs; if it is never set, the header title is just " Services".
    ''' </summary>
    Public WriteOnly Property Category() As String

        Set(ByVal Value As String)

            strCategory = Value
            ' Each assignment replaces the default report name.
            strReportName = Value & " Services"
        End Set

    End Property

#End Region

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strCategory & " Services"

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Joins the page number and page count text boxes, so "3" and "10" give "Page 3 of
            ' 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub rptCategoryServeTypes_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            ' Set once per run, when the report starts.
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

End Class
