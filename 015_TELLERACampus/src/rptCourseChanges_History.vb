' Sets the report's date field to the TELLERAUser.FormatDateTimeShort format when the report
' starts, passing any exception to ErrorHandler.
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptCourseChanges_History


    Private Sub rptCourseChanges_History_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' This is set in ReportStart so that the date format is in place before any section is
            ' rendered.
            txtDate.OutputFormat = TELLERAUser.FormatDateTimeShort
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
