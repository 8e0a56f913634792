Imports System.Windows.Forms
Imports System.Threading
Imports System.Drawing
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls.Variables
Imports Microsoft.Win32
Imports TELLERA.Kernel.SystemAdministration.User
Imports TELLERA.Kernel.SystemAdministration
Imports System.IO
Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.LocalData.Tables
Imports System.Data.SqlClient

Public Class Main

  ''' <summary>
  ''' Passes thread exceptions to ErrorHandler with False as the second argument.
  ''' </summary>
  Private Class CustomExceptionHandler

    Public Sub OnThreadException(ByVal sender As Object, ByVal t As System.Threading.ThreadExceptionEventArgs)
      ErrorHandler(t.Exception, False)
    End Sub 'OnThreadException

  End Class 'CustomExceptionHandler

#Region "Class Variables"

  Private Shared blnRestart As Boolean

#End Region

#Region "Properties"

  ''' <summary>
  ''' Set by the database switching code before it closes a form; Main reads it after each dialog
  ''' returns to decide whether to run the whole start sequence again.
  ''' </summary>
  Public Shared Property Restart() As Boolean
    Get
      Return blnRestart
    End Get
    Set(ByVal Value As Boolean)
      blnRestart = Value
    End Set
  End Property

#End Region

#Region "Main Sequence"

  ''' <summary>
  ''' Runs backup or VDI mode if asked on the command line, otherwise splash, login and base screen,
  ''' and re-enters itself when a restart was requested.
  ''' </summary>
  <STAThread()> Public Shared Sub Main()
    'versioning screen
    Application.EnableVisualStyles()
    ' SetCompatibleTextRenderingDefault throws once any window has been created, so it is skipped
    ' when Main is re-entered for a restart.
    If blnRestart = False Then Application.SetCompatibleTextRenderingDefault(False)

    Dim handler As New CustomExceptionHandler()
    AddHandler Application.ThreadException, AddressOf handler.OnThreadException

    Dim blnLogonSuccess As Boolean
    Dim frmBase As TELLERA.frmBase = Nothing
    Dim words() As String = System.Environment.GetCommandLineArgs()

    'this allows us to backup from the command line without launching the TELLERA client
    For Each argument As String In words
      ' Backup mode runs the backup and exits without showing any window. "/BACKUP" is matched in
      ' any case, but "/s=" only in lower case.
      If argument.ToUpper.StartsWith("/BACKUP") Then
        Dim objRegKey As RegistryKey = Nothing
        Dim strServer As String = String.Empty
        'loops through words and checks for server and database parameters
        'ex. Tellera.exe /Backup /s=server\tellera
        For Each strCommand In words
          If strCommand.StartsWith("/s=") Then
            ' Text after the first "=" is the server; if "/s=" is given more than once, the last
            ' one wins.
            strServer = strCommand.Substring(strCommand.IndexOf("=") + 1)
          End If
        Next
        'this subroutine gets the server location from the registry.  to avoid uninstall problems:
        If strServer = String.Empty Then
          objRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)
          ' No registry key or no server means exit without a backup.
          If objRegKey Is Nothing Then Application.Exit() : Exit Sub
          strServer = CType(objRegKey.GetValue("Server"), String)
        End If
        If strServer = String.Empty Then Application.Exit() : Exit Sub
        'create the backup folder and perform backup
        Dim dataAccess As New Common.DataAccessComponent
        ' The backup always connects to the TELLERAData database on that server, whatever database
        ' the client is set to.
        Dim objConnection As SqlConnection = New SqlConnection(Common.DataAccessComponent.TempConnectionString(strServer, "TELLERAData", True))
        Dim parameters As SqlParameterCollection = dataAccess.ParameterCollection()
        ' The backup location is created before the backup runs, on the same connection.
        dataAccess.Execute(objConnection, "tellera_SYS_CreateBackupLocation")
        parameters.Add("@ManualBackup", SqlDbType.Bit).Value = False
        dataAccess.Execute(objConnection, "tellera_SYS_BackupDatabases", parameters)
        Application.Exit() : Exit Sub
      End If
    Next

    For Each strCommand In words
      ' Checked after the backup loop, so "/BACKUP" wins when both are given. VDI mode skips
      ' splash and login entirely.
      If strCommand.ToUpper.StartsWith("/VDI") Then
        TELLERA.VideoDisplayInterface.Main.Main()
        Exit Sub
      End If
    Next

    'Splash Screen
    Dim resultSplash As DialogResult
    Dim frmSplash As New frmSplash
    ' OK means the splash completed the logon, so the login screen is skipped; Cancel means either
    ' quit or restart.
    resultSplash = frmSplash.ShowDialog()
    If resultSplash = DialogResult.OK Then
      blnLogonSuccess = True
    ElseIf resultSplash = DialogResult.Cancel Then
      ' ForceQuit wins over a pending restart.
      If blnRestart AndAlso Not Common.DataAccessComponent.ForceQuit Then
        'If we're restarting, destroy that connection and recursively call Main. 
        'Set Restart to false so that the Splash screen will load new server data. 
        Common.DataAccessComponent.DestroyConnection()
        frmSplash.Dispose()
        RemoveHandler Application.ThreadException, AddressOf handler.OnThreadException
        ' Each restart nests another Main call; this frame resumes only when the nested call
        ' returns, and then exits.
        Main()
        blnRestart = False
      Else
        Application.Exit()
      End If
      Exit Sub
    End If

    'Login Screen
    frmSplash.Dispose()
    ' Cleared here so that only a restart requested from the login or base screen is seen below.
    blnRestart = False
    If blnLogonSuccess = False Then
      Dim frmLogin As New frmLogin
      Dim result As DialogResult = frmLogin.ShowDialog()
      ' Cancel quits unless the login screen asked for a restart.
      If result = DialogResult.Cancel AndAlso Not blnRestart Then Application.Exit() : Exit Sub
      frmLogin.Dispose()
      frmLogin = Nothing

    End If

    'Base Screen
    If Not blnRestart Then
      ' Instantiate the base screen but DO NOT SHOW IT here! if we show it here, then we end up creating a second reference to it
      ' which is bad because then the DoEvents call in the mainMenu click will get called out of order
      frmBase = New frmBase
      ' Set before ShowDialog so code running inside the base screen can reach it.
      Common.DataAccessComponent.BaseForm = frmBase
      ' Blocks until the base screen closes, for example when a database switch closes it with
      ' Restart set.
      frmBase.ShowDialog()
    End If

    RemoveHandler Application.ThreadException, AddressOf handler.OnThreadException
    handler = Nothing

    If blnRestart = True Then
      'If we're restarting, destroy that connection and recursively call Main. 
      'Set Restart to false so that the Splash screen will load new server data. 
      Common.DataAccessComponent.DestroyConnection()
      Main()
    End If

    ' The base form is disposed only after any nested restart has returned.
    If Not frmBase Is Nothing Then
      frmBase.Dispose()
      frmBase = Nothing
    End If

  End Sub
#End Region

#Region "Initialization"

  ''' <summary>
  ''' Returns True only when every check passes. Licence failures and an unfinished GMT conversion
  ''' return False, and an exception goes to ErrorHandler and also yields False.
  ''' </summary>
  Friend Shared Function InitializeTELLERA() As Boolean
    'Added Encryption for SMTP Password to prevent exposing Sensitive data.

    Try

      Dim clientBuild As Integer
      Dim patchNumber() As String = Application.ProductVersion.Split(CType(".", Char))
      Dim clientMajor As Integer = CInt(patchNumber(0))
      clientBuild = CInt(patchNumber(2))

      ' set the unique Task ID from the Registry or generate a new one.
      Dim regKEY As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\TELLERA Software\Version 44.1")

      ' The task ID is written back to the registry so the next start reuses it.
      TELLERAUser.TaskID = License.Functions.GetTaskID(Common.DataAccessComponent.TaskID)
      Common.DataAccessComponent.TaskID = TELLERAUser.TaskID
      regKEY.SetValue("TaskID", TELLERAUser.TaskID)
      regKEY.Close()
      'Prevent user from logging in if licensed get exceeded for active users.
      If Not (License.Functions.VerifyUserCount) Then
        TELLERAUser.Logout()
        Return False
      End If

      ' verify building and profiles provided by user are not violating 
      ' rules set by license key of this client. if keys are violated log user out.
      If Not License.Functions.ValidateBuildingCount() OrElse Not License.Functions.ValidateKioskProfileCount() Then
        TELLERAUser.Logout()
        Return False
      End If

      ' update dependent tables.

      DataAccessComponent.CurrentUserID = TELLERAUser.ID

      ' Copies the user's dashboard filters into DataAccessComponent so later data queries use
      ' them.
      DataAccessComponent.ResponsibleUsers = TELLERAUser.RemindersResponsibleUsers
      DataAccessComponent.HideCancelledReminders = TELLERAUser.RemindersHideCancelled
      DataAccessComponent.WebReservationsStatuses = TELLERAUser.WebReservationsStatuses
      DataAccessComponent.WebReservationsBuildings = TELLERAUser.WebReservationsBuildings
      DataAccessComponent.WebRequestStatuses = TELLERAUser.WebRequestStatuses
      DataAccessComponent.WebRequestBuildings = TELLERAUser.WebRequestBuildings
      DataAccessComponent.WaitListStatuses = TELLERAUser.WaitListStatuses
      DataAccessComponent.WaitListBuildings = TELLERAUser.WaitListBuildings
      DataAccessComponent.ReconfirmDatesStatuses = TELLERAUser.ReconfirmDatesStatuses
      DataAccessComponent.ReconfirmDatesBuildings = TELLERAUser.ReconfirmDatesBuildings
      DataAccessComponent.BuildingHoursExceptionsStatuses = TELLERAUser.BuildingHoursExceptionsStatuses
      DataAccessComponent.BuildingHoursExceptionsBuildings = TELLERAUser.BuildingHoursExceptionsBuildings

      Dim view As DataView = Common.List.NotificationRules(TELLERAUser.ID)
      Dim rowCount As Integer = view.Count
      ' Only ever set to True here, never cleared.
      If rowCount <> 0 Then TELLERAUser.NotificationRulesExist = True

      'To add a new widget add it to the list mentioned below using If-ElseIf-Else Syntax.
      'The 1st if-block should always be checked first regardless of License.
      'Keep that block as the 1st if-block.
      'All the other if-elseif blocks contains widgets which needs the license key or web-settings
      'So, check if the license key is present first and if yes then if the user has the permission for that widget.
      TELLERAUser.DashboardCheckEnabled = If(TELLERAUser.NotificationRulesExist AndAlso TELLERAUser.NotificationsDisplayType <> DashboardDisplayType.None, True,
                                         If(TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CourseScheduling) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ConferenceSchedules) AndAlso TELLERAUser.CourseUpdatesDisplayType <> 0, True,
                                            If(TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders]) AndAlso TELLERAUser.RemindersDisplayType <> DashboardDisplayType.None, True,
                                               If(TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.WebReservations) AndAlso TELLERAUser.WebReservationsDisplayType <> DashboardDisplayType.None, True,
                                                  If(((TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebReservations) OrElse TELLERASettings.WebUserLimit > 0) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.WebReservations) AndAlso TELLERAUser.WebRequestsDisplayType <> DashboardDisplayType.None), True,
                                                     If((TELLERAUser.WaitListStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WaitListReport]) AndAlso TELLERAUser.WaitListDisplayType <> DashboardDisplayType.None), True,
                                                        If((TELLERAUser.ReconfirmStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso TELLERAUser.ReconfirmDatesDisplayType <> DashboardDisplayType.None), True,
                                                           If(TELLERAUser.SecurityAccess(SecurityProcess.[BuildingHoursExceptions]), CBool(TELLERAUser.BuildingHoursExceptionsDisplayType), False))))))))

      view.Dispose()

      ' Created only when missing, so settings already loaded survive a restart.
      If TELLERAWindowSettings Is Nothing Then TELLERAWindowSettings = New Common.Globals.WindowSettings
      If TELLERAReportSetupDefaults Is Nothing Then TELLERAReportSetupDefaults = New Common.Globals.ReportSetupDefaults
      If Common.Controls.Variables.TELLERAGridSettings Is Nothing Then Common.Controls.Variables.TELLERAGridSettings = New Common.Controls.GridSettings

      InactiveFont = New Font("Microsoft Sans Serif", 8, (System.Drawing.FontStyle.Italic))
      ExceedsBuildingHoursFont = New Font("Microsoft Sans Serif", 8, (System.Drawing.FontStyle.Italic))

      'Checks if the users spell checker files are present at the location listed in TELLERA (TELLERAUser.TELLERADictionaryPath). If not the files are created at the location specified in TELLERA
      If TELLERAUser.TELLERADictionaryPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "TELLERA" OrElse TELLERAUser.TempFilePath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "TELLERA" Then
        'If the folder TELLERA is not present in the My Documents folder (TELLERAUser.TELLERADictionaryPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "TELLERA") 
        'then a folder named TELLERA is created in the My Documents folder
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\TELLERA") Then
          ' The folder is created only when one of the paths is the default My Documents\TELLERA;
          ' other paths are not created here.
          Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & "TELLERA")
        End If
      End If
      ' The dictionary is restored from the embedded resource only when missing; an existing file
      ' is never replaced.
      If Not My.Computer.FileSystem.FileExists(TELLERAUser.TELLERADictionaryPath & "\" & "en-US.dic") Then
        'If the file en-US.dic is not present in the TELLERA folder (with in the My Documents folder) then the content of the en-US.dic is 
        'embedded under the resources folder with the TELLERA project is retrieved and written to the file en-US.dic. 
        Dim currentAssemBly As Assembly = Assembly.Load("TELLERA")
        Dim manifestStreamReader As Stream = Nothing
        Dim manifestStreamWriter As StreamReader = Nothing
        Try
          ' The resource name is the assembly name followed by ".en-US.dic".
          manifestStreamReader = currentAssemBly.GetManifestResourceStream(currentAssemBly.GetName.Name.ToString & ".en-US.dic")
          manifestStreamWriter = New StreamReader(manifestStreamReader)
          My.Computer.FileSystem.WriteAllText(TELLERAUser.TELLERADictionaryPath + "\" + "en-US.dic", manifestStreamWriter.ReadToEnd, False)
        Catch ex As Exception
          ErrorHandler(ex)
          If Not manifestStreamWriter Is Nothing Then
            manifestStreamWriter.Close()
          End If
        End Try
        manifestStreamReader.Dispose()
        manifestStreamWriter.Dispose()
        currentAssemBly = Nothing
      End If

      ' Same restore as above for the user dictionary, from the resource named with
      ' ".userDictionary.dic".
      If Not My.Computer.FileSystem.FileExists(TELLERAUser.TELLERADictionaryPath & "\" & "userDictionary.dic") Then
        'If the file userDictionary.dic is not present in the TELLERA folder (with in the My Documents folder) then the content of the userDictionary.dic is 
        'embedded under the resources folder with the TELLERA project is retrieved and written to the file userDictionary.dic. 
        Dim currentAssemBly As Assembly = Assembly.Load("TELLERA")
        Dim manifestStreamReader As Stream = Nothing
        Dim manifestStreamWriter As StreamReader = Nothing
        Try
          manifestStreamReader = currentAssemBly.GetManifestResourceStream(currentAssemBly.GetName.Name.ToString & ".userDictionary.dic")
          manifestStreamWriter = New StreamReader(manifestStreamReader)
          My.Computer.FileSystem.WriteAllText(TELLERAUser.TELLERADictionaryPath + "\" + "userDictionary.dic", manifestStreamWriter.ReadToEnd, False)
        Catch ex As Exception
          ErrorHandler(ex)
          If Not manifestStreamWriter Is Nothing Then
            manifestStreamWriter.Close()
          End If
        End Try
        manifestStreamReader.Dispose()
        manifestStreamWriter.Dispose()
        currentAssemBly = Nothing
      End If
      'Don't apply system email settings if default email settings are not used
      If TELLERAUser.UseGlobalEmailSettings Then
        Select Case TELLERASettings.EmailMode
          Case EmailMode.Standard  'outlook on same machine as tellera client (MAPI)
            TELLERAUser.UseOutlook = CBool(TELLERASettings.OutlookVersion) 'check needed to read license key to determine if enabled in system admin module
          Case EmailMode.StandardSecure 'outlook on separate machine from tellera client (using security dlls)
            TELLERAUser.UseOutlook = CBool(TELLERASettings.OutlookVersion)
            TELLERAUser.SMTPMode = TELLERASettings.SMTPMode
            TELLERAUser.SMTPServer = TELLERASettings.SMTPServer
            TELLERAUser.SMTPUserName = TELLERASettings.SMTPUserName
            ' The user object holds the SMTP password in encrypted form.
            TELLERAUser.SMTPPassword = Common.Functions.Encrypt(TELLERASettings.SMTPPassword)
          Case EmailMode.Notes
            TELLERAUser.UseLotusNotes = TELLERASettings.LotusNotesInstalled
          Case EmailMode.SMTP, EmailMode.ExchangeOAuth
            TELLERAUser.SMTPMode = TELLERASettings.SMTPMode
            TELLERAUser.SMTPServer = TELLERASettings.SMTPServer
            ' ExchangeOAuth takes the mode and server but no user name or password.
            If TELLERASettings.EmailMode = EmailMode.ExchangeOAuth Then Exit Select
            TELLERAUser.SMTPUserName = TELLERASettings.SMTPUserName
            TELLERAUser.SMTPPassword = Common.Functions.Encrypt(TELLERASettings.SMTPPassword)
          Case EmailMode.None
            'functionality disabled 
        End Select
      Else 'special defaults for individual user
        If TELLERAUser.UseOutlook Then
          TELLERAUser.UseOutlook = CBool(TELLERASettings.OutlookVersion) 'check needed to read license key to determine if enabled in system admin module
        ElseIf TELLERAUser.UseLotusNotes Then
          TELLERAUser.UseLotusNotes = TELLERASettings.LotusNotesInstalled
        End If
      End If

      ' gmt check-in 
      If Not Common.DataAccessComponent.GMTConversion Then
        If Not TELLERAUser.Type = UserType.Administrator Then
          MessageBox.Show("GMT Conversion is required for this database. This operation requires an Administrator login.", "GMT Conversion", MessageBoxButtons.OK, MessageBoxIcon.Information)
          Return False
        End If
        Dim frmGMTConversion As New frmGMTConversion
        Dim result As DialogResult = frmGMTConversion.ShowDialog()
        If result = DialogResult.Cancel Then frmGMTConversion.Dispose() : Return False
        frmGMTConversion.Dispose()
        frmGMTConversion = Nothing
      End If

      'for cautionary reasons
      CompareClientVersion(clientBuild)

      Return True

    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Function

#End Region

#Region "Private Functions and Subs"


  ''' <summary>
  ''' Compares the client version recorded in tblServerVersion row 1 with this client's version
  ''' as version numbers (major, then minor, build and revision). If the stored version is lower,
  ''' the row is overwritten with this client's version; if it is higher, the user is told to
  ''' update.
  ''' </summary>
  Private Shared Sub CompareClientVersion(ByVal intClientBuild As Integer)

    Try
      Dim dataAccess As New Common.DataAccessComponent
      Dim object_reader As System.Data.DataTableReader
      object_reader = dataAccess.ExecuteReader("SELECT tblServerVersion.ClientVersion, PatchNumber FROM tblServerVersion WHERE tblServerVersion.ID = 1")
      Dim gridClientVersion As String = String.Empty
      If object_reader.Read() Then
        ' PatchNumber is stored whatever the version comparison finds, and is checked at the end.
        DataAccessComponent.PatchNumber = CInt(object_reader("PatchNumber"))
        gridClientVersion = CType(Nz(object_reader("ClientVersion"), String.Empty), String)
        If gridClientVersion <> String.Empty Then
          Dim intRetrievedVersion As String() = gridClientVersion.Split(CType(".", Char))
          If CDbl(intRetrievedVersion(0)) = DataAccessComponent.ServerVersion Then
            Dim intServerBuild As Integer = CInt(intRetrievedVersion(2))
          End If
        End If
      End If
      object_reader.Close()
      Dim blnInstances As Boolean
      Dim RequiresPatch As Boolean
      ' An empty stored version or the UpgradeClient flag skips the comparison and records this
      ' client's version.
      If gridClientVersion = String.Empty OrElse DataAccessComponent.UpgradeClient Then
        blnInstances = True
      End If
      If blnInstances = False Then
        ' Both version strings must have four dot-separated fields here; they compare as numbers.
        Dim gridVersion As New System.Version(gridClientVersion)
        Dim clientVersion As New System.Version(Application.ProductVersion)
        If gridVersion < clientVersion Then 'The 4th Field is revision, thus will only increment on hot-patching
          blnInstances = True
        ElseIf gridVersion > clientVersion Then
          RequiresPatch = True
        End If
      End If
      If blnInstances Then dataAccess.Execute("UPDATE tblServerVersion SET tblServerVersion.ClientVersion = '" & Application.ProductVersion & "' WHERE tblServerVersion.ID = 1")
      If RequiresPatch Then
        ' Facade clients update on restart; others are sent to their administrator.
        If DataAccessComponent.UseAppFacadeUrl Then
          MessageBox.Show("A new version of the TELLERA desktop client is available. Please restart TELLERA in order to update the software.", "TELLERA Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
          MessageBox.Show("New Client software is available.  You are not running on the latest client version.  Contact your TELLERA Administrator for instructions to upgrade your TELLERA client software.", "TELLERA Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
      End If
      ' A negative patch number shows a warning but does not stop the client.
      If DataAccessComponent.PatchNumber < 0 Then
        MessageBox.Show("This Client version requires that Patch Number " & FormatPatchNumber(0) & " is applied to your TELLERA database. Contact your TELLERA Administrator to get the latest patch applied. Until the patch is applied, unexpected errors may occur if you continue running this Client version.", "TELLERA Client", MessageBoxButtons.OK, MessageBoxIcon.Warning)
      End If
      object_reader = Nothing
    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub

#End Region

End Class
