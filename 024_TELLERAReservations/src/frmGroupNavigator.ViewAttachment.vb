' Opens the attachment of the focused parent-list row: its bytes are fetched by ID, written under
' the user's temp path and started with the associated program.
Imports TELLERA.Common.Data
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports DevExpress

Partial Public Class frmGroupNavigator
    Inherits Common.BaseObjects.GenericForm

#Region "FUNCTIONS"

    Private Sub ViewAttachment()
        Dim cmd As Common.DataAccessComponent
        Dim localfile As String
        Dim drv As DataRow, buf() As Byte = Nothing
        Try
            Cursor = Cursors.WaitCursor
            drv = Me.gvParentList.GetFocusedDataRow
            ' A group row carries no attachment, so it is rejected like an empty selection.
            If drv Is Nothing OrElse Me.gvParentList.SelectedRowsCount = 0 OrElse Me.gvParentList.IsGroupRow(Me.gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            ' GetFileName keeps only the last segment, so a stored name like C:\docs\a.pdf becomes
            ' a.pdf.
            localfile = TELLERAUser.TempFilePath & System.IO.Path.GetFileName(Convert.ToString(drv("File Name")))
            cmd = New Common.DataAccessComponent
            Dim params As SqlClient.SqlParameterCollection = cmd.ParameterCollection
            params.Add("@ID", SqlDbType.Int).Value = drv("ID")
            Dim reader As DataTableReader = cmd.ExecuteReader("tellera_RES_GetAttachment", params)
            If reader.Read Then
                buf = Functions.GetStoredFile(reader.Item("StoredFile"))
            End If
            reader.Close()
            ' Append is False, so an earlier copy with the same name is overwritten.
            My.Computer.FileSystem.WriteAllBytes(localfile, buf, False)
            Process.Start(localfile)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The cursor is restored on success and after failures.
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
