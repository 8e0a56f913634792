' Applies the current user's time format to the activity subreport's start and end time boxes when
' the subreport starts.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class rptServiceOrderForm_Activity

    Private Sub rptServiceOrderForm_Activity_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            Me.txtTimeStart.OutputFormat = TELLERAUser.FormatTime
            Me.txtTimeEnd.OutputFormat = TELLERAUser.FormatTime
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
