''' <summary>
''' Fills the report's header, footer, group and detail labels as each band is formatted or printed,
''' taking the title from the category set before the run. Setting Category also replaces
''' ReportName, so ReportName gives the category once it has been set and "Resources" until then.
''' Every event handler passes any exception to the shared error handler rather than letting it
''' escape. Detail rows show the alert and notes labels only when their text boxes hold text.
''' </summary>
Public Class rptResources

    Private strReportName As String = "Resources"

    Private strCategory As String

    ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property

    ''' <summary>
    ''' Set this before the page header formats, or strCategory is still Nothing when the title
    ''' label is filled.
    ''' </summary>
    WriteOnly Property Category() As String
        Set(value As String)
            strCategory = value
            strReportName = value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblReportTitle.Text = strCategory
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built from the two page-number boxes: for example, 3 and 10 give "Page 3 of 10".
            Me.lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        Try
            'add the bookmark to the GroupHeader format
            GroupHeader1.AddBookmark(Me.CategoryGroupDescription.Text)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptResources_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            Me.lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            ' The notes label depends on the alert. An empty alert hides both labels even when
            ' notes has text, so alert "" with notes "x" shows neither label.
            If Me.txtAlert.Text = String.Empty Then
                Me.lblAlert.Visible = False
                Me.lblNotes.Visible = False
            Else
                Me.lblAlert.Visible = True
                If Not Me.txtNotes.Text = String.Empty Then
                    Me.lblNotes.Visible = True
                Else
                    Me.lblNotes.Visible = False
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
