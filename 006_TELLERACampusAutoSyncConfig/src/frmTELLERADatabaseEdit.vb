' Dialog that edits the TELLERADatabase object passed to its constructor. On load it copies the
' object's properties into the controls. Test Connection builds its own connection string from the
' controls and reports the result without changing anything. OK copies the controls into the
' object and calls its Save, closing with DialogResult OK on success. When Save throws, the
' message is shown and the control whose Tag matches SelectedFieldTag gets focus.
Option Explicit On

Imports System.Data.SqlClient

Public Class frmTELLERADatabaseEdit

    Private objCurrentDatabase As TELLERADatabase

    Private Const strUserName As String = "ENCRYPTED_SQL_USER_NAME"
    Private Const strPassword As String = "ENCRYPTED_SQL_PASSWORD"

    Public Sub New(objDatabase As TELLERADatabase)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        objCurrentDatabase = objDatabase

    End Sub

#Region "Event Procedures"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without setting DialogResult to OK, which only a successful SaveDatabase does.
        Me.Close()
    End Sub

    Private Sub frmTELLERADatabaseEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveDatabase()
    End Sub

    Private Sub btnTestConnection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestConnection.Click
        TestConnection()
    End Sub

#End Region

    Private Sub FillForm()
        Try

            txtServer.Text = objCurrentDatabase.Server
            txtDatabase.Text = objCurrentDatabase.Database
            ' A mode outside these two cases leaves the designer default checked, which is TELLERA
            ' Authentication.
            Select Case objCurrentDatabase.ConnectionMode
                Case TELLERADatabase.DatabaseConnectionMode.TELLERAAuthentication : rdoTELLERAAuthentication.Checked = True
                Case TELLERADatabase.DatabaseConnectionMode.WindowsAuthentication : rdoWindowsAuthentication.Checked = True
            End Select
            chkEnableServiceEventLogging.Checked = objCurrentDatabase.EnableServiceEventLogging
            ' Puts focus in the server box when the dialog opens.
            Me.ActiveControl = txtServer


        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub TestConnection()
        Dim objConnection As SqlConnection = Nothing
        Dim strConnection As String

        Try

            ' The Finally block restores the cursor on every exit, including the early Return for
            ' blank fields.
            Cursor.Current = Cursors.WaitCursor

            ' A blank server or database is reported as a failure without attempting to connect.
            If txtServer.Text = String.Empty OrElse txtDatabase.Text = String.Empty Then
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim blnConnected As Boolean = True

            ' Keep these two strings in step with TELLERADatabase.Connect, because Save uses that
            ' method to decide whether to accept the values.
            If rdoWindowsAuthentication.Checked = True Then
                strConnection = "Data Source=" & txtServer.Text _
                & ";Integrated Security=SSPI;Initial Catalog=" & txtDatabase.Text
            Else
                strConnection = "Server=" & txtServer.Text _
                    & ";Database=" & txtDatabase.Text _
                    & ";User ID=" & Functions.Decrypt(strUserName) _
                    & ";Password=" & Functions.Decrypt(strPassword) & ";"
            End If

            objConnection = New SqlConnection(strConnection)

            ' The connection is opened and closed at once. Any exception from Open counts as a
            ' failure, and its message is not shown.
            Try
                objConnection.Open()
                objConnection.Close()
            Catch ex As Exception
                blnConnected = False
            End Try

            objConnection.Dispose()
            objConnection = Nothing

            If blnConnected Then
                MessageBox.Show("Connected Successfully.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally

            Cursor.Current = Cursors.Default

        End Try
    End Sub

    Private Sub SaveDatabase()
        Try

            ' The object's properties change before Save validates them, so after a failed save
            ' followed by Cancel, the object holds the typed values while its row still holds the
            ' old ones.
            objCurrentDatabase.Server = txtServer.Text
            objCurrentDatabase.Database = txtDatabase.Text
            ' If neither button is checked, ConnectionMode keeps its previous value.
            If rdoTELLERAAuthentication.Checked Then
                objCurrentDatabase.ConnectionMode = TELLERADatabase.DatabaseConnectionMode.TELLERAAuthentication
            ElseIf rdoWindowsAuthentication.Checked Then
                objCurrentDatabase.ConnectionMode = TELLERADatabase.DatabaseConnectionMode.WindowsAuthentication
            End If
            objCurrentDatabase.EnableServiceEventLogging = chkEnableServiceEventLogging.Checked

            ' Save returns True or throws, so every rejection arrives in the Catch below.
            If objCurrentDatabase.Save() Then
                DialogResult = DialogResult.OK
                Close()
            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

            SetSelectedField()

        End Try
    End Sub

    Private Sub SetSelectedField()
        Try

            ' Only controls placed directly on tabDatabase are searched, and the first whose Tag
            ' equals SelectedFieldTag gets focus.
            For Each ctlControl As Control In tabDatabase.Controls
                If ctlControl.Tag = objCurrentDatabase.SelectedFieldTag Then
                    ' The tab is selected first because a control on a hidden tab page cannot take
                    ' focus.
                    tabNotificationDatabase.SelectedTab = tabDatabase
                    ctlControl.Focus()
                    Exit For
                End If
            Next

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

End Class
