' Report layout whose handlers fill labels as it renders: the product label at report start, the
' company name on each header format, the footer date on each footer format, and the page line
' just before the footer prints. Each handler catches its own exceptions and passes them to
' Functions.ErrorHandler, so none escapes the event.
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class rptFloors
    ''' <summary>
    ''' Fixed name, exposed read-only through ReportName; nothing in the class changes it.
    ''' </summary>
    Private strReportName As String = "Floors"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property
    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page text boxes' current text, e.g. "3" and "7" give "Page 3 of 7".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptFloors_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Try
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
