' Edits the XML settings file of a Windows notification service. On load the form stops the
' service, then reads the file or creates it beside the executable, converting older layouts. It
' then shows the SMTP settings row and the list of databases. The data set has two tables: the
' first holds one SMTP row tied to the form's controls, and the second holds database rows shown
' through a sorted DataView. Add, edit and delete work through that view and refresh the list
' view. SaveSettings checks the input, copies the controls back into the SMTP row, writes the file
' and closes the form, and the Closing handler then restarts the service.
Imports System.ServiceProcess

Public Class frmMain
    ''' <summary>
    ''' The values 0, 1 and 2 are written to the file's SMTPMode column and are also the ID values
    ''' of the mode combo, so changing their order would change what saved files mean.
    ''' </summary>
    Private Enum SMTPMode
        Unauthenticated
        AuthenticatedSpecific
        AuthenticatedWindows
    End Enum
    ''' <summary>
    ''' Full path of the settings file, set in FillForm and reused by every later write.
    ''' </summary>
    Private strFile As String
    ''' <summary>
    ''' Set in FillForm and checked in frmMain_Closing, so the service is restarted only if a
    ''' controller was created.
    ''' </summary>
    Private svcNotification As ServiceController
    ''' <summary>
    ''' Holds the settings. Table 0 is the SMTP settings and table 1 is the databases. FillForm
    ''' replaces this object several times, and SaveSettings disposes it.
    ''' </summary>
    Private dst As New DataSet("NoShowNotification")
    ''' <summary>
    ''' Key and IV passed to Encrypt and Decrypt for the stored SMTP password. Changing either one
    ''' stops passwords already in the file from decrypting to their original text.
    ''' </summary>
    Private KEY_64() As Byte = {&H1, &H2, &H3, &H4, &H5, &H6, &H7, &H8}
    Private IV_64() As Byte = {&H8, &H7, &H6, &H5, &H4, &H3, &H2, &H1}
    ''' <summary>
    ''' Sorted view over the database table. Edit and Delete narrow it with RowFilter, and
    ''' SetDatabaseList clears that filter again.
    ''' </summary>
    Private dvwDatabases As DataView
    ''' <summary>
    ''' Set only by Cancel so that SaveSettings skips checking and copying the SMTP fields but still
    ''' writes the data set.
    ''' </summary>
    Private blnCancel As Boolean
    ''' <summary>
    ''' Set when FillForm fails, so the Closing handler does not report the service as failing to
    ''' stop.
    ''' </summary>
    Private blnError As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Cancel still saves the file. Database rows added, edited or deleted in this session are
    ''' written even though the SMTP fields are not copied back.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        blnCancel = True
        SaveSettings()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveSettings()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Runs both after SaveSettings closes the form and when the user closes the window. A service
    ''' left in any state other than Stopped is reported as an error unless loading had already
    ''' failed.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If Not svcNotification Is Nothing Then
                'Start Service
                If svcNotification.Status = ServiceControllerStatus.Stopped Then
                    svcNotification.Start()
                    svcNotification.WaitForStatus(ServiceControllerStatus.Running)
                ElseIf Not blnError Then
                    Throw New Exception("Attempting to Start Service. Service did not stop successfully.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        AddDatabase()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, lvwDatabases.DoubleClick
        EditDatabase()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteDatabase()
    End Sub

    ''' <summary>
    ''' Also runs on Leave, so an empty selection is corrected before focus moves on. The list is
    ''' sorted by description, so index 0 is "Authenticated (Specific)".
    ''' </summary>
    Private Sub cboSMTPMode_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSMTPMode.SelectionChangeCommitted, cboSMTPMode.Leave
        Try
            If cboSMTPMode.SelectedIndex = -1 Then cboSMTPMode.SelectedIndex = 0
            ' Credentials are typed only for the specific-account mode. In every other mode they
            ' are cleared, so SaveSettings stores empty values.
            If CType(cboSMTPMode.SelectedValue, Integer) = SMTPMode.AuthenticatedSpecific Then
                pnlSMTPSpecific.Enabled = True
            Else
                txtSMTPUserName.Text = String.Empty
                txtSMTPPassword.Text = String.Empty
                pnlSMTPSpecific.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box applies a fixed Gmail preset (port 587, SSL, specific account) and locks
    ''' those controls. SelectionChangeCommitted does not fire when code sets SelectedValue, so the
    ''' panel is enabled here directly.
    ''' </summary>
    Private Sub chkUseGmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseGmail.CheckedChanged
        Try
            If chkUseGmail.Checked Then
                txtSMTPServer.Text = "smtp.gmail.com"
                txtSMTPServer.Enabled = False
                cboSMTPMode.SelectedValue = CInt(SMTPMode.AuthenticatedSpecific)
                cboSMTPMode.Enabled = False
                pnlSMTPSpecific.Enabled = True
                numSMTPPort.Value = 587
                numSMTPPort.Enabled = False
                chkSMTPUseSSL.Checked = True
                chkSMTPUseSSL.Enabled = False
            Else
                ' The disabled port box marks that the preset had been applied. Only then are the
                ' fields reset to plain defaults (unauthenticated, port 25, no SSL), so unchecking
                ' never wipes a manual setup.
                If Not numSMTPPort.Enabled Then
                    txtSMTPServer.Text = String.Empty
                    txtSMTPServer.Enabled = True
                    cboSMTPMode.SelectedValue = CInt(SMTPMode.Unauthenticated)
                    cboSMTPMode.Enabled = True
                    txtSMTPUserName.Text = String.Empty
                    txtSMTPPassword.Text = String.Empty
                    pnlSMTPSpecific.Enabled = False
                    numSMTPPort.Value = 25
                    numSMTPPort.Enabled = True
                    chkSMTPUseSSL.Checked = False
                    chkSMTPUseSSL.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub FillForm()
        Try

            ' The service is stopped while its configuration is edited and restarted in
            ' frmMain_Closing. A failure to stop is shown, but loading continues.
            svcNotification = New ServiceController("TELLERACheckInNotification")
            Try
                If svcNotification.CanStop Then
                    'Stop Service
                    svcNotification.Stop()
                    svcNotification.WaitForStatus(ServiceControllerStatus.Stopped)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            cboSMTPMode.DataSource = SMTPModes()
            cboSMTPMode.DisplayMember = "Description"
            cboSMTPMode.ValueMember = "ID"

            Dim tblData As DataTable

            Dim drwData As DataRow
            Dim blnUpgraded As Boolean

            strFile = IO.Path.Combine(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.CodeBase).Replace("file:\", String.Empty).Replace("file:", String.Empty), "NoShowNotification.Config")

            If IO.File.Exists(strFile) Then
                dst.ReadXml(strFile)

                'If old settings file then convert
                If dst.Tables.Count > 0 AndAlso dst.Tables(0).TableName = "NoShowNotification" Then
                    Dim drwUpgrade As DataRow = dst.Tables(0).Rows(0)
                    Dim strUpGPDC_DB_Server As String = CType(drwUpgrade.Item("Server"), String)
                    Dim strUpGPDC_DB_Database As String = CType(drwUpgrade.Item("Database"), String)
                    Dim strUpGPDC_SMTP_Server As String = CType(drwUpgrade.Item("SMTPServer"), String)
                    Dim strUpGPDC_EmailFrom As String = CType(drwUpgrade.Item("EmailFrom"), String)
                    Dim strUpGPDC_EmailFromInternal As String = CType(drwUpgrade.Item("EmailFromInternal"), String)
                    Dim strUpSch_IntervalCheck As String = CType(drwUpgrade.Item("Interval"), String)
                    ' The old values are copied into locals first because the data set they came
                    ' from is disposed and replaced.
                    dst.Dispose()

                    dst = New DataSet("NoShowNotification")
                    Dim tblSMTPUpg As DataTable = dst.Tables.Add("SMTPSettings")
                    tblSMTPUpg.Columns.Add("SMTPMode")
                    tblSMTPUpg.Columns.Add("SMTPServer")
                    tblSMTPUpg.Columns.Add("SMTPUserName")
                    tblSMTPUpg.Columns.Add("SMTPPassword")
                    tblSMTPUpg.Columns.Add("SMTPPort")
                    tblSMTPUpg.Columns.Add("EmailInterval")

                    Dim tblDatabaseUpg As DataTable = dst.Tables.Add("Database1")
                    tblDatabaseUpg.Columns.Add("Server")
                    tblDatabaseUpg.Columns.Add("Database")
                    tblDatabaseUpg.Columns.Add("ConnectionMode")
                    tblDatabaseUpg.Columns.Add("EnableServiceEventLogging")
                    tblDatabaseUpg.Columns.Add("EmailFrom")
                    tblDatabaseUpg.Columns.Add("EmailFromInternal")

                    Dim drwSMTPUpg As DataRow
                    drwSMTPUpg = dst.Tables(0).NewRow
                    ' 0 is Unauthenticated and 25 is the plain SMTP port. The converted file has
                    ' no SMTPUseSSL column, so the check below adds it.
                    drwSMTPUpg.Item("SMTPMode") = 0
                    drwSMTPUpg.Item("SMTPServer") = strUpGPDC_SMTP_Server
                    drwSMTPUpg.Item("SMTPUserName") = String.Empty
                    drwSMTPUpg.Item("SMTPPassword") = String.Empty
                    drwSMTPUpg.Item("SMTPPort") = 25
                    drwSMTPUpg.Item("EmailInterval") = strUpSch_IntervalCheck
                    dst.Tables(0).Rows.Add(drwSMTPUpg)

                    Dim drwUpg As DataRow
                    drwUpg = dst.Tables(1).NewRow
                    drwUpg.Item("Server") = strUpGPDC_DB_Server
                    drwUpg.Item("Database") = strUpGPDC_DB_Database
                    drwUpg.Item("ConnectionMode") = "0"
                    ' Columns added without a type hold strings. "-1" later reads back as True
                    ' when converted to Boolean, in the same way as the "True" and "False" that
                    ' SaveSettings writes.
                    drwUpg.Item("EnableServiceEventLogging") = -1
                    drwUpg.Item("EmailFrom") = strUpGPDC_EmailFrom
                    drwUpg.Item("EmailFromInternal") = strUpGPDC_EmailFromInternal
                    dst.Tables(1).Rows.Add(drwUpg)

                    dst.AcceptChanges()
                    ' Writing and then reloading makes the in-memory set come from the file, just
                    ' as it does on a normal start, before the column checks below run.
                    dst.WriteXml(strFile)
                    dst.Dispose()
                    dst = New DataSet("NoShowNotification")
                    dst.ReadXml(strFile)
                End If

                ' Adds columns missing from files written before the port and SSL settings
                ' existed. AcceptChanges on both sides of the loop leaves the rows unmarked as
                ' changed.
                If Not dst.Tables(0).Columns.Contains("SMTPPort") Then
                    blnUpgraded = True
                    dst.Tables(0).Columns.Add("SMTPPort")
                    dst.AcceptChanges()
                    Dim drw As DataRow
                    For Each drw In dst.Tables(0).Rows
                        drw.Item("SMTPPort") = 25
                    Next
                    dst.AcceptChanges()
                End If

                If Not dst.Tables(0).Columns.Contains("SMTPUseSSL") Then
                    blnUpgraded = True
                    dst.Tables(0).Columns.Add("SMTPUseSSL")
                    dst.AcceptChanges()
                    Dim drw As DataRow
                    For Each drw In dst.Tables(0).Rows
                        drw.Item("SMTPUseSSL") = 0
                    Next
                    dst.AcceptChanges()
                End If

                ' The file is rewritten only if a column was added, and is then reloaded as above.
                If blnUpgraded Then
                    dst.WriteXml(strFile)
                    dst.Dispose()
                    dst = New DataSet("NoShowNotification")
                    dst.ReadXml(strFile)
                End If
            Else

                ' No file yet: the code builds both tables with defaults and one placeholder
                ' database row, writes the file, then reloads it.
                dst = New DataSet("NoShowNotification")
                Dim tblSMTP As DataTable = dst.Tables.Add("SMTPSettings")
                tblSMTP.Columns.Add("SMTPMode")
                tblSMTP.Columns.Add("SMTPServer")
                tblSMTP.Columns.Add("SMTPUserName")
                tblSMTP.Columns.Add("SMTPPassword")
                tblSMTP.Columns.Add("SMTPPort")
                tblSMTP.Columns.Add("SMTPUseSSL")
                tblSMTP.Columns.Add("EmailInterval")

                Dim tblDatabase As DataTable = dst.Tables.Add("Database1")
                tblDatabase.Columns.Add("Server")
                tblDatabase.Columns.Add("Database")
                tblDatabase.Columns.Add("ConnectionMode")
                tblDatabase.Columns.Add("EnableServiceEventLogging")
                tblDatabase.Columns.Add("EmailFrom")
                tblDatabase.Columns.Add("EmailFromInternal")
                Dim drw As DataRow
                drw = dst.Tables(0).NewRow
                drw.Item("SMTPMode") = 0
                drw.Item("SMTPServer") = String.Empty
                drw.Item("SMTPUserName") = String.Empty
                drw.Item("SMTPPassword") = String.Empty
                drw.Item("SMTPPort") = 25
                drw.Item("SMTPUseSSL") = 0
                drw.Item("EmailInterval") = 0
                dst.Tables(0).Rows.Add(drw)
                Dim drwDatabase As DataRow = dst.Tables(1).NewRow
                drwDatabase.Item("Server") = "server"
                drwDatabase.Item("Database") = "database"
                drwDatabase.Item("ConnectionMode") = "0"
                drwDatabase.Item("EnableServiceEventLogging") = -1
                drwDatabase.Item("EmailFrom") = String.Empty
                drwDatabase.Item("EmailFromInternal") = String.Empty
                dst.Tables(1).Rows.Add(drwDatabase)
                dst.AcceptChanges()
                dst.WriteXml(strFile)
                dst.Dispose()
                dst = New DataSet("NoShowNotification")
                dst.ReadXml(strFile)
            End If

            tblData = dst.Tables(0)
            If tblData.Rows.Count > 0 Then
                drwData = tblData.Rows(0)
                cboSMTPMode.SelectedValue = CInt(drwData.Item("SMTPMode"))
                txtSMTPServer.Text = CType(drwData.Item("SMTPServer"), String)
                txtSMTPUserName.Text = CType(drwData.Item("SMTPUserName"), String)
                ' Only a non-empty value is decrypted. Decrypt returns its input unchanged when it
                ' fails, so text that is not valid Base64 ciphertext appears as typed.
                If drwData.Item("SMTPPassword") <> String.Empty Then
                    txtSMTPPassword.Text = Decrypt(CType(drwData.Item("SMTPPassword"), String), KEY_64, IV_64)
                End If
                ' NumericUpDown throws if the stored port or interval lies outside the control's
                ' range, and the outer handler then closes the form.
                numSMTPPort.Value = CType(drwData.Item("SMTPPort"), Decimal)
                chkSMTPUseSSL.Checked = CType(drwData.Item("SMTPUseSSL"), Boolean)
                numInterval.Value = CType(drwData.Item("EmailInterval"), Decimal)
            End If

            dvwDatabases = New DataView
            dvwDatabases.Table = dst.Tables(1)
            dvwDatabases.Sort = "Server, Database"

            If CType(cboSMTPMode.SelectedValue, Integer) = SMTPMode.AuthenticatedSpecific Then
                pnlSMTPSpecific.Enabled = True
            End If

            ' Setting the check box runs chkUseGmail_CheckedChanged. A saved Gmail server
            ' therefore shows port 587 and SSL whatever values the file holds.
            If txtSMTPServer.Text = "smtp.gmail.com" Then
                chkUseGmail.Checked = True
            End If

            SetDatabaseList()

        Catch ex As Exception
            ' Windows versions with a major number of 6 or higher get an extra hint about elevated
            ' rights, since stopping the service or writing beside the executable may need them.
            If Environment.OSVersion.Version.Major >= 6 Then
                MessageBox.Show(ex.Message & ControlChars.CrLf & "This application should be executed with elevated permissions on Microsoft Windows Vista.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            blnError = True
            ' Closing here still runs frmMain_Closing, but blnError stops it from reporting a
            ' service that was never stopped.
            Me.Close()
        End Try
    End Sub

    Private Sub SetDatabaseList()
        Try
            Dim lvwItem As ListViewItem
            Dim drwView As DataRowView
            lvwDatabases.Items.Clear()
            ' Edit and Delete leave a filter on the shared view, so it is cleared before every row
            ' is listed.
            dvwDatabases.RowFilter = String.Empty
            For Each drwView In dvwDatabases
                lvwItem = New ListViewItem(drwView.Item("Server").ToString)
                lvwItem.SubItems.Add(drwView.Item("Database").ToString)
                lvwDatabases.Items.Add(lvwItem)
            Next
            ' The header shows the row count, for example "Server (3)" for three databases.
            lvwDatabases.Columns(0).Text = "Server (" & lvwDatabases.Items.Count & ")"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub SaveSettings()
        SaveSettings(False)
    End Sub

    Private Sub SaveSettings(ByVal blnUpgraded As Boolean)
        Try
            ' The checks run in order and the first failure throws. The message is shown and the
            ' form stays open with nothing written.
            If Not blnCancel Then
                If cboSMTPMode.SelectedIndex = -1 Then
                    cboSMTPMode.Focus()
                    Throw New Exception("SMTP Mode is required.")
                ElseIf txtSMTPServer.Text = String.Empty Then
                    ActiveControl = txtSMTPServer
                    Throw New Exception("SMTP Server is required.")
                ElseIf CType(cboSMTPMode.SelectedValue, Integer) = SMTPMode.AuthenticatedSpecific Then
                    If txtSMTPUserName.Text = String.Empty Then
                        Throw New Exception("User Name is required.")
                    ElseIf txtSMTPPassword.Text = String.Empty Then
                        Throw New Exception("Password is required.")
                    End If
                End If
                Dim drwData As DataRow
                ' Only the first SMTP row is used. FillForm creates or loads it before this runs.
                drwData = dst.Tables(0).Rows(0)
                drwData.Item("SMTPMode") = cboSMTPMode.SelectedValue
                drwData.Item("SMTPServer") = txtSMTPServer.Text
                drwData.Item("SMTPUserName") = txtSMTPUserName.Text
                If CType(cboSMTPMode.SelectedValue, Integer) = SMTPMode.AuthenticatedSpecific Then
                    ' The password is stored, encrypted, only for the specific-account mode.
                    ' Otherwise an empty string is stored.
                    drwData.Item("SMTPPassword") = Encrypt(txtSMTPPassword.Text, KEY_64, IV_64)
                Else
                    drwData.Item("SMTPPassword") = String.Empty
                End If
                drwData.Item("SMTPPort") = numSMTPPort.Value
                drwData.Item("SMTPUseSSL") = chkSMTPUseSSL.Checked
                drwData.Item("EmailInterval") = numInterval.Value
                drwData.EndEdit()
                drwData = Nothing
            End If
            ' The schema is written too, so the next ReadXml gets the table layout from the file
            ' instead of inferring it.
            dst.WriteXml(strFile, XmlWriteMode.WriteSchema)
            dst.Dispose()
            dst = Nothing
            ' Closing the form raises frmMain_Closing, which restarts the service.
            If Not blnUpgraded Then Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub AddDatabase()
        Try
            ' AddNew creates a row in the view's table. The list is refreshed only when the dialog
            ' returns OK.
            Dim pDB As NotificationDatabase = New NotificationDatabase(dvwDatabases.AddNew)
            Dim frmThis As New frmNotificationDatabaseEdit(pDB)
            If frmThis.ShowDialog = DialogResult.OK Then
                SetDatabaseList()
            End If
            frmThis.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub EditDatabase()
        Try
            If lvwDatabases.SelectedItems.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.")

            ' Apostrophes are doubled for the filter expression. For example, server O'Brien
            ' becomes 'O''Brien'. If several rows share a server and database, the first in sort
            ' order is edited.
            dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"
            Dim pDB As New NotificationDatabase
            pDB.Load(dvwDatabases(0))
            Dim frmDB As New frmNotificationDatabaseEdit(pDB)
            If frmDB.ShowDialog = DialogResult.OK Then
                SetDatabaseList()
            End If
            frmDB.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub DeleteDatabase()
        Try
            If lvwDatabases.SelectedItems.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.")
            ' Answering No leaves the data unchanged. The deleted row is removed from the view at
            ' once, but reaches the file only when SaveSettings writes the set.
            If MessageBox.Show("Is it OK to delete this Database?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"
            If dvwDatabases.Count > 0 Then dvwDatabases(0).Delete()
            SetDatabaseList()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the combo's source. ID is typed as Int32 so SelectedValue converts cleanly to a mode.
    ''' The view is sorted by Description, which sets the display order used in
    ''' cboSMTPMode_SelectionChangeCommitted.
    ''' </summary>
    Private Function SMTPModes() As DataView
        Dim tblSMTP As New DataTable("Data")
        Dim dvwSMTP As New DataView
        Dim drwData As DataRow

        tblSMTP.Columns.Add("Description", Type.GetType("System.String"))
        tblSMTP.Columns.Add("ID", Type.GetType("System.Int32"))

        drwData = tblSMTP.NewRow
        drwData.Item("Description") = "Unauthenticated"
        drwData.Item("ID") = SMTPMode.Unauthenticated
        tblSMTP.Rows.Add(drwData)

        drwData = tblSMTP.NewRow
        drwData.Item("Description") = "Authenticated (Specific)"
        drwData.Item("ID") = SMTPMode.AuthenticatedSpecific
        tblSMTP.Rows.Add(drwData)

        drwData = tblSMTP.NewRow
        drwData.Item("Description") = "Authenticated (Windows)"
        drwData.Item("ID") = SMTPMode.AuthenticatedWindows
        tblSMTP.Rows.Add(drwData)

        dvwSMTP.Table = tblSMTP
        dvwSMTP.Sort = "Description"
        dvwSMTP.AllowNew = False
        dvwSMTP.AllowDelete = False

        Return dvwSMTP
    End Function

    Private Function Decrypt(ByVal strData As String, ByVal rgbKey() As Byte, ByVal rgbIV() As Byte) As String
        Try
            ' An empty value gives an empty string.
            If strData = String.Empty Then Return String.Empty
            Dim desProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim cBytes As Byte() = Convert.FromBase64String(strData)
            Dim msStream As New IO.MemoryStream(cBytes)
            ' The Base64 text is decoded, then DES-decrypted through a CryptoStream that the
            ' StreamReader reads as text.
            Dim csStream As New System.Security.Cryptography.CryptoStream(msStream, desProvider.CreateDecryptor(rgbKey, rgbIV), Security.Cryptography.CryptoStreamMode.Read)
            Return New IO.StreamReader(csStream).ReadToEnd
        Catch ex As Exception
            ' On any failure the stored text is returned as it is instead of raising an error.
            Return strData
        End Try
    End Function

    Private Function Encrypt(ByVal strData As String, ByVal rgbKey() As Byte, ByVal rgbIV() As Byte) As String
        Try
            ' An empty value gives an empty string.
            If strData = String.Empty Then Return String.Empty
            Dim desProvider As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim msStream As New IO.MemoryStream()
            Dim csStream As New System.Security.Cryptography.CryptoStream(msStream, desProvider.CreateEncryptor(rgbKey, rgbIV), Security.Cryptography.CryptoStreamMode.Write)
            Dim srWrite As New IO.StreamWriter(csStream)
            srWrite.Write(strData)
            srWrite.Flush()
            ' FlushFinalBlock writes the padded last block. For example, a 5-character password
            ' becomes 5 bytes, is padded to one 8-byte block, and encodes as 12 Base64 characters.
            csStream.FlushFinalBlock()
            msStream.Flush()
            ' GetBuffer can be longer than the data written, so only Length bytes are encoded.
            Return Convert.ToBase64String(msStream.GetBuffer, 0, Convert.ToInt32(msStream.Length))
        Catch ex As Exception
            ' On failure an empty string is returned, so SaveSettings would store no password.
            Return String.Empty
        End Try
    End Function

End Class
