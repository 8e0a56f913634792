' When the report starts, sets the output format of its four time text boxes from the global user
' settings and passes any failure to the shared error handler.
Option Strict Off
Option Explicit On

Public Class rptFinalExamScheduleTemplateDays
    Private Sub rptFinalExamScheduleTemplateDays_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Every time box uses the same user time format, so all times on the report look
            ' alike.
            txtStartTime.OutputFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtFinalExamStartTime.OutputFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtFinalExamEndTime.OutputFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
        Catch ex As Exception
            ' The error is not rethrown, so the report still runs and any box not yet set keeps
            ' its existing format.
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
