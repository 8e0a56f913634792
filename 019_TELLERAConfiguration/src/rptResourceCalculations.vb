' Lays out a calculations report whose title can be prefixed by a category set before it runs.
' Header and footer labels take the company name, footer date and page counts. Within each group,
' a detail row's description is printed only when it differs from the row before it, using state
' that each group header clears.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

Public Class rptResourceCalculations

    Private strResourceDescription As String
    Private strReportName As String = "Calculations"

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property
    ''' <summary>
    ''' Must be set before ReportStart, because the title label copies strReportName only then;
    ''' "Labour" gives "Labour Calculations".
    ''' </summary>
    Public WriteOnly Property Category As String
        Set(value As String)
            strReportName = value & " Calculations"
        End Set
    End Property

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = TELLERASettings.CompanyName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint
        Try
            Me.lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        ' Rows with descriptions A, A, B print A, blank, B.
        If strResourceDescription <> txtDescription.Value Then
            strResourceDescription = txtDescription.Value
            txtDescription.Visible = True
        Else
            txtDescription.Visible = False
        End If
    End Sub

    Private Sub GroupHeader1_Format(sender As Object, e As EventArgs) Handles GroupHeader1.Format
        ' Clearing here makes each group's first row show its description, even if it matches the
        ' previous group's last row.
        strResourceDescription = Nothing
        Me.GroupHeader1.AddBookmark(CategoryGroupDescription.Text)
    End Sub

    Private Sub rptResourceCalculations_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
