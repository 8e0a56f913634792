' A settings form for the TELLERAAutomatedReport service. On load it stops the service, then reads
' or creates an XML config file next to the executable into the shared DataSet dst. It then fills
' the SMTP controls and a list of server/database entries, shown through dvwDatabases over dst's
' second table. OK and Cancel both go through SaveSettings, which writes dst back, disposes it and
' closes the form. Closing then restarts the service, and blnError and blnCancel change how those
' steps behave.
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.IO
Imports System.ServiceProcess

Public Class frmMain

#Region " Enumerations "

	''' <summary>
	''' These values are stored as integers in the SMTPMode column and used as the combo box's
	''' ValueMember, so renumbering them changes the meaning of existing config files.
	''' </summary>
	Private Enum SMTPMode
		Unauthenticated = 0
		AuthenticatedSpecific = 1
		AuthenticatedWindows = 2
	End Enum

#End Region

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#Region "Declarations"

	''' <summary>
	''' strFile is set in FillForm. Tables(0) of dst holds the single SMTP row and Tables(1) holds
	''' the database list; later code relies on that table order.
	''' </summary>
	Dim strFile As String
	Dim svcAutomatedReport As ServiceController
	Dim dst As New DataSet("AutomatedReportDelivery")
	Dim dvwDatabases As DataView
	''' <summary>
	''' blnCancel makes SaveSettings skip validation and copying control values, but it still writes
	''' the file. blnError suppresses the "did not stop" message in frmMain_Closing.
	''' </summary>
	Dim blnCancel As Boolean
	Dim blnError As Boolean

	' Placeholder key and IV; replace with the deployment's own values
	Dim KEY_64() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}
	''' <summary>
	''' Encrypt and Decrypt use this same key and IV pair. Changing either leaves stored passwords
	''' undecryptable, and Decrypt then shows the stored Base64 text instead.
	''' </summary>
	Dim IV_64() As Byte = {8, 7, 6, 5, 4, 3, 2, 1}

#End Region

	Private Sub FillForm()
		Try
			Dim tblSMTPSettings As DataTable
			Dim rowSMTPSettings As DataRow

			' Stop service if running
			svcAutomatedReport = New ServiceController("TELLERAAutomatedReport")

			' This Try is separate so a failed stop still lets the form load; the failure shows up
			' again at close, when the status is not Stopped.
			Try
				' CanStop is False when the service is not running, so the stop is skipped and
				' Closing will later start it.
				If svcAutomatedReport.CanStop Then
					svcAutomatedReport.Stop()
					svcAutomatedReport.WaitForStatus(ServiceControllerStatus.Stopped)
				End If
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
			End Try

			' Load SMTP mode dropdowns
			cboSMTPMode.DataSource = SMTPModes()
			cboSMTPMode.DisplayMember = "Description"
			cboSMTPMode.ValueMember = "ID"

			' Get config file full path
			strFile = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.CodeBase).Replace("file:\", String.Empty).Replace("file:", String.Empty), "AutomatedReportDelivery.Config")

			' The path strFile uses comes from the assembly CodeBase URI; the Replace calls strip
			' the "file:" scheme left in the directory string.
			If File.Exists(strFile) Then

				' Load existing settings into DataSet
				dst.ReadXml(strFile)

			Else

				' Build blank dst if no config file exists
				dst = New DataSet("AutomatedReportDelivery")

				' Build SMTPSettings table
				With dst.Tables.Add("SMTPSettings")
					.Columns.Add("SMTPMode")
					.Columns.Add("SMTPServer")
					.Columns.Add("SMTPUserName")
					.Columns.Add("SMTPPassword")
					.Columns.Add("SMTPPort")
					.Columns.Add("SMTPUseSSL")
				End With


				' Build Database1 (phase 1 which becomes Databases) table
				With dst.Tables.Add("Database1")
					' Columns are added without a type, so every value, including the numbers set
					' below, is stored and written as a string.
					.Columns.Add("Server")
					.Columns.Add("Database")
					.Columns.Add("ConnectionMode")
					.Columns.Add("EnableServiceEventLogging")
					.Columns.Add("EmailFrom")
					.Columns.Add("EmailFromInternal")
				End With

				' Create SMTPSettings row
				Dim drSMTPSettings As DataRow = dst.Tables(0).NewRow()
				drSMTPSettings("SMTPMode") = 0
				drSMTPSettings("SMTPServer") = String.Empty
				drSMTPSettings("SMTPUserName") = String.Empty
				drSMTPSettings("SMTPPassword") = String.Empty
				drSMTPSettings("SMTPPort") = 25
				drSMTPSettings("SMTPUseSSL") = 0
				dst.Tables(0).Rows.Add(drSMTPSettings)

				' Create initial dummy row
				Dim drDatabase1 As DataRow = dst.Tables(1).NewRow()
				drDatabase1("Server") = "server"
				drDatabase1("Database") = "database"
				drDatabase1("ConnectionMode") = "0"
				' -1 stored as "-1" converts to True under VB Boolean conversion.
				drDatabase1("EnableServiceEventLogging") = -1
				drDatabase1("EmailFrom") = String.Empty
				drDatabase1("EmailFromInternal") = String.Empty
				dst.Tables(1).Rows.Add(drDatabase1)

				dst.AcceptChanges()

				' Save file to disk so initial schema is retained
				dst.WriteXml(strFile)
				dst.Dispose()

				' Re-read file from disk
				dst = New DataSet("AutomatedReportDelivery")
				dst.ReadXml(strFile)

			End If

			tblSMTPSettings = dst.Tables(0)

			' Fill out SMTP specific panel
			If tblSMTPSettings.Rows.Count > 0 Then
				rowSMTPSettings = tblSMTPSettings.Rows(0)

				' CInt turns the stored text, for example "1", into the ID matched against the
				' combo's ValueMember.
				cboSMTPMode.SelectedValue = CInt(rowSMTPSettings("SMTPMode"))
				txtSMTPServer.Text = CType(rowSMTPSettings("SMTPServer"), String)
				txtSMTPUserName.Text = CType(rowSMTPSettings("SMTPUserName"), String)

				' The password is stored as Base64 ciphertext; an empty value skips Decrypt and
				' leaves the box blank.
				If rowSMTPSettings("SMTPPassword") <> String.Empty Then txtSMTPPassword.Text = Decrypt(rowSMTPSettings("SMTPPassword"), KEY_64, IV_64)

				numSMTPPort.Value = CType(rowSMTPSettings("SMTPPort"), Decimal)
				' Both "0" (written for a new file) and "True"/"False" (written by SaveSettings)
				' convert to Boolean here.
				chkSMTPUseSSL.Checked = CType(rowSMTPSettings("SMTPUseSSL"), Boolean)

			End If

			dvwDatabases = New DataView()
			dvwDatabases.Table = dst.Tables(1)

			' Default sort
			dvwDatabases.Sort = "Server, Database"

			If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then pnlSMTPSpecific.Enabled = True

			' Setting Checked raises chkUseGmail_CheckedChanged, which locks the server, mode,
			' port and SSL controls.
			If txtSMTPServer.Text = "smtp.gmail.com" Then chkUseGmail.Checked = True

			SetDatabaseList()

		Catch ex As Exception

			' Major version 6 or later gets an extra hint about elevated permissions. blnError is
			' set before Close so Closing skips the service-status message.
			If Environment.OSVersion.Version.Major >= 6 Then
				MessageBox.Show(ex.Message & vbCrLf & "This application should be executed with elevated permissions on Microsoft Windows Vista.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
			Else
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
			End If

			blnError = True
			Me.Close()

		End Try

	End Sub

	''' <summary>
	''' Builds the mode list for the combo box. Because it is sorted by Description, the order is
	''' Authenticated (Specific), Authenticated (Windows), Unauthenticated, so index 0 is
	''' AuthenticatedSpecific, not Unauthenticated.
	''' </summary>
	Private Function SMTPModes() As DataView
		Dim tbl As New DataTable("Data")
		Dim dvw As New DataView()
		Dim row As DataRow

		tbl.Columns.Add("Description", Type.GetType("System.String"))
		tbl.Columns.Add("ID", Type.GetType("System.Int32"))

		row = tbl.NewRow()
		row("Description") = "Unauthenticated"
		row("ID") = SMTPMode.Unauthenticated
		tbl.Rows.Add(row)

		row = tbl.NewRow()
		row("Description") = "Authenticated (Specific)"
		row("ID") = SMTPMode.AuthenticatedSpecific
		tbl.Rows.Add(row)

		row = tbl.NewRow()
		row("Description") = "Authenticated (Windows)"
		row("ID") = SMTPMode.AuthenticatedWindows
		tbl.Rows.Add(row)

		dvw.Table = tbl
		dvw.Sort = "Description"
		dvw.AllowNew = False
		dvw.AllowDelete = False

		Return dvw

	End Function

	''' <summary>
	''' Reverses Encrypt: Base64 decode, then DES decrypt with the given key and IV, then read as
	''' text. Any failure returns strData unchanged, so a non-Base64 value is shown as typed.
	''' </summary>
	Private Function Decrypt(ByVal strData As String, ByVal rgbKey() As Byte, ByVal rgbIV() As Byte) As String

		Try

			If strData = String.Empty Then

				Return String.Empty

			Else

				' Create instance of DES crypto provider
				Dim des As New DESCryptoServiceProvider()

				' Convert the text to a series of bytes 
				Dim byteData() As Byte = Convert.FromBase64String(strData)

				' Create a stream to read the encrypted data into
				Dim memStream As New MemoryStream(byteData)

				' Create a stream to decrypt the data
				Dim cryptStream As New CryptoStream(memStream, des.CreateDecryptor(rgbKey, rgbIV), CryptoStreamMode.Read)
				Dim sReader As New StreamReader(cryptStream)

				Return sReader.ReadToEnd
			End If

		Catch ex As Exception

			Return strData

		End Try

	End Function

	''' <summary>
	''' Writes the text as UTF-8 through a DES encryptor and returns Base64. With padding to 8-byte
	''' blocks, a 5-character ASCII password becomes 8 bytes and 12 Base64 characters, and an
	''' 8-character one becomes 16 bytes and 24 characters. Any failure returns an empty string,
	''' which SaveSettings stores as the password.
	''' </summary>
	Private Function Encrypt(ByVal strData As String, ByVal rgbKey() As Byte, ByVal rgbIV() As Byte) As String

		Try

			If strData = String.Empty Then

				Return String.Empty

			Else

				' Create instance of DES crypto provider
				Dim objDES As New DESCryptoServiceProvider()

				' Create a stream to save the encrypted data to
				Dim objMemStream As New MemoryStream()

				' Create a stream to encrypt the data
				Dim objCryptStream As New CryptoStream(objMemStream, objDES.CreateEncryptor(rgbKey, rgbIV), CryptoStreamMode.Write)
				Dim objStreamWriter As New StreamWriter(objCryptStream)

				' Encrypt text and save it to memory
				objStreamWriter.Write(strData)

				' Make sure that all of the encrypted data is written to memory
				objStreamWriter.Flush()
				' FlushFinalBlock writes the padded last block; without it the tail of the
				' ciphertext would be missing and Decrypt would fail.
				objCryptStream.FlushFinalBlock()
				objMemStream.Flush()

				' Return the encrypted data from memory as an encoded string
				Dim MyBuffer() As Byte = objMemStream.GetBuffer()
				' GetBuffer returns the whole internal buffer, which can be longer than the data,
				' so only Length bytes are encoded.
				Dim MyLength As Integer = Convert.ToInt32(objMemStream.Length)
				Return Convert.ToBase64String(MyBuffer, 0, MyLength)

			End If

		Catch ex As Exception

			Return String.Empty

		End Try

	End Function

	Private Sub SetDatabaseList()

		Try

			Dim rvw As DataRowView
			Dim item As ListViewItem

			lvwDatabases.Items.Clear()

			' EditDatabase and DeleteDatabase leave a single-row filter on the shared view, so it
			' is cleared before listing all rows.
			dvwDatabases.RowFilter = String.Empty

			For Each rvw In dvwDatabases
				item = New ListViewItem(rvw("Server").ToString)
				item.SubItems.Add(rvw("Database").ToString)
				lvwDatabases.Items.Add(item)
			Next

			lvwDatabases.Columns(0).Text = "Server (" & lvwDatabases.Items.Count & ")"

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
		End Try

	End Sub

	Private Sub SaveSettings()
		SaveSettings(False)
	End Sub

	Private Sub SaveSettings(ByVal blnUpgraded As Boolean)

		Try

			If blnCancel = False Then

				Dim rowSMTPSettings As DataRow

				' Validation failures are thrown so the Catch below shows them and the form stays
				' open with focus on the field.
				If cboSMTPMode.SelectedIndex = -1 Then
					cboSMTPMode.Focus()
					Throw New Exception("SMTP Mode is required.")
				End If

				If txtSMTPServer.Text = String.Empty Then
					Me.ActiveControl = txtSMTPServer
					Throw New Exception("SMTP Server is required.")
				End If

				If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
					If txtSMTPUserName.Text = String.Empty Then Throw New Exception("User Name is required.")
					If txtSMTPPassword.Text = String.Empty Then Throw New Exception("Password is required.")
				End If

				' This assumes the SMTP row created or loaded by FillForm exists; Rows(0) throws
				' if the table is empty.
				rowSMTPSettings = dst.Tables(0).Rows(0)
				rowSMTPSettings("SMTPMode") = cboSMTPMode.SelectedValue
				rowSMTPSettings("SMTPServer") = txtSMTPServer.Text
				rowSMTPSettings("SMTPUserName") = txtSMTPUserName.Text

				If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
					rowSMTPSettings("SMTPPassword") = Encrypt(txtSMTPPassword.Text, KEY_64, IV_64)
				Else
					rowSMTPSettings("SMTPPassword") = String.Empty
				End If

				rowSMTPSettings("SMTPPort") = numSMTPPort.Value
				rowSMTPSettings("SMTPUseSSL") = chkSMTPUseSSL.Checked

				rowSMTPSettings.EndEdit()
				rowSMTPSettings = Nothing

			End If


			' Writing the schema keeps the column definitions on the next ReadXml. After this dst
			' is Nothing, so the form must close before anything reads it again.
			dst.WriteXml(strFile, XmlWriteMode.WriteSchema)
			dst.Dispose()
			dst = Nothing

			' Close raises frmMain_Closing, which restarts the service.
			If blnUpgraded = False Then Me.Close()

		Catch ex As Exception

			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

		Finally

			Cursor.Current = Cursors.Default

		End Try

	End Sub

	Private Sub AddDatabase()

		Try

			' AddNew adds a row to the shared view's table; the list is refreshed only when the
			' dialog returns OK.
			Dim row As DeliveryDatabase = New DeliveryDatabase(dvwDatabases.AddNew)
			Dim edit As New frmDeliveryDatabaseEdit(row)

			If edit.ShowDialog() = DialogResult.OK Then SetDatabaseList()

			edit.Dispose()

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
		End Try

	End Sub

	Private Sub EditDatabase()

		Try

			If lvwDatabases.SelectedItems.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.")

			' Single quotes are doubled for the filter syntax, so the server O'Brien becomes
			' 'O''Brien'. If several rows share a server and database, only the first matching row
			' is used.
			dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"

			Dim row As New DeliveryDatabase()
			' dvwDatabases(0) throws if the filter matched nothing; the Catch shows that message.
			row.Load(dvwDatabases(0))
			Dim edit As New frmDeliveryDatabaseEdit(row)

			If edit.ShowDialog() = DialogResult.OK Then SetDatabaseList()

			edit.Dispose()

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
		End Try

	End Sub

	Private Sub DeleteDatabase()

		Try

			If lvwDatabases.SelectedItems.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.")

			If MessageBox.Show("Is it OK to delete this Database?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

			dvwDatabases.RowFilter = "Server = '" & lvwDatabases.SelectedItems(0).Text.Replace("'", "''") & "' AND Database = '" & lvwDatabases.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'"

			' The Count check makes a missing row a silent no-op. The delete happens in memory and
			' is written to the file only by SaveSettings.
			If dvwDatabases.Count > 0 Then dvwDatabases(0).Delete()

			SetDatabaseList()

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
		End Try

	End Sub


#Region "Form Event Handlers"

	Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		FillForm()
	End Sub

	Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing

		Try

			If Not svcAutomatedReport Is Nothing Then
				' A service that was stopped at load, or stopped by FillForm, is started here. Any
				' other status means the stop failed, and that is reported unless FillForm already
				' failed.
				If svcAutomatedReport.Status = ServiceControllerStatus.Stopped Then
					svcAutomatedReport.Start()
					svcAutomatedReport.WaitForStatus(ServiceControllerStatus.Running)
				ElseIf blnError = False Then
					Throw New Exception("Attempting to Start Service. Service did not stop successfully.")
				End If
			End If

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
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

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		' Cancel still passes through SaveSettings, which writes the file and closes the form, but
		' it skips the control checks.
		blnCancel = True
		SaveSettings()
	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		SaveSettings()
	End Sub

	Private Sub cboSMTPMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSMTPMode.SelectionChangeCommitted, cboSMTPMode.Leave

		Try

			' Because of the Description sort, falling back to index 0 selects
			' AuthenticatedSpecific.
			If cboSMTPMode.SelectedIndex = -1 Then cboSMTPMode.SelectedIndex = 0

			If CInt(cboSMTPMode.SelectedValue) = SMTPMode.AuthenticatedSpecific Then
				pnlSMTPSpecific.Enabled = True

			Else
				' Clearing these boxes means a later switch back to the specific mode needs new
				' credentials, and SaveSettings stores an empty password for other modes.
				txtSMTPUserName.Text = String.Empty
				txtSMTPPassword.Text = String.Empty
				pnlSMTPSpecific.Enabled = False

			End If

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
		End Try

	End Sub

	Private Sub chkUseGmail_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseGmail.CheckedChanged
		Try

			If chkUseGmail.Checked Then
				' Setup
				txtSMTPServer.Text = "smtp.gmail.com"
				txtSMTPServer.Enabled = False
				cboSMTPMode.SelectedValue = CInt(SMTPMode.AuthenticatedSpecific)
				cboSMTPMode.Enabled = False
				pnlSMTPSpecific.Enabled = True
				numSMTPPort.Value = 587
				numSMTPPort.Enabled = False
				chkSMTPUseSSL.Checked = True
				chkSMTPUseSSL.Enabled = False

			ElseIf numSMTPPort.Enabled = False Then
				' Checkbox was unchecked & was in gmail mode so reset to default

				' Setup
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

		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
		End Try
	End Sub


#End Region

End Class
