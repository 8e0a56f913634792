''' <summary>
''' Lets the user edit the settings file read by the "TELLERAEmailNotification" Windows service. On
''' load the form stops that service and reads EmailNotification.Config from the executable's
''' folder, or creates it if it is missing. It converts an older single-table layout into two tables
''' (SMTPSettings at index 0, Database1 at index 1) and adds any columns the file lacks. It then
''' shows the SMTP row and the database list. The DataSet dst holds both tables, and dvwDatabases is
''' a view over table 1 that feeds the list and the add, edit and delete actions. OK and Cancel both
''' end in SaveSettings, which writes dst, disposes it and closes the form; closing then restarts
''' the service if it is stopped.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region " Events "

    ''' <summary>
    ''' blnCancel makes SaveSettings skip validation and the copy of the SMTP controls into row 0,
    ''' but dst is still written as it stands. That includes any database row deleted through
    ''' DeleteDatabase, since that deletes from dst directly.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        blnCancel = True
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Takes the full save path: validate, copy the SMTP controls into row 0, write, close. A
    ''' validation error is shown and the form stays open, because the exception is caught before
    ''' Me.Close runs.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveSettings()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so the form closes whatever happens here. A Stopped service is
    ''' started and WaitForStatus blocks without a timeout until it reports Running. Any other
    ''' status raises the "did not stop" message, unless FillForm already failed and set blnError.
    ''' svcNotification is Nothing only if FillForm failed before creating it.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If Not svcNotification Is Nothing Then
                If svcNotification.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    svcNotification.Start()
                    svcNotification.WaitForStatus(ServiceProcess.ServiceControllerStatus.Running)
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

    ''' <summary>
    ''' Double-clicking a list item and the Edit button share this path.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDatabases.DoubleClick, btnEdit.Click
        EditDatabase()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteDatabase()
    End Sub

    ''' <summary>
    ''' Also runs when focus leaves the combo. An empty selection is reset to index 0 of the view,
    ''' which SMTPModes sorts by Description: "Authenticated (Specific)" sorts before "Authenticated
    ''' (Windows)" and "Unauthenticated", so index 0 is AuthenticatedSpecific (1). Any mode other
    ''' than that one clears the credentials, so SaveSettings stores them empty.
    ''' </summary>
    Private Sub cboSMTPMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSMTPMode.Leave, cboSMTPMode.SelectionChangeCommitted
        Try
            If cboSMTPMode.SelectedIndex = -1 Then cboSMTPMode.SelectedIndex = 0
            If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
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
    ''' Checking the box fixes the server, the AuthenticatedSpecific mode, port 587 and SSL, and
    ''' locks those controls. On uncheck, a disabled port box marks that the preset had been
    ''' applied; only then are the defaults restored: blank server, Unauthenticated, port 25, no SSL
    ''' and cleared credentials.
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
                If numSMTPPort.Enabled = False Then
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

#End Region

#Region " Private Interface "

#Region " Enumerations "

    ''' <summary>
    ''' These values are stored as numbers in the SMTPMode column and used as ValueMember IDs, so
    ''' reordering them would change how saved files are read.
    ''' </summary>
    Private Enum SMTPMode
        Unauthenticated = 0
        AuthenticatedSpecific
        AuthenticatedWindows
    End Enum

#End Region

#Region " Private Members "

    ''' <summary>
    ''' Full path of the settings file, set in FillForm and used again by SaveSettings.
    ''' </summary>
    Private strFile As String
    ''' <summary>
    ''' Created in FillForm; the Closing handler uses it to restart the service.
    ''' </summary>
    Private svcNotification As ServiceProcess.ServiceController

    ''' <summary>
    ''' Every method reaches the two tables by index (0 for SMTP settings, 1 for databases), so
    ''' table order in the file matters.
    ''' </summary>
    Private dst As New DataSet("EmailNotification")

    ''' <summary>
    ''' Encrypt and Decrypt take this key and IV pair; a password written with one pair can only be
    ''' read back with the same pair.
    ''' </summary>
    Private KEY_64() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}
    Private IV_64() As Byte = {8, 7, 6, 5, 4, 3, 2, 1}

    ''' <summary>
    ''' Sorted view over table 1. EditDatabase and DeleteDatabase narrow it with RowFilter, and
    ''' SetDatabaseList clears that filter again.
    ''' </summary>
    Private dvwDatabases As DataView

    ''' <summary>
    ''' Set only by Cancel; it tells SaveSettings to write dst without taking values from the
    ''' controls.
    ''' </summary>
    Private blnCancel As Boolean
    ''' <summary>
    ''' Set when FillForm fails, so the Closing handler does not add a second error message.
    ''' </summary>
    Private blnError As Boolean

#End Region

#Region " Configure "

    ''' <summary>
    ''' A failure to stop the service is shown but loading continues. Any failure after that is
    ''' caught below: it sets blnError and closes the form.
    ''' </summary>
    Private Sub FillForm()
        Try
            svcNotification = New ServiceProcess.ServiceController("TELLERAEmailNotification")
            Try
                If svcNotification.CanStop Then
                    svcNotification.Stop()
                    svcNotification.WaitForStatus(ServiceProcess.ServiceControllerStatus.Stopped)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try

            ' The data source must be bound before SelectedValue is assigned from the file further
            ' down.
            cboSMTPMode.DataSource = SMTPModes()
            cboSMTPMode.DisplayMember = "Description"
            cboSMTPMode.ValueMember = "ID"

            Dim dtb As DataTable
            Dim row As DataRow

            ' CodeBase is a URI, so its directory carries a "file:" prefix; for example
            ' "file:\C:\App" becomes "C:\App". The second Replace strips the prefix when no
            ' backslash follows it.
            strFile = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.CodeBase).Replace("file:\", String.Empty).Replace("file:", String.Empty), "EmailNotification.Config")
            If System.IO.File.Exists(strFile) Then
                Dim blnUpgraded As Boolean

                ' Without a written schema, ReadXml infers columns as strings, so later reads
                ' convert values with CInt, CBool and CDec.
                dst.ReadXml(strFile)
                ' A first table named "EmailNotification" marks the older layout, which has one
                ' flat row of settings; it is rebuilt into the two-table layout.
                If dst.Tables.Count > 0 AndAlso dst.Tables(0).TableName = "EmailNotification" Then
                    ' The older layout must have a row 0; an empty table throws here and is
                    ' handled by the outer Catch.
                    Dim rowOldSettings As DataRow = dst.Tables(0).Rows(0)
                    Dim strServer As String = CStr(rowOldSettings("Server"))
                    Dim strDatabase As String = CStr(rowOldSettings("Database"))
                    Dim strSMTPServer As String = CStr(rowOldSettings("SMTPServer"))
                    Dim strEmailFrom As String = CStr(rowOldSettings("EmailFrom"))
                    Dim strEmailFromInternal As String = CStr(rowOldSettings("EmailFromInternal"))
                    Dim strSOFormPaper As String = CStr(rowOldSettings("SOFormPaper"))
                    Dim strInterval As String = CStr(rowOldSettings("Interval"))
                    Dim strHighlightDays As String = CStr(rowOldSettings("HighlightDays"))
                    Dim strShowPricing As String = CStr(rowOldSettings("ShowPricing"))
                    ' The old values are copied into locals first because the DataSet they came
                    ' from is discarded here.
                    dst.Dispose()
                    dst = New DataSet("EmailNotification")

                    ' This rebuilt table has no SMTPUseSSL column; the column checks after the
                    ' conversion add it with 0 once the file is read back.
                    dtb = dst.Tables.Add("SMTPSettings")
                    dtb.Columns.Add("SMTPMode")
                    dtb.Columns.Add("SMTPServer")
                    dtb.Columns.Add("SMTPUserName")
                    dtb.Columns.Add("SMTPPassword")
                    dtb.Columns.Add("SMTPPort")
                    dtb.Columns.Add("EmailInterval")

                    dtb = dst.Tables.Add("Database1")
                    dtb.Columns.Add("Server")
                    dtb.Columns.Add("Database")
                    dtb.Columns.Add("ConnectionMode")
                    dtb.Columns.Add("EnableEmailNotifications")
                    dtb.Columns.Add("EnableGroupNotifications")
                    dtb.Columns.Add("EnableNoShowNotifications")
                    dtb.Columns.Add("EnableServiceEventLogging")
                    dtb.Columns.Add("EmailFrom")
                    dtb.Columns.Add("EmailFromInternal")
                    dtb.Columns.Add("PaperSize")
                    dtb.Columns.Add("HighlightDays")
                    dtb.Columns.Add("ShowPricing")
                    dtb.Columns.Add("ShowNotes")
                    dtb.Columns.Add("ShowSpecialInstructions")
                    dtb.Columns.Add("IgnoreNoShowNotificationsOnWeekends")

                    Dim rowSMTPSettings As DataRow = dst.Tables(0).NewRow
                    rowSMTPSettings.Item("SMTPMode") = 0
                    rowSMTPSettings.Item("SMTPServer") = strSMTPServer
                    rowSMTPSettings.Item("SMTPUserName") = String.Empty
                    rowSMTPSettings.Item("SMTPPassword") = String.Empty
                    rowSMTPSettings.Item("SMTPPort") = 25
                    rowSMTPSettings.Item("EmailInterval") = strInterval
                    dst.Tables(0).Rows.Add(rowSMTPSettings)

                    Dim rowDatabase As DataRow = dst.Tables(1).NewRow
                    rowDatabase.Item("Server") = strServer
                    rowDatabase.Item("Database") = strDatabase
                    rowDatabase.Item("ConnectionMode") = "0"
                    ' -1 and 0 act as flags; CBool turns -1 into True and 0 into False.
                    rowDatabase.Item("EnableEmailNotifications") = -1
                    rowDatabase.Item("EnableGroupNotifications") = 0
                    rowDatabase.Item("EnableNoShowNotifications") = 0
                    rowDatabase.Item("EnableServiceEventLogging") = -1
                    rowDatabase.Item("EmailFrom") = strEmailFrom
                    rowDatabase.Item("EmailFromInternal") = strEmailFromInternal
                    rowDatabase.Item("PaperSize") = strSOFormPaper
                    rowDatabase.Item("HighlightDays") = strHighlightDays
                    rowDatabase.Item("ShowPricing") = strShowPricing
                    rowDatabase.Item("ShowNotes") = 0
                    rowDatabase.Item("ShowSpecialInstructions") = 0
                    rowDatabase.Item("IgnoreNoShowNotificationsOnWeekends") = 0
                    dst.Tables(1).Rows.Add(rowDatabase)

                    ' The file is written and read back so dst matches what is on disk, with
                    ' column types inferred the same way as on any later load.
                    dst.AcceptChanges()
                    dst.WriteXml(strFile)
                    dst.Dispose()
                    dst = New DataSet("EmailNotification")
                    dst.ReadXml(strFile)
                End If

                ' Each block adds a missing column, sets 0 (or 25 for the port) in every row, and
                ' calls AcceptChanges so the new values are not left as pending edits.
                If Not dst.Tables(0).Columns.Contains("SMTPPort") Then
                    blnUpgraded = True
                    dst.Tables(0).Columns.Add("SMTPPort")
                    dst.AcceptChanges()
                    For Each dr As DataRow In dst.Tables(0).Rows
                        dr("SMTPPort") = 25
                    Next
                    dst.AcceptChanges()
                End If
                If Not dst.Tables(0).Columns.Contains("SMTPUseSSL") Then
                    blnUpgraded = True
                    dst.Tables(0).Columns.Add("SMTPUseSSL")
                    dst.AcceptChanges()
                    For Each dr As DataRow In dst.Tables(0).Rows
                        dr("SMTPUseSSL") = 0
                    Next
                    dst.AcceptChanges()
                End If
                If Not dst.Tables(1).Columns.Contains("EnableNoShowNotifications") Then
                    blnUpgraded = True
                    dst.Tables(1).Columns.Add("EnableNoShowNotifications")
                    dst.AcceptChanges()
                    For Each dr As DataRow In dst.Tables(1).Rows
                        dr("EnableNoShowNotifications") = 0
                    Next
                    dst.AcceptChanges()
                End If
                If Not dst.Tables(1).Columns.Contains("ShowNotes") Then
                    blnUpgraded = True
                    dst.Tables(1).Columns.Add("ShowNotes")
                    dst.AcceptChanges()
                    For Each dr As DataRow In dst.Tables(1).Rows
                        dr("ShowNotes") = 0
                    Next
                    dst.AcceptChanges()
                End If
                If Not dst.Tables(1).Columns.Contains("ShowSpecialInstructions") Then
                    blnUpgraded = True
                    dst.Tables(1).Columns.Add("ShowSpecialInstructions")
                    dst.AcceptChanges()
                    For Each dr As DataRow In dst.Tables(1).Rows
                        dr("ShowSpecialInstructions") = 0
                    Next
                    dst.AcceptChanges()
                End If
                If Not dst.Tables(1).Columns.Contains("IgnoreNoShowNotificationsOnWeekends") Then
                    blnUpgraded = True
                    dst.Tables(1).Columns.Add("IgnoreNoShowNotificationsOnWeekends")
                    dst.AcceptChanges()
                    For Each dr As DataRow In dst.Tables(1).Rows
                        dr("IgnoreNoShowNotificationsOnWeekends") = 0
                    Next
                    dst.AcceptChanges()
                End If

                ' The file is rewritten and reloaded only if at least one column was added.
                If blnUpgraded Then
                    dst.WriteXml(strFile)
                    dst.Dispose()
                    dst = New DataSet("EmailNotification")
                    dst.ReadXml(strFile)
                End If
            Else
                ' With no file, defaults are built and written at once, so the file exists even if
                ' the user later cancels. "server" and "database" are placeholder row values.
                dst = New DataSet("EmailNotification")

                dtb = dst.Tables.Add("SMTPSettings")
                dtb.Columns.Add("SMTPMode")
                dtb.Columns.Add("SMTPServer")
                dtb.Columns.Add("SMTPUserName")
                dtb.Columns.Add("SMTPPassword")
                dtb.Columns.Add("SMTPPort")
                dtb.Columns.Add("SMTPUseSSL")
                dtb.Columns.Add("EmailInterval")

                dtb = dst.Tables.Add("Database1")
                dtb.Columns.Add("Server")
                dtb.Columns.Add("Database")
                dtb.Columns.Add("ConnectionMode")
                dtb.Columns.Add("EnableEmailNotifications")
                dtb.Columns.Add("EnableGroupNotifications")
                dtb.Columns.Add("EnableNoShowNotifications")
                dtb.Columns.Add("EnableServiceEventLogging")
                dtb.Columns.Add("EmailFrom")
                dtb.Columns.Add("EmailFromInternal")
                dtb.Columns.Add("PaperSize")
                dtb.Columns.Add("HighlightDays")
                dtb.Columns.Add("ShowPricing")
                dtb.Columns.Add("ShowNotes")
                dtb.Columns.Add("ShowSpecialInstructions")
                dtb.Columns.Add("IgnoreNoShowNotificationsOnWeekends")

                Dim rowSMTPSettings As DataRow = dst.Tables(0).NewRow
                rowSMTPSettings.Item("SMTPMode") = 0
                rowSMTPSettings.Item("SMTPServer") = String.Empty
                rowSMTPSettings.Item("SMTPUserName") = String.Empty
                rowSMTPSettings.Item("SMTPPassword") = String.Empty
                rowSMTPSettings.Item("SMTPPort") = 25
                rowSMTPSettings.Item("SMTPUseSSL") = 0
                rowSMTPSettings.Item("EmailInterval") = 0
                dst.Tables(0).Rows.Add(rowSMTPSettings)

                Dim rowDatabase As DataRow = dst.Tables(1).NewRow
                rowDatabase.Item("Server") = "server"
                rowDatabase.Item("Database") = "database"
                rowDatabase.Item("ConnectionMode") = "0"
                rowDatabase.Item("EnableEmailNotifications") = -1
                rowDatabase.Item("EnableGroupNotifications") = 0
                rowDatabase.Item("EnableNoShowNotifications") = 0
                rowDatabase.Item("EnableServiceEventLogging") = -1
                rowDatabase.Item("EmailFrom") = String.Empty
                rowDatabase.Item("EmailFromInternal") = String.Empty
                rowDatabase.Item("PaperSize") = "Letter"
                rowDatabase.Item("HighlightDays") = 0
                rowDatabase.Item("ShowPricing") = 0
                rowDatabase.Item("ShowNotes") = 0
                rowDatabase.Item("ShowSpecialInstructions") = 0
                rowDatabase.Item("IgnoreNoShowNotificationsOnWeekends") = 0
                dst.Tables(1).Rows.Add(rowDatabase)

                dst.AcceptChanges()
                dst.WriteXml(strFile)
                dst.Dispose()
                dst = New DataSet("EmailNotification")
                dst.ReadXml(strFile)
            End If

            ' Only row 0 is shown. An empty SMTP table leaves the controls at their designer
            ' values.
            dtb = dst.Tables(0)
            If dtb.Rows.Count > 0 Then
                row = dtb.Rows(0)
                cboSMTPMode.SelectedValue = CInt(row.Item("SMTPMode"))
                txtSMTPServer.Text = CStr(row.Item("SMTPServer"))
                txtSMTPUserName.Text = CStr(row.Item("SMTPUserName"))
                ' Decrypt returns its input unchanged when decoding fails, so a stored value that
                ' is not valid ciphertext appears as the password text itself.
                If row.Item("SMTPPassword") <> String.Empty Then txtSMTPPassword.Text = Decrypt(CStr(row.Item("SMTPPassword")), KEY_64, IV_64)
                numSMTPPort.Value = CDec(row.Item("SMTPPort"))
                chkSMTPUseSSL.Checked = CBool(row.Item("SMTPUseSSL"))
                numInterval.Value = CDec(row.Item("EmailInterval"))
            End If

            dvwDatabases = New DataView
            dvwDatabases.Table = dst.Tables(1)
            dvwDatabases.Sort = "Server, Database"

            ' SelectionChangeCommitted fires only on user changes, so the panel is enabled here
            ' for a mode loaded from the file.
            If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
                pnlSMTPSpecific.Enabled = True
            End If

            ' Setting Checked fires chkUseGmail_CheckedChanged, which applies the preset and locks
            ' the related controls.
            If txtSMTPServer.Text = "smtp.gmail.com" Then chkUseGmail.Checked = True

            SetDatabaseList()

        Catch ex As Exception
            ' On OS major version 6 or later the message adds a hint about elevated permissions.
            If System.Environment.OSVersion.Version.Major >= 6 Then
                MessageBox.Show(ex.Message + vbCrLf + "This application should be executed with elevated permissions on Microsoft Windows Vista.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            blnError = True
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the view. Clearing RowFilter first undoes the narrowing done by edit
    ''' or delete, so every current row is listed in Server, Database order. The default row-state
    ''' filter leaves out deleted rows.
    ''' </summary>
    Private Sub SetDatabaseList()
        Try
            lvwDatabases.Items.Clear()
            dvwDatabases.RowFilter = String.Empty
            For Each drv As DataRowView In dvwDatabases
                Dim lvi As New ListViewItem(drv.Item("Server").ToString)
                lvi.SubItems.Add(drv.Item("Database").ToString)
                lvwDatabases.Items.Add(lvi)
            Next
            ' The header shows the row count, for example "Server (3)".
            lvwDatabases.Columns(0).Text = "Server (" & lvwDatabases.Items.Count & ")"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Update "

    Private Sub SaveSettings()
        SaveSettings(False)
    End Sub

    ''' <summary>
    ''' With blnUpgraded True the file is written but the form stays open; the parameterless
    ''' overload always passes False.
    ''' </summary>
    Private Sub SaveSettings(ByVal blnUpgraded As Boolean)
        Try
            If Not blnCancel Then
                ' Checks run in order (mode, then server, then credentials for the specific mode).
                ' The first failure is thrown, shown by the Catch, and nothing is written.
                If cboSMTPMode.SelectedIndex = -1 Then
                    cboSMTPMode.Focus()
                    Throw New Exception("SMTP Mode is required.")
                ElseIf txtSMTPServer.Text = String.Empty Then
                    Me.ActiveControl = txtSMTPServer
                    Throw New Exception("SMTP Server is required.")
                ElseIf CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
                    If txtSMTPUserName.Text = String.Empty Then Throw New Exception("User Name is required.")
                    If txtSMTPPassword.Text = String.Empty Then Throw New Exception("Password is required.")
                End If

                ' Assumes row 0 exists, which FillForm ensures for files it creates or converts.
                Dim rowSMTPSettings As DataRow = dst.Tables(0).Rows(0)
                rowSMTPSettings.Item("SMTPMode") = cboSMTPMode.SelectedValue
                rowSMTPSettings.Item("SMTPServer") = txtSMTPServer.Text
                rowSMTPSettings.Item("SMTPUserName") = txtSMTPUserName.Text
                ' Only the specific mode keeps a password, stored encrypted; Encrypt returns an
                ' empty string if encryption fails.
                If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
                    rowSMTPSettings.Item("SMTPPassword") = Encrypt(txtSMTPPassword.Text, KEY_64, IV_64)
                Else
                    rowSMTPSettings.Item("SMTPPassword") = String.Empty
                End If
                rowSMTPSettings.Item("SMTPPort") = numSMTPPort.Value
                rowSMTPSettings.Item("SMTPUseSSL") = chkSMTPUseSSL.Checked
                rowSMTPSettings.Item("EmailInterval") = numInterval.Value
                rowSMTPSettings.EndEdit()
                rowSMTPSettings = Nothing
            End If

            ' The schema is written this time, so the next ReadXml gets column definitions from
            ' the file instead of inferring them.
            dst.WriteXml(strFile, XmlWriteMode.WriteSchema)
            dst.Dispose()
            ' After a successful write dst is disposed and set to Nothing, so nothing may use dst
            ' after this point.
            dst = Nothing

            If Not blnUpgraded Then Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Runs on success and on error.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region " Database Management "

    Private Sub AddDatabase()
        Try
            ' AddNew creates a new row through the view on table 1, and that row is handed to
            ' NotificationDatabase. The list is refreshed only when the dialog returns OK.
            Dim notification As New NotificationDatabase(dvwDatabases.AddNew)
            Dim dlg As New frmNotificationDatabaseEdit(notification)
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then SetDatabaseList()
            dlg.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub EditDatabase()
        Try
            If lvwDatabases.SelectedItems.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.")
            Else
                ' The filter matches both Server and Database, with quotes doubled for the filter
                ' syntax: a server named O'Neil becomes 'O''Neil'. If two rows share the pair,
                ' only the first is edited. If none match, dvwDatabases(0) throws and the message
                ' is shown.
                dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"
                Dim notification As New NotificationDatabase
                Dim row As DataRowView = dvwDatabases(0)
                notification.Load(row)
                Dim dlg As New frmNotificationDatabaseEdit(notification)
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then SetDatabaseList()
                dlg.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub DeleteDatabase()
        Try
            If lvwDatabases.SelectedItems.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.")
            Else
                ' Answering No leaves the data untouched.
                If MessageBox.Show("Is it OK to delete this Database?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                Else
                    dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"
                    ' Delete marks the row deleted in dst; the row leaves the file only when
                    ' SaveSettings writes it.
                    If dvwDatabases.Count > 0 Then dvwDatabases(0).Delete()
                    SetDatabaseList()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Data "

#Region " View "

    ''' <summary>
    ''' Builds the combo's source in memory. Sorting by Description makes the display order differ
    ''' from the enum order, which is why index 0 maps to AuthenticatedSpecific. The view refuses
    ''' additions and deletions.
    ''' </summary>
    Private Function SMTPModes() As DataView
        Dim dtb As New DataTable("Data")
        Dim dvw As New DataView

        dtb.Columns.Add("Description", System.Type.GetType("System.String"))
        dtb.Columns.Add("ID", System.Type.GetType("System.Int32"))

        Dim row As DataRow

        row = dtb.NewRow
        row("Description") = "Unauthenticated"
        row("ID") = SMTPMode.Unauthenticated
        dtb.Rows.Add(row)

        row = dtb.NewRow
        row("Description") = "Authenticated (Specific)"
        row("ID") = SMTPMode.AuthenticatedSpecific
        dtb.Rows.Add(row)

        row = dtb.NewRow
        row("Description") = "Authenticated (Windows)"
        row("ID") = SMTPMode.AuthenticatedWindows
        dtb.Rows.Add(row)

        dvw.Table = dtb
        dvw.Sort = "Description"
        dvw.AllowNew = False
        dvw.AllowDelete = False

        Return dvw
    End Function

#End Region

#End Region

#Region " Encrypt / Decrypt "

    ''' <summary>
    ''' Decodes Base64, decrypts with DES through a CryptoStream, and reads the result as text. An
    ''' empty input returns empty. Any failure, such as bad Base64 or a wrong key, returns the input
    ''' as is.
    ''' </summary>
    Private Function Decrypt(ByVal strData As String, ByVal rgbKey As Byte(), ByVal rgbIV As Byte()) As String
        Try
            If strData = String.Empty Then Return String.Empty

            Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
            Dim inputByteArray As Byte() = Convert.FromBase64String(strData)
            Dim ms As New System.IO.MemoryStream(inputByteArray)
            Dim cs As New System.Security.Cryptography.CryptoStream(ms, des.CreateDecryptor(rgbKey, rgbIV), System.Security.Cryptography.CryptoStreamMode.Read)
            Dim sr As New System.IO.StreamReader(cs)

            Return sr.ReadToEnd()
        Catch ex As Exception
            Return strData
        End Try
    End Function

    ''' <summary>
    ''' Writes the text through a StreamWriter into a DES CryptoStream. FlushFinalBlock adds the
    ''' final padded block, then the bytes are Base64-encoded. GetBuffer is limited to Length so
    ''' unused buffer capacity is left out. Any failure returns an empty string.
    ''' </summary>
    Private Function Encrypt(ByVal strData As String, ByVal rgbKey As Byte(), ByVal rgbIV As Byte()) As String
        Try
            If strData = String.Empty Then Return String.Empty

            Dim DES As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim mStream As New System.IO.MemoryStream
            Dim cStream As New System.Security.Cryptography.CryptoStream(mStream, DES.CreateEncryptor(rgbKey, rgbIV), System.Security.Cryptography.CryptoStreamMode.Write)
            Dim sWriter As New System.IO.StreamWriter(cStream)

            sWriter.Write(strData)
            sWriter.Flush()
            cStream.FlushFinalBlock()
            mStream.Flush()

            Return Convert.ToBase64String(mStream.GetBuffer(), 0, Convert.ToInt32(mStream.Length))
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

#End Region

#End Region

End Class
