' ActiveReports report that hides the room text box when Areas is set true before the report
' starts, passing any error to the shared handler.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptViewRooms
    Private blnAreas As Boolean
    ''' <summary>
    ''' Set before running; ReportStart reads it once, and unset it stays False, showing rooms.
    ''' </summary>
    Public WriteOnly Property Areas() As Boolean
        Set(ByVal Value As Boolean)
            blnAreas = Value
        End Set
    End Property

    Private Sub rptViewRooms_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtRoom.Visible = (Not blnAreas)
            Exit Sub
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Exit Sub
        End Try
    End Sub

End Class
