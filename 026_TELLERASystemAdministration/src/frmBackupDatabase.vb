' Clicking Back Up runs tellera_SYS_CreateBackupLocation and then tellera_SYS_BackupDatabases,
' both through one DataAccessComponent on a connection built for TELLERAData on the component's
' server. Success shows a message and closes the form. Any failure goes to ErrorHandler and leaves
' the form open, so the user can try again or cancel.
Imports System.Data.SqlClient

''' <summary>
''' Back Up Database (SQL Express with the program's own sa login): makes a manual backup of the
''' databases, which Restore Database then lists under "Manual Backup". It runs the same two
''' procedures as the command line's /BACKUP, on the same TELLERAData connection.
''' </summary>
Public Class frmBackupDatabase
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Private WithEvents lblBackup As New TELLERA.Common.Controls.Label
    Private WithEvents btnBackup As New TELLERA.Common.Controls.Button
    Private WithEvents btnCancel As New TELLERA.Common.Controls.Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Back Up Database"
        Me.Name = "frmBackupDatabase"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New System.Drawing.Size(360, 110)
        lblBackup.Text = "A manual backup of the TELLERA databases will be made on the server."
        lblBackup.Location = New System.Drawing.Point(12, 12)
        lblBackup.Size = New System.Drawing.Size(336, 40)
        btnBackup.Text = "&Back Up"
        btnBackup.Location = New System.Drawing.Point(192, 72)
        btnCancel.Text = "&Cancel"
        btnCancel.Location = New System.Drawing.Point(273, 72)
        Me.Controls.Add(lblBackup)
        Me.Controls.Add(btnBackup)
        Me.Controls.Add(btnCancel)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBackup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackup.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objDAC As New TELLERA.Common.DataAccessComponent
            Dim objConnection As New SqlConnection(TELLERA.Common.DataAccessComponent.TempConnectionString(TELLERA.Common.DataAccessComponent.Server, "TELLERAData", True))
            Dim objParams As SqlParameterCollection = objDAC.ParameterCollection()
            ' This call passes no parameters; @ManualBackup is added to the collection only
            ' afterwards, for the backup procedure.
            objDAC.Execute(objConnection, "tellera_SYS_CreateBackupLocation")
            ' Setting @ManualBackup to 1 is what makes this backup the manual kind rather than the
            ' one made by the regular run.
            objParams.Add("@ManualBackup", SqlDbType.Bit).Value = True
            objDAC.Execute(objConnection, "tellera_SYS_BackupDatabases", objParams)
            objConnection.Dispose()
            objDAC.Dispose()
            MessageBox.Show("The databases have been backed up.", "Back Up Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs on success and failure alike, so the wait cursor never outlasts the click.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
