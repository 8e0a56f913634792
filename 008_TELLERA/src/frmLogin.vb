' Sign-in form that checks the typed credentials and then starts the application session, closing
' with OK only once both steps succeed. When the setting for directory-only access is on, the
' password is checked against LDAP, either by a directory search and bind or by binding a
' DirectoryEntry. Otherwise the name and password go straight to the global user's Login. After
' InitializeTELLERA succeeds, a pending user database connection may be recorded for that user.
' The same global user object is shared with the About and license-feature dialogs, which create
' it when it does not yet exist.
Option Explicit On
Option Infer Off

Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports System.DirectoryServices
Imports System.DirectoryServices.Protocols
Imports System.Security.Principal

''' <summary>
''' Sign-in dialog: returns OK only after the credential check and InitializeTELLERA both succeed.
''' </summary>
Public Class frmLogin

#Region " Private Variables "

    Private intClientServer As Integer
    Private intClientSQLInterface As Integer
    Private intClientBuild As Integer

#End Region

#Region " Private Methods "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Login()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub Field_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.Enter, txtPassword.Enter
        ' sender is late-bound here, so both text boxes share this handler and select all their
        ' text on entry, letting typed input replace the old value.
        sender.SelectAll()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.Text = "TELLERA Software V" & 44 & "." & 1
            Dim strDesc As String

            ' A failing role lookup leaves the link hidden rather than stopping the form from
            ' loading.
            If DataAccessComponent.OBBEVODomain Then
                Try
                    Dim principal As WindowsPrincipal = New WindowsPrincipal(WindowsIdentity.GetCurrent)
                    lblPickLicenseFeatures.Visible = principal.IsInRole("Development Team")
                Catch ex As Exception
                    lblPickLicenseFeatures.Visible = False
                End Try
            Else
                lblPickLicenseFeatures.Visible = False
            End If

            lblVersion.Text = "About TELLERA Software"
            ' The link area spans the whole caption, so a click anywhere on the label raises
            ' LinkClicked.
            lblVersion.LinkArea = New LinkArea(0, lblVersion.Text.Length)
            picGeneric.Visible = True

            strDesc = DataAccessComponent.LocalConnectionName
            ' The tooltip shows "server|database". With the facade URL in use, a user-chosen
            ' server takes precedence over the facade's own server and database; otherwise the
            ' direct Server and Database are shown.
            If DataAccessComponent.UseAppFacadeUrl Then
                If DataAccessComponent.UserServer <> String.Empty Then
                    strDesc = DataAccessComponent.UserServer & "|" & DataAccessComponent.UserDatabase
                Else
                    strDesc = DataAccessComponent.AppFacadeServer & "|" & DataAccessComponent.AppFacadeDatabase
                End If
            Else
                strDesc = DataAccessComponent.Server & "|" & DataAccessComponent.Database
            End If

            tipVersion.SetToolTip(lblVersion, strDesc)

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblVersion_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVersion.LinkClicked
        Try
            ' A right-click opens the database chooser only when changing database is allowed; any
            ' other click shows the About dialog.
            If e.Button = MouseButtons.Right AndAlso DataAccessComponent.AllowChangeDatabase Then
                ChangeDatabase(Me)

            Else
                ' If no user exists yet, a temporary one is created for the About dialog and then
                ' disposed and cleared, so no global user is left behind before sign-in.
                Dim newLoad As Boolean = (TELLERAUser Is Nothing)
                If newLoad Then
                    TELLERAUser = New TELLERA.Common.Globals.User
                End If

                Dim frmTemp As New frmAbout

                frmTemp.ShowDialog()
                frmTemp.Dispose()

                If newLoad Then
                    TELLERAUser.Dispose()
                    TELLERAUser = Nothing
                End If
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblPickLicenseFeatures_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPickLicenseFeatures.LinkClicked
        PickLicenseFeatures()
    End Sub

    Private Sub Login()
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.ActiveControl = Me.btnOK

            If TELLERAUser Is Nothing Then
                TELLERAUser = New TELLERA.Common.Globals.User
            End If

            If TELLERASettings.IAAccessOnly Then
                Dim strUserName As String

                If txtUserName.Text.Contains("\") OrElse TELLERASettings.LDAPIgnoreDesktopDomain Then
                    strUserName = txtUserName.Text
                Else
                    strUserName = Environment.UserDomainName & "\" & txtUserName.Text
                End If

                Try
                    If (TELLERASettings.LDAPUseAdvancedCommOptions = True) Then
                        Dim ldapDistinguishedName As String = Me.getLdapProtocolLoginDistinguishedName(strUserName)
                        ' An empty DN means the search found no matching entry. An empty password
                        ' is rejected before any bind is attempted, so it can never count as a
                        ' successful login.
                        If ldapDistinguishedName = String.Empty OrElse txtPassword.Text = String.Empty OrElse Me.ldapProtocolLoginIsAuthenticated(ldapDistinguishedName, txtPassword.Text) = False Then
                            Throw New Exception("Login Failed.")
                        End If
                    Else 'LDAPUseAdvancedCommOptions is false
                        Dim rootEntry As New DirectoryEntry(TELLERASettings.LDAPRoot, strUserName, txtPassword.Text, TELLERASettings.LDAP_AuthenticationType)
                        ' Reading NativeObject forces the DirectoryEntry to bind with the given
                        ' credentials, and it throws when they are rejected, which the catch below
                        ' turns into a failed login.
                        Dim intSID As Object = rootEntry.NativeObject
                    End If 'LDAPUseAdvancedCommOptions

                Catch ex As System.Exception
                    Throw New Exception("Login Failed.", TELLERAException)
                End Try

                TELLERAUser.Login(strUserName, Kernel.TelleraCredentials.NetworkIdPassword, True)

            Else
                TELLERAUser.Login(txtUserName.Text, txtPassword.Text)
            End If

            ' Setting DialogResult on the modal form closes it, so a failed initialization ends
            ' the dialog as Cancel without going through the error handler.
            If Not InitializeTELLERA() Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Return
            End If

            If DataAccessComponent.SaveNewUserConnection Then
                ' The flag is cleared before the lookup, so the connection is recorded at most
                ' once, even if a later step throws.
                DataAccessComponent.SaveNewUserConnection = False
                Dim daTemp As New DataAccessComponent
                daTemp.UseAppFacadeConnection = True
                Dim drTemp As DataTableReader = daTemp.ExecuteReader("SELECT ID FROM dbo.tblDatabaseConnection WHERE UserID = " & TELLERAUser.ID & " AND [Server] = '" & Replace(DataAccessComponent.UserServer, "'", "''") & "' AND [Database] = '" & Replace(DataAccessComponent.UserDatabase, "'", "''") & "'")
                ' Saving is needed only when the query returns no row for this user, server and
                ' database.
                Dim blnSave As Boolean = Not drTemp.Read

                drTemp.Close()
                daTemp.Dispose()
                daTemp = Nothing

                If blnSave Then
                    Dim dc As New Configuration.DatabaseConnection

                    dc.Server = DataAccessComponent.UserServer
                    dc.Database = DataAccessComponent.UserDatabase
                    dc.UserID = TELLERAUser.ID

                    ' The facade's own server and database are never added to the recent list;
                    ' only a different user database is saved.
                    If dc.Server <> DataAccessComponent.AppFacadeServer OrElse dc.Database <> DataAccessComponent.AppFacadeDatabase Then
                        dc.Save() ' Add to the list of recently accessed user databases
                    End If
                End If
            End If

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As System.Exception
            ' On any failure both fields are cleared and focus returns to the user name, so the
            ' next attempt starts from empty input.
            txtUserName.Text = String.Empty
            txtPassword.Text = String.Empty
            Me.ActiveControl = txtUserName

            ErrorHandler(ex)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Function getLdapProtocolLoginDistinguishedName(ByVal strUserName As String) As String
        Using ldapConnection As LdapConnection = GetLdapConnection()
        Dim loginName As String = strUserName.Remove(0, strUserName.LastIndexOf("\") + 1)
        ' The escaped login name replaces the {0} placeholder in the configured search filter, and
        ' the search covers the whole subtree under the configured root.
        Dim filter As String = String.Format(TELLERASettings.LDAPProtocolUserSearchFilter, EscapeLdapSearchFilter(loginName))
        Dim ldapSearchRequest As New SearchRequest(TELLERASettings.LDAPProtocolSearchRoot, filter, System.DirectoryServices.Protocols.SearchScope.Subtree)
        ' The bind uses whatever credentials GetLdapConnection supplied with no arguments, and it
        ' must succeed before the search request is sent.
        ldapConnection.Bind() 'Authenticates the current credentials against the server based on authentication type.
        Dim response As SearchResponse = CType(ldapConnection.SendRequest(ldapSearchRequest), SearchResponse)
        ' Only the first matching entry's DN is used. When no entry matches, the empty string
        ' returned here makes Login reject the user.
        If response.Entries.Count > 0 Then
            Return response.Entries.Item(0).DistinguishedName
        End If

        Return String.Empty
        End Using
    End Function

    ''' <summary>
    ''' Binds as the found DN with the typed password. Any exception from Bind, including rejected
    ''' credentials, yields False, and a completed bind yields True.
    ''' </summary>
    Private Function ldapProtocolLoginIsAuthenticated(ByVal strDistinguishedName As String, ByVal strPassword As String) As Boolean
        Using ldapConnection As LdapConnection = GetLdapConnection(strDistinguishedName, strPassword)
        Try
            ldapConnection.Bind() 'Authenticates the current credentials against the server based on authentication type.
        Catch ex As Exception
            Return False
        End Try
        Return True
        End Using
    End Function

    Private Sub PickLicenseFeatures()
        Try
            ' The license dialog relies on the global user, window settings and grid settings, so
            ' each is created here if it does not yet exist.
            If TELLERAUser Is Nothing Then
                TELLERAUser = New TELLERA.Common.Globals.User
            End If

            If TELLERAWindowSettings Is Nothing Then
                TELLERAWindowSettings = New WindowSettings
            End If

            If Common.Controls.Variables.TELLERAGridSettings Is Nothing Then
                Common.Controls.Variables.TELLERAGridSettings = New GridSettings
            End If

            Dim frmTemp As New frmOBBEVOOnlyLicenseKeys
            frmTemp.ShowDialog(Me)
            frmTemp.Dispose()

            ' Settings are reloaded after the dialog closes, so feature choices made in it take
            ' effect for the rest of the sign-in.
            If Not TELLERASettings Is Nothing Then
                TELLERASettings.Load()
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
