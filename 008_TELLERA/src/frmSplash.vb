Imports TELLERA.Kernel
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports System.Environment

Public Class frmSplash

    ''' <summary>
    ''' Filled by GetClientVersion at the start of each connection attempt; until then all three
    ''' hold 0.
    ''' </summary>
    Private intClientServer As Integer ' First number in client version (version.interface.build)
    Private intClientSQLInterface As Integer ' Second number in client version (version.interface.build)
    Private intClientBuild As Integer 'Third number in client version (version.interface.build)

    ''' <summary>
    ''' The tick calls Connect, which turns the timer off, so the startup sequence runs once per
    ''' enabled period.
    ''' </summary>
    Private Sub tmrConnect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrConnect.Tick
        Connect()
    End Sub

    ''' <summary>
    ''' Every early exit sets DialogResult to Cancel, and the Finally block still disposes the
    ''' connection and restores the cursor on those Exit Sub paths.
    ''' </summary>
    Private Sub Connect()
        CheckForDotNetFrameworkPrerequisite()
        ' CheckForDotNetFrameworkPrerequisite turns the timer off when it calls Application.Exit.
        ' Because that call does not return at once, this test is what stops the rest of the
        ' sequence from running.
        If tmrConnect.Enabled = False Then Exit Sub
        Dim cnConnection As New DataAccessComponent
        Dim args As String()

        args = Environment.GetCommandLineArgs
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            ' Turned off before any slow work, so a further tick cannot start a second Connect
            ' while message boxes or database calls are pending.
            tmrConnect.Enabled = False
            GetClientVersion()
            lblMessage.Text = "Verifying Connection and Registration..."
            lblMessage.Refresh()

            GetDatabaseSettings() 'Gets settings from the registry

            cnConnection.VerifyConnectionSettings() ' Checks connections to the sql server and database and registers as needed.
            If cnConnection.Quit = False Then
                cnConnection.CheckSQLExpress()
            End If

            ' Used only as the inner exception of the server-version error thrown below, so the
            ' error handler receives a TELLERA-tagged cause.
            Variables.TELLERAException = New Exception("TELLERA Error")
            If cnConnection.Quit = False Then ' A Connection has been achieved
                ' A reported major version of 8 or lower is rejected; version 9 and higher
                ' continue.
                If DataAccessComponent.SQLVersion <= 8 Then
                    Throw New Exception("Server must be SQL Server 2005 or newer.", Variables.TELLERAException)
                End If

                ' The server's required interface number is compared with the second part of the
                ' client's product version. For example, a server value of 3 against client
                ' version 44.1.7 (interface 1) stops startup, while a server value of 1 passes.
                If DataAccessComponent.ClientSQLInterface > intClientSQLInterface Then

                    If DataAccessComponent.UseAppFacadeUrl() Then
                        MessageBox.Show("A new version of the TELLERA desktop client is available. Please restart TELLERA in order to update the software.", "Software Upgrade Required", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("New Client software is required. You are not running on the latest client version. Contact your TELLERA Administrator for instructions to upgrade your TELLERA client software.", "Software Upgrade Required", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                    Exit Sub
                End If


                ' Register & load the settings object
                Variables.TELLERASettings = New TELLERA.Common.Globals.Settings
                TELLERA.Main.Restart = False

                ' Verify the copy of TELLERA is properly registered
                If TELLERA.License.Functions.ValidateRegistration() = False Then
                    ' The flag is cleared before ChangeDatabase is called, so a request to switch
                    ' databases is acted on only once. DialogResult is Cancel whichever branch
                    ' runs.
                    If TELLERA.License.Functions.ChangeDatabase = True Then
                        TELLERA.License.Functions.ChangeDatabase = False
                        TELLERA.Functions.ChangeDatabase(Me)
                    End If
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                    Exit Sub
                Else
                    lblMessage.Text = String.Empty
                    lblMessage.Visible = False

                    ' Pre-load frequently used objects
                    Variables.TELLERASettings.Load()

                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Exit Sub
            End If
            ' Set the dpi settings
            Dim g As Graphics = CreateGraphics()
            ' Must run after TELLERASettings is created above. DpiX is a Single, and CType rounds
            ' it, so 96.0 becomes 96.
            Variables.TELLERASettings.DPISettings = CType(g.DpiX, Int32)
            g.Dispose()

            'Check Client version against the server version and see if it's an older version before doing other checks
            ' Code Added To Version 24.0 
            Dim rdrClientVersion As DataTableReader
            Dim objServerVersion As Object
            Dim blnNeedsChange As Boolean
            ' If the command returns no row, blnNeedsChange stays False. A ServerVersion below 33
            ' (for example, 32) sets it True, which skips every network-ID lookup below and so
            ' rules out automatic login.
            rdrClientVersion = cnConnection.ExecuteReaderVerified("endpoint_command19")
            If rdrClientVersion.Read Then
                objServerVersion = rdrClientVersion("ServerVersion")
                If objServerVersion < 33 Then
                    blnNeedsChange = True
                End If
            End If
            rdrClientVersion.Close()
            ' End Version 24.0 Code


            Dim blnAutoLogin As Boolean = False
            Dim rdrUserCheck As DataTableReader
            ' When IAAccessOnly is set, no lookup runs and the /bypass scan is skipped too, so
            ' blnAutoLogin stays False and the result is Ignore.
            If Variables.TELLERASettings.IAAccessOnly = False Then
                'Code Added To Version 24.0
                If blnNeedsChange = False Then
                    If Variables.TELLERASettings.NetworkIDLoginIgnoreDesktopDomain Then
                        'Check for Network ID Match using only the username and ignore domains.
                        'Code Added To Version 24.0
                        rdrUserCheck = cnConnection.ExecuteReaderVerified(Nothing, "endpoint_command20", New List(Of SqlParameter) From {New SqlParameter("@NetworkID", UserName)})
                        'End Version 24.0 Code
                        If rdrUserCheck.Read = False Then
                            rdrUserCheck.Close()
                        Else
                            rdrUserCheck.Close()
                            blnAutoLogin = True
                        End If
                    Else
                        'Check for Network ID Match using the Domain and Username.
                        'Code Added To Version 24.0
                        rdrUserCheck = cnConnection.ExecuteReaderVerified(Nothing, "endpoint_command20", New List(Of SqlParameter) From {New SqlParameter("@NetworkID", UserDomainName + "\" + UserName)})
                        'End Version 24.0 Code
                        If rdrUserCheck.Read = False Then
                            ' If the domain-qualified name is not found, the bare name is tried
                            ' next. On a match, endpoint_command21 stores the qualified form
                            ' alongside the user name, so a later startup can match on the first
                            ' query.
                            rdrUserCheck.Close()
                            'Code Added To Version 24.0
                            rdrUserCheck = cnConnection.ExecuteReaderVerified(Nothing, "endpoint_command20", New List(Of SqlParameter) From {New SqlParameter("@NetworkID", UserName)})
                            'End Version 24.0 Code
                            If rdrUserCheck.Read = True Then
                                rdrUserCheck.Close()
                                blnAutoLogin = True
                                'If its found add the domain and name
                                'Code Added To Version 24.0
                                cnConnection.ExecuteVerified("endpoint_command21", New List(Of SqlParameter) From {New SqlParameter("@NetworkID", UserDomainName + "\" + UserName), New SqlParameter("@UserName", UserName)})
                                'End Version 24.0 Code
                            Else
                                rdrUserCheck.Close()
                            End If
                        Else
                            rdrUserCheck.Close()
                            blnAutoLogin = True
                        End If
                        ' End default domains.
                    End If
                End If
                'End Version 24.0 Code
                For Each strArg In args
                    ' The prefix test ignores case, so /BYPASS and /bypass=x also cancel an
                    ' automatic login that the lookups above allowed.
                    If strArg.ToLower.StartsWith("/bypass") Then
                        blnAutoLogin = False
                    End If
                Next
            End If
            If blnAutoLogin = True Then

                ' An existing user object is kept as is. A new one logs in with the same form of
                ' network ID that the lookup used, together with the shared network-ID password.
                If Variables.TELLERAUser Is Nothing Then
                    Variables.TELLERAUser = New User
                    If Variables.TELLERASettings.NetworkIDLoginIgnoreDesktopDomain Then
                        Variables.TELLERAUser.Login(UserName, TelleraCredentials.NetworkIdPassword, True)
                    Else
                        Variables.TELLERAUser.Login(UserDomainName + "\" + UserName, TelleraCredentials.NetworkIdPassword, True)
                    End If
                End If

                If TELLERA.Main.InitializeTELLERA() = False Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else
                ' Ignore is kept apart from Cancel so the caller can tell "no automatic login"
                ' from "startup failed".
                Me.DialogResult = Windows.Forms.DialogResult.Ignore
            End If

        Catch ex As Exception
            ' Any exception ends the application after the error handler runs. The Finally block
            ' still disposes the connection first.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Windows.Forms.Application.Exit()
        Finally
            cnConnection.Dispose()
            cnConnection = Nothing
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The product version is split on dots. "44.1.7" gives 44, 1 and 7. A version with fewer than
    ''' three parts, or a non-numeric part, raises an exception that goes to the error handler, and
    ''' fields not yet assigned keep their earlier values.
    ''' </summary>
    Private Sub GetClientVersion()
        Try
            Dim strVersion() As String
            strVersion = Windows.Forms.Application.ProductVersion.Split(CType(".", Char))
            intClientServer = CType(strVersion(0), Integer)
            intClientSQLInterface = CType(strVersion(1), Integer)
            intClientBuild = CType(strVersion(2), Integer)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GetDatabaseSettings()
        Dim keyKey As RegistryKey
        Dim args As String()

        Dim dtGetServer As RegistryKey
        args = Environment.GetCommandLineArgs

        ' Defaults to True and is turned off later only when the registry marks a cloud single
        ' database.
        DataAccessComponent.AllowChangeDatabase = True


        Try
            keyKey = Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)

            ' Set True only when the USERDOMAIN environment variable equals one fixed domain name.
            ' A command-line argument starting with /nodea, in any case, turns it back off. The
            ' length check skips the scan when there is nothing but the executable path in
            ' args(0).
            DataAccessComponent.OBBEVODomain = GetEnvironmentVariable("USERDOMAIN") = "CORPDEV"

            If DataAccessComponent.OBBEVODomain = True Then
                If args.Length > 1 Then
                    For Each strArg In args
                        If strArg.ToLower.StartsWith("/nodea") Then
                            DataAccessComponent.OBBEVODomain = False
                        End If
                    Next
                End If
            End If

            ' On first run the key is created with empty Server and Database and a TaskID of 0.
            ' Outside the fixed domain, these values are then seeded from the first older key that
            ' GetOldKey finds.
            If keyKey Is Nothing Then

                DataAccessComponent.Server = String.Empty
                Registry.CurrentUser.CreateSubKey("Software\TELLERA Software\Version 44.1", True).Close()
                keyKey = Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)
                keyKey.SetValue("Server", String.Empty)
                keyKey.SetValue("Database", String.Empty)
                keyKey.SetValue("TaskID", 0)

                If Not DataAccessComponent.OBBEVODomain Then
                    ' If looking for default and step code is enabled grab old functionality
                    dtGetServer = GetOldKey()
                    If Not dtGetServer Is Nothing Then
                        If Not dtGetServer.GetValue("Server") Is Nothing Then
                            keyKey.SetValue("Server", dtGetServer.GetValue("Server"))
                        End If
                        If Not dtGetServer.GetValue("Database") Is Nothing Then
                            keyKey.SetValue("Database", dtGetServer.GetValue("Database"))
                        End If
                        If Not dtGetServer.GetValue("FailoverServer") Is Nothing Then
                            keyKey.SetValue("FailoverServer", dtGetServer.GetValue("FailoverServer"))
                        End If

                        If Not dtGetServer.GetValue("UseAuthentication") Is Nothing Then
                            keyKey.SetValue("UseAuthentication", dtGetServer.GetValue("UseAuthentication"))
                        End If

                        If Not dtGetServer.GetValue("CloudSingleDatabase") Is Nothing Then
                            keyKey.SetValue("CloudSingleDatabase", dtGetServer.GetValue("CloudSingleDatabase"))
                        End If
                        ' The installer is downloaded under a temporary name, and the existing
                        ' TELLERAApplication.exe is deleted and replaced only after DownloadFile
                        ' returns. A failed download therefore leaves the previous copy in place.
                        ' Any exception in this block is caught and does not stop the settings
                        ' load.
                        If Not dtGetServer.GetValue("AppFacadeUrl") Is Nothing Then

                            Dim strAppFacadeUrl As String = dtGetServer.GetValue("AppFacadeUrl")
                            keyKey.SetValue("AppFacadeUrl", strAppFacadeUrl)
                            Try
                                Dim applicationFolderName As String = "TELLERA2016"
                                Dim applicationFolderPath As String = GetFolderPath(Environment.SpecialFolder.ApplicationData)
                                applicationFolderPath = IO.Path.Combine(applicationFolderPath, applicationFolderName)
                                If Not IO.Directory.Exists(applicationFolderPath) Then
                                    IO.Directory.CreateDirectory(applicationFolderPath)
                                End If

                                Dim newTELLERAApplicationFullPath As String = applicationFolderPath & "\TELLERAApplication_temp.exe"
                                Using myWebClient As New System.Net.WebClient
                                    myWebClient.DownloadFile(strAppFacadeUrl & "/Installer/TELLERAApplication.exe", newTELLERAApplicationFullPath)
                                End Using
                                If IO.File.Exists(applicationFolderPath + "\TELLERAApplication.exe") Then
                                    IO.File.Delete(applicationFolderPath + "\TELLERAApplication.exe")
                                End If
                                Rename(newTELLERAApplicationFullPath, (applicationFolderPath + "\TELLERAApplication.exe"))
                            Catch ex As Exception

                            End Try

                        End If
                        ' GetOldKey hands back an open key, so it is closed here, once its values
                        ' have been copied.
                        dtGetServer.Close()
                    End If
                End If
            End If
            'If this registry value exists then use it other wise fall back to default registry.
            Try
                ' Switches are written back to the registry before being read, so /s= and /d=
                ' values persist for later runs. Unlike /bypass, the prefix test is
                ' case-sensitive. The value is everything after the first "=", so /s=SQL01 stores
                ' SQL01.
                For Each strArg In args
                    If strArg.StartsWith("/s=") Then
                        keyKey.SetValue("Server", CType(strArg.Substring(strArg.IndexOf("=") + 1), String))
                    End If
                Next
            Catch ex As Exception

            End Try

            Try
                For Each strArg In args
                    If strArg.StartsWith("/d=") Then
                        keyKey.SetValue("Database", CType(strArg.Substring(strArg.IndexOf("=") + 1), String))
                    End If
                Next
            Catch ex As Exception

            End Try

            ' Server, TaskID and Database are always read. The optional values below change
            ' DataAccessComponent only when they exist, leaving its defaults untouched otherwise.
            Common.DataAccessComponent.Server = CType(keyKey.GetValue("Server"), String)
            Common.DataAccessComponent.TaskID = CType(keyKey.GetValue("TaskID"), Integer)
            Common.DataAccessComponent.Database = CType(keyKey.GetValue("Database"), String)

            If keyKey.GetValue("FailoverServer") IsNot Nothing Then
                Common.DataAccessComponent.FailoverServer = CType(keyKey.GetValue("FailoverServer"), String)
            End If

            If keyKey.GetValue("UseAuthentication") IsNot Nothing Then
                Common.DataAccessComponent.SQLAuthentication = CType(keyKey.GetValue("UseAuthentication"), Boolean)
            End If

            If keyKey.GetValue("CloudSingleDatabase") IsNot Nothing Then
                Common.DataAccessComponent.CloudSingleDatabase = CType(keyKey.GetValue("CloudSingleDatabase"), Boolean)
                ' A True CloudSingleDatabase disables database switching; False or absent leaves
                ' AllowChangeDatabase at True.
                Common.DataAccessComponent.AllowChangeDatabase = Not CType(keyKey.GetValue("CloudSingleDatabase"), Boolean)
            End If

            If keyKey.GetValue("AppFacadeUrl") IsNot Nothing Then
                Common.DataAccessComponent.AppFacadeUrl = CType(keyKey.GetValue("AppFacadeUrl"), String)

            End If

            ' UserServer and UserDatabase are applied only as a pair; if either is missing,
            ' neither is set.
            If Not keyKey.GetValue("UserServer") Is Nothing Then
                If Not keyKey.GetValue("UserDatabase") Is Nothing Then
                    Common.DataAccessComponent.UserServer = CType(keyKey.GetValue("UserServer"), String)
                    Common.DataAccessComponent.UserDatabase = CType(keyKey.GetValue("UserDatabase"), String)
                End If
            End If

            keyKey.Close()

            ' When a facade URL is in use and Server is null or empty, the facade's server and
            ' database replace both values, even if a database name was given.
            If DataAccessComponent.UseAppFacadeUrl() Then
                If TELLERA.Common.Globals.Functions.Nz(DataAccessComponent.Server, String.Empty) = String.Empty Then
                    DataAccessComponent.Server = DataAccessComponent.AppFacadeServer
                    DataAccessComponent.Database = DataAccessComponent.AppFacadeDatabase
                End If
            End If

        Catch ex As Exception

        Finally
            keyKey = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The list is searched in order, and the first key that exists is returned while still open;
    ''' the caller must close it. Nothing is returned when none exists.
    ''' </summary>
    Private Function GetOldKey() As RegistryKey
        ' Check for other versions of the system that might be stored within the registry
        Dim Versions As New Collections.Generic.List(Of String)
        Versions.Add("Version 44")
        Versions.Add("Version 43")
        Versions.Add("TELLERA Workplace 6.0")
        Versions.Add("TELLERA Workplace 5.2.1")
        Versions.Add("TELLERA Workplace 5.2")
        Versions.Add("TELLERA Workplace 5.1")
        Versions.Add("TELLERA Workplace 5.0.2")
        Versions.Add("TELLERA Workplace 5.0.1")
        Versions.Add("TELLERA Workplace 5.0")
        Versions.Add("TELLERA Enterprise 6.0")
        Versions.Add("TELLERA Enterprise 5.2.1")
        Versions.Add("TELLERA Enterprise 5.2")
        Versions.Add("TELLERA Enterprise 5.1")
        Versions.Add("TELLERA Enterprise 5.0")
        Versions.Add("TELLERA Enterprise 4.1")
        Versions.Add("TELLERA Enterprise 4.0")
        Versions.Add("TELLERA Legal 6.0")
        Versions.Add("TELLERA Legal 5.2.1")
        Versions.Add("TELLERA Legal 5.2")
        Versions.Add("TELLERA Legal 5.1")
        Versions.Add("TELLERA Legal 5.0.1")
        Versions.Add("TELLERA Legal 5.0")
        Versions.Add("TELLERA Campus 3.0")
        Versions.Add("TELLERA Campus 2.2.1")
        Versions.Add("TELLERA Campus 2.1")
        Versions.Add("TELLERA Campus 2.0")
        Versions.Add("TELLERA Campus 1.1")
        Versions.Add("TELLERA Campus 1.0")

        Versions.Add("TELLERA Professional 12.0")
        Versions.Add("TELLERA Professional 11.2")
        Versions.Add("TELLERA Professional 11.1")
        Versions.Add("TELLERA Professional 11.0")
        Versions.Add("TELLERA Professional 10.1")
        Versions.Add("TELLERA Professional 10.0")
        Versions.Add("TELLERA Professional 9.1")
        Versions.Add("TELLERA Professional 9.0")
        Versions.Add("TELLERA Lite 8.0")
        Versions.Add("TELLERA Lite 7.2")
        Versions.Add("TELLERA Lite 7.1")
        Versions.Add("TELLERA Lite 7.0")
        Versions.Add("TELLERA Lite 6.1")
        Versions.Add("TELLERA Lite 6.0")
        Versions.Add("TELLERA Lite 5.0")

        ' Check for versions
        Dim keyKey As RegistryKey
        For Each strTELLERAVersion As String In Versions
            keyKey = GetKey(strTELLERAVersion)
            If Not keyKey Is Nothing Then
                GetOldKey = keyKey
                Exit Function
            End If
        Next

        ' Done
        GetOldKey = Nothing
    End Function

    ''' <summary>
    ''' Opens the key for writing under the current user hive. It returns Nothing when the key is
    ''' absent, which is the signal GetOldKey tests.
    ''' </summary>
    Private Function GetKey(ByVal strTELLERAVersion As String) As RegistryKey
        ' Check for the specified version key
        GetKey = Registry.CurrentUser.OpenSubKey("Software\Northgate Partners\" & strTELLERAVersion, True)
    End Function

    Private Sub CheckForDotNetFrameworkPrerequisite()
        ' Reads the 32-bit registry view of the local machine hive.
        Dim key As RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry32).OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\v4\Full\")
        ' A missing key, a missing Release value, or a Release below 394254 each lead to the same
        ' result: the timer is turned off, the message is shown, and the application exits.
        If key IsNot Nothing AndAlso key.GetValue("Release") IsNot Nothing Then
            If Not (key.GetValue("Release") >= 394254) Then
                tmrConnect.Enabled = False
                MessageBox.Show("You are missing Microsoft .NET Framework 4.6.1. Please update to .NET Framework 4.6.1 then retry the TELLERA desktop client installation.", "TELLERA Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Application.Exit()
            End If


        Else
            tmrConnect.Enabled = False
            MessageBox.Show("You are missing Microsoft .NET Framework 4.6.1. Please update to .NET Framework 4.6.1 then retry the TELLERA desktop client installation.", "TELLERA Client", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Application.Exit()
        End If
    End Sub

End Class
