' This form lets an administrator check the link to the campus web service. It shows the
' configured service URL and can copy an authentication token to the clipboard. It tests
' connectivity by requesting buildings, and it reports whether synced subjects, service subjects
' and term courses carry campus codes. Every service call builds a client through CampusWebService
' and gets a fresh token from GetCampusToken, which uses the current user's stored login or the
' typed user name and password, depending on the radio buttons. The form also counts domain terms
' flagged as syncing in the database and can clear that flag.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals


Public Class frmCampusValidation
    Inherits GenericForm

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnGetToken_Click(sender As Object, e As EventArgs) Handles btnGetToken.Click
        GetToken()
    End Sub

    Private Sub frmCampusValidation_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The open-service button starts a process from this label's text, so the label must be
        ' filled here before that button is used.
        lblCampusWebService.Text = Variables.TELLERASettings.CampusWebServiceURL
        RefreshSyncInProgress()
    End Sub

    Private Sub rdoSpecificUser_CheckedChanged(sender As Object, e As EventArgs) Handles rdoSpecificUser.CheckedChanged
        ' The text boxes are read by GetCampusToken only when the specific-user option is checked,
        ' so the panel is editable only in that case.
        pnlUserNamePassword.Enabled = rdoSpecificUser.Checked
    End Sub

    Private Sub btnOpenCampusWebService_Click(sender As Object, e As EventArgs) Handles btnOpenCampusWebService.Click
        Process.Start(lblCampusWebService.Text)
    End Sub

    Private Sub btnTestConnection_Click(sender As Object, e As EventArgs) Handles btnTestConnection.Click
        TestWebServiceConnection()
    End Sub

    Private Sub btnResetSyncInProgress_Click(sender As Object, e As EventArgs) Handles btnResetSyncInProgress.Click
        ResetSyncInProgress()
    End Sub

    Private Sub btnSubjectsTest_Click(sender As Object, e As EventArgs) Handles btnSubjectsTest.Click
        TestSubjects()
    End Sub

#Region " Methods "

    Private Sub GetToken()
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Only the specific-user path is checked for empty fields; the current-user path
            ' relies on the stored login. Any exception goes to Functions.ErrorHandler, and the
            ' Finally block restores the cursor even on failure.
            If rdoSpecificUser.Checked Then
                If txtUserName.Text = String.Empty OrElse txtPassword.Text = String.Empty Then
                    Throw New Exception("Login is invalid.", Variables.TELLERAException)
                End If
            End If

            Dim Token As String = GetCampusToken()
            My.Computer.Clipboard.SetText(Token)
            MessageBox.Show("Token copied to clipboard.", "Token Retrieved", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The authentication path depends on the radio buttons and login state. A current user logged
    ''' in with IALoggedIn authenticates by NetworkID. Any other current user authenticates with the
    ''' stored user name and the decrypted stored password. The specific-user option sends the typed
    ''' values. Every raw result is passed through Functions.GetPublicToken.
    ''' </summary>
    Private Function GetCampusToken() As String
        Dim objWebService As Common.TELLERACampusWebService.TelleraCampusService = CampusWebService()
        Dim Token As String

        If rdoCurrentUser.Checked Then
            If Variables.TELLERAUser.IALoggedIn Then
                Token = Functions.GetPublicToken(objWebService.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
            Else
                Token = Functions.GetPublicToken(objWebService.AuthenticateUser(Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
            End If
        Else
            Token = Functions.GetPublicToken(objWebService.AuthenticateUser(txtUserName.Text, txtPassword.Text))
        End If

        objWebService.Dispose()
        Return Token
    End Function

    Private Function CampusWebService() As Common.TELLERACampusWebService.TelleraCampusService
        ' A new client is built on each call, so the service URL is read from settings every time.
        Dim objWebService As New Common.TELLERACampusWebService.TelleraCampusService
        objWebService.Url = Variables.TELLERASettings.CampusWebServiceURL
        Return objWebService
    End Function

    Private Sub TestWebServiceConnection()
        Try
            Cursor.Current = Cursors.WaitCursor

            If rdoSpecificUser.Checked Then
                If txtUserName.Text = String.Empty OrElse txtPassword.Text = String.Empty Then
                    Throw New Exception("Login is invalid.", Variables.TELLERAException)
                End If
            End If

            Dim objWebService As Common.TELLERACampusWebService.TelleraCampusService = CampusWebService()

            ' GetCampusToken authenticates through a second client of its own, and the token is
            ' then used on this one. The success message appears only when the returned DataSet
            ' has at least one table; with zero tables, nothing is shown.
            Dim Buildings As DataSet = objWebService.GetBuildings(GetCampusToken())
            If Buildings.Tables.Count > 0 Then
                MessageBox.Show("Web Service Connection Successful!", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Buildings.Dispose()

            objWebService.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub RefreshSyncInProgress()
        Dim objDA As New Common.DataAccessComponent
        Dim dtrReader As DataTableReader = objDA.ExecuteReader("SELECT COUNT(ID) AS DTCount FROM dbo.tblCampusDomainTerm WHERE SyncInProgress = 1")
        Dim intCount As Integer
        ' If the reader returns no row, intCount keeps its default of 0, so the label reads 0
        ' domain terms.
        If dtrReader.Read Then
            intCount = CInt(dtrReader("DTCount"))
        End If
        dtrReader.Close()
        objDA.Dispose()
        dtrReader = Nothing
        lblSyncInProgress.Text = "Sync In Progress: " & intCount & " Domain Terms"
    End Sub

    Private Sub ResetSyncInProgress()
        Dim objDA As New Common.DataAccessComponent
        ' All flagged rows are cleared in one statement, and the count is then reloaded so the
        ' label matches the table.
        objDA.Execute("UPDATE dbo.tblCampusDomainTerm SET SyncInProgress = 0 WHERE SyncInProgress = 1")
        objDA.Dispose()
        RefreshSyncInProgress()
    End Sub

    Private Sub TestSubjects()
        Try
            ' The term ID is checked before any work because GetCourses is called with it.
            If txtSISTermID.Text = String.Empty Then
                Throw New Exception("SIS Term ID is required.", Variables.TELLERAException)
            End If
            Cursor.Current = Cursors.WaitCursor

            Dim objWebService As Common.TELLERACampusWebService.TelleraCampusService = CampusWebService()
            Dim objDA As New Common.DataAccessComponent
            ' Each label is reset to its bare prefix so that repeated runs do not keep appending
            ' results.
            lblTELLERASubjectsHaveCampusCodes.Text = "TELLERA Subjects Have Campus Codes: "
            lblSISSubjectsHaveCampusCodes.Text = "SIS Subjects Campus Codes: "
            lblSISCoursesHaveCampusCodes.Text = "SIS Courses Have Campus Codes: "

            Dim dvView As DataView = Nothing
            Try
                dvView = objDA.Retrieve("SELECT * FROM dbo.tblCampusSubject", Nothing)
            Finally
                ' The data access object is released as soon as the retrieval finishes, before the
                ' slower web calls start.
                objDA.Dispose()
            End Try
            ' All three checks follow the same pattern. An empty view gives a "no ..." note.
            ' Otherwise the rows are filtered to a non-null, non-empty CampusCode, and the result
            ' is "Yes" if any row survives. For example, 5 rows with 2 codes give Yes, and 5 rows
            ' with all codes blank give No.
            If dvView.Count = 0 Then
                lblTELLERASubjectsHaveCampusCodes.Text &= "(no subjects synced)"
            Else
                dvView.RowFilter = "CampusCode IS NOT NULL AND CampusCode <> ''"
                If dvView.Count = 0 Then
                    lblTELLERASubjectsHaveCampusCodes.Text &= "No"
                Else
                    lblTELLERASubjectsHaveCampusCodes.Text &= "Yes"
                End If
            End If

            ' Each service call asks for a new token. If a DataSet comes back with no tables, its
            ' label keeps only the prefix.
            Dim Subjects As DataSet = objWebService.GetSubjects(GetCampusToken())
            If Subjects.Tables.Count > 0 Then
                dvView = Subjects.Tables(0).DefaultView
                If dvView.Count = 0 Then
                    lblSISSubjectsHaveCampusCodes.Text &= "(no subjects exist)"
                Else
                    dvView.RowFilter = "CampusCode IS NOT NULL AND CampusCode <> ''"
                    If dvView.Count = 0 Then
                        lblSISSubjectsHaveCampusCodes.Text &= "No"
                    Else
                        lblSISSubjectsHaveCampusCodes.Text &= "Yes"
                    End If
                End If
            End If


            ' Courses are requested only for the SIS term ID typed in the text box.
            Dim Courses As DataSet = objWebService.GetCourses(GetCampusToken(), txtSISTermID.Text)
            If Courses.Tables.Count > 0 Then
                dvView = Courses.Tables(0).DefaultView
                If dvView.Count = 0 Then
                    lblSISCoursesHaveCampusCodes.Text &= "(no courses exist)"
                Else
                    dvView.RowFilter = "CampusCode IS NOT NULL AND CampusCode <> ''"
                    If dvView.Count = 0 Then
                        lblSISCoursesHaveCampusCodes.Text &= "No"
                    Else
                        lblSISCoursesHaveCampusCodes.Text &= "Yes"
                    End If
                End If
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

End Class
