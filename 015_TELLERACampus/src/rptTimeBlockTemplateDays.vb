' Formats the report's start and end time boxes with the signed-in user's time format when the
' report starts, sending any error to the shared handler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Globals

Public Class rptTimeBlockTemplateDays

#Region " Private Events "

Private Sub rptTimeBlockTemplateDays_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
Try
  ' ReportStart runs before any rows are rendered, so every printed time uses this format.
  txtStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
  txtEndTime.OutputFormat = Variables.TELLERAUser.FormatTime
Catch ex As Exception
  Call Functions.ErrorHandler(ex)
End Try
End Sub

#End Region

End Class
