' Lays out a printed resource schedule summary grouped by category and booking date. At report
' start, the company name, product label and long date format come from global settings. As each
' section formats, the page header takes its title from the current category, and the category and
' date headers add nested bookmarks. Detail rows flag overbooked resources. Every handler passes
' any exception to ErrorHandler instead of letting it leave the event.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.DataAccessComponent


Partial Public Class rptResourceScheduleSummary
#Region "Class Level Variables"
    ''' <summary>
    ''' Fixed name returned by ReportName, unlike the per-category title set in the page header.
    ''' </summary>
    Dim strReportName As String = "Resource Schedule"
#End Region

#Region "Report Properties"
    ''' <summary>
    ''' Write-only, so the comment is pushed straight into the bound text box.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property
    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property
#End Region

#Region "Report Events"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' For example, category "Rooms" gives "Rooms Schedule Summary", taken from the
            ' category current when the header formats.
            lblReportTitle.Text = txtCategoryDescription.Value & " Schedule Summary"
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptResourceScheduleSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblTELLERA.Text = TELLERAProduct
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub DateHeading_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateHeading.Format
        Try
            ' The backslash nests each date bookmark under the category bookmark added by
            ' ghCategory_Format, giving "Rooms\" followed by the date text.
            DateHeading.AddBookmark(txtCategoryDescription.Text & "\" & txtBookingDate.Text)
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub ghCategory_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghCategory.Format
        Try
            ghCategory.AddBookmark(txtCategoryDescription.Text)
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' The same control renders every row, so without this reset a flag set for one row
            ' would stay visible on later rows.
            txtOverbooked.Visible = False
            If txtMaintainInventory.Value And Not IsNull(txtMaxQuantity.Value) And Not IsNull(txtQuantityAvailable.Value) Then
                ' Only inventory-tracked rows with both quantities reach here; for example, max 5
                ' against 3 available shows the flag, while 3 against 3 does not.
                If txtMaxQuantity.Value > txtQuantityAvailable.Value Then
                    txtOverbooked.Visible = True
                End If
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
