Imports Microsoft.Win32

Namespace VideoDisplayInterface

  ''' <summary>
  ''' The /VDI start: the Video Display Interface export setup of System Administration on its own,
  ''' with the server and database read from the registry, without splash and log-in.
  ''' </summary>
  Public Class Main

    Public Shared Sub Main()
      Dim objRegKey As RegistryKey = Registry.CurrentUser.OpenSubKey(Common.DataAccessComponent.RegistryPath)
      If objRegKey IsNot Nothing Then
        Common.DataAccessComponent.Server = CStr(objRegKey.GetValue("Server", String.Empty))
        Common.DataAccessComponent.Database = CStr(objRegKey.GetValue("Database", String.Empty))
      End If
      Dim objData As New Common.DataAccessComponent
      objData.VerifyConnectionSettings()
      If objData.Quit Then Exit Sub
      Application.Run(New SystemAdministration.frmReportSetupVDI(New SystemAdministration.VideoDisplayInterface))
    End Sub

  End Class

End Namespace
