' Formats a category-grouped resource schedule summary for ActiveReports, using controls and
' sections defined elsewhere in the class. ReportStart applies user and company settings. Each
' category group header sets the page title and adds a bookmark. Detail rows are flagged when
' overbooked. The page footer fills in the date and the page count. Every handler passes any
' exception to Functions.ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptResourceScheduleSummaryByResource

    Private strReportName As String = "Resource Schedule"

#Region "Properties"

    ''' <summary>
    ''' Write-only, so callers set the comment text but cannot read it back through this property.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region "Event Handlers"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' The title follows the current category, so a category described as "Rooms" gives
            ' "Rooms Schedule Summary".
            Me.lblReportTitle.Text = txtCategoryDescription.Value & " Schedule Summary"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the "Page X of Y" text from the page-number and page-count boxes at
            ' BeforePrint, which runs after the Format step above.
            Me.lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptResourceScheduleSummaryByResource_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Booking dates use the current user's short-date-plus-day format.
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghCategory_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ghCategory.Format
        Try
            Me.ghCategory.AddBookmark(txtCategoryDescription.Text)  ' this will put this in the Active Reports Viewer Toolbar
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Visibility is reset on every row, so a flag from an earlier row cannot carry over to
        ' this one.
        Try

            '' overbooked formatting
            Me.txtOverbooked.Visible = False
            ' maxim quantity greater than quantity available
            If (txtMaintainInventory.Value And Not Functions.IsNull(txtMaxQuantity.Value) And Not Functions.IsNull(txtQuantityAvailable.Value)) Then
                ' The flag shows only when inventory is maintained and both quantities are
                ' present: max 5 against 3 available shows it, while 3 against 3 does not.
                If txtMaxQuantity.Value > txtQuantityAvailable.Value Then
                    Me.txtOverbooked.Visible = True
                End If
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
