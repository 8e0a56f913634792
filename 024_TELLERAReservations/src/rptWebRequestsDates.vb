''' <summary>
''' Sets the date field's output format from the current user's short date format when the report
''' starts, and passes any exception to the shared error handler.
''' </summary>
Public Class rptWebRequestsDates

    Private Sub rptWebRequestsDates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            txtDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
