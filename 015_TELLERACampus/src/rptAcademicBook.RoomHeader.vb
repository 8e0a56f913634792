' Prefixes the room group header's description with "Instructor" or the configured singular room
' title, depending on blnInstructorBook, each time the header is formatted.
Imports TELLERA.Common.Globals

Partial Public Class rptAcademicBook
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub ghRoom_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ghRoom.Format
        Try
            If blnInstructorBook Then
                txtDescription.Text = "Instructor: " & txtDescription.Text
            Else
                txtDescription.Text = Variables.TELLERASettings.RoomTitleSingular & ": " & txtDescription.Text
            End If
        Catch ex As Exception
            ' Exceptions go to Functions.ErrorHandler rather than propagating out of the Format
            ' handler.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
