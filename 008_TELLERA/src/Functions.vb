''' <summary>
''' Lets the user switch the database server and database from a dialog, saves the choice in the
''' current user's registry key and restarts the application by setting Main.Restart and closing the
''' calling form. ChangeDatabase writes either the UserServer/UserDatabase pair or the base
''' Server/Database pair, depending on UseAppFacadeUrl. ChooseDatabase tests the chosen connection
''' before saving it. When the browse dialog is cancelled, it checks whether the current connection
''' was deleted. If so, it clears the user values so the restart falls back to the default
''' connection. Main reruns startup when it sees Restart after the base form closes.
''' </summary>
Public Class Functions
  Inherits TELLERA.Common.Globals.Functions

#Region "Change Database"

  Public Shared Sub ChangeDatabase(ByRef frmFrom As Form)
    Try
      Dim frmConfig As New TELLERA.Common.frmPromptForServer
      If frmConfig.ShowDialog(frmFrom) = System.Windows.Forms.DialogResult.OK Then
        Dim regKEY As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)
        If Common.DataAccessComponent.UseAppFacadeUrl() Then
          regKEY.SetValue("UserServer", frmConfig.Server)
          regKEY.SetValue("UserDatabase", frmConfig.Database)
          TELLERA.Common.DataAccessComponent.SaveNewUserConnection = True
        Else
          regKEY.SetValue("Server", frmConfig.Server)
          regKEY.SetValue("Database", frmConfig.Database)
        End If
        regKEY.Close()
        ' Restart must be set before closing the form, because Main reads it once the base form's
        ' dialog returns and only then destroys the connection and reruns startup.
        Main.Restart = True
        frmFrom.Close()
      End If
      frmConfig.Dispose()
      frmConfig = Nothing
    Catch ex As System.Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  Public Shared Sub ChooseDatabase(ByRef frmFrom As Form)
    Try
      Dim regKEY As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)
      Dim frmDatabases As New Configuration.frmDatabaseConnectionBrowse
      Dim blnDeletedConnection As Boolean
      If frmDatabases.ShowDialog(frmFrom) = System.Windows.Forms.DialogResult.OK Then
        ' An empty result counts as a working connection; any other text becomes the exception
        ' message below.
        Dim connectionString As String = (New Common.DataAccessComponent).TestDatabaseConnection(frmDatabases.Server, frmDatabases.Database)
        If connectionString <> String.Empty Then
          ' The key and dialog are released here because the throw skips the cleanup at the end of
          ' the method.
          regKEY.Close()
          frmDatabases.Dispose()
          Throw New Exception(connectionString, Common.Globals.Variables.TELLERAException)
        Else
          ' The in-memory values take the selected server and database even when the registry
          ' values are cleared below.
          Common.DataAccessComponent.UserServer = frmDatabases.Server
          Common.DataAccessComponent.UserDatabase = frmDatabases.Database
          If CDbl(frmDatabases.SystemRecord) <> 0 Then 'systemrecord=true means 'use default connection'
            regKEY.SetValue("UserServer", String.Empty)
            regKEY.SetValue("UserDatabase", String.Empty)
          Else
            regKEY.SetValue("UserServer", frmDatabases.Server)
            regKEY.SetValue("UserDatabase", frmDatabases.Database)
          End If
          ' Despite its name, this flag also triggers the restart after a successful selection.
          blnDeletedConnection = True
        End If
      Else
        'this can happen if the user deletes a connection, for logic: this can also occur on logon screen where we do not allow user to restart
        For Each C As TELLERA.SqlDtos.DatabaseInfoDto In frmDatabases.DeletedConnections
          ' Only the first deleted entry that matches both the current server and database
          ' matters.
          If C.Server = Common.DataAccessComponent.UserServer AndAlso C.Database = Common.DataAccessComponent.UserDatabase Then
            blnDeletedConnection = True
            Exit For
          End If
        Next
        If blnDeletedConnection Then
          regKEY.SetValue("UserServer", String.Empty)
          regKEY.SetValue("UserDatabase", String.Empty)
          MessageBox.Show("Your current connection was deleted. TELLERA will now restart using the default connection.", "Restart", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      End If
      regKEY.Close()
      If blnDeletedConnection Then
        Main.Restart = True
        frmFrom.Close()
      End If
      frmDatabases.Dispose()
      frmDatabases = Nothing
    Catch ex As System.Exception
      Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

#End Region

End Class
