' Shows the components label only when the report's bound data view has rows.
Imports TELLERA.Common.Globals

Public Class rptRoomComboComponents
    Private Sub ghComponents_Format(sender As Object, e As EventArgs) Handles ghComponents.Format

        Try
            ' A missing or non-DataView DataSource throws here, and ErrorHandler receives the
            ' exception.
            lblComponents.Visible = CType(Me.DataSource, DataView).Count > 0
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
End Class
