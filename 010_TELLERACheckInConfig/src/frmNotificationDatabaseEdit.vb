' Edits a NotificationDatabase handed in by the caller. On load its server, database,
' authentication mode, event-logging flag and sender address are copied into the controls, and OK
' writes them back and calls Save. DialogResult is set to OK and the form closes only when Save
' returns True. A thrown error shows its message and focuses the control tagged by
' SelectedFieldTag. Test Connection builds a connection string from the controls alone and never
' touches the object.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient

Public Class frmNotificationDatabaseEdit

#Region " Fields "
    Private objCurrentDatabase As NotificationDatabase
    ''' <summary>
    ''' Setting Checked inside the radio handler raises CheckedChanged again, so this flag makes
    ''' those nested calls exit at once instead of recursing.
    ''' </summary>
    Private m_blnAuthenticationChanging As Boolean
#End Region

#Region " Constructor "

    Public Sub New(objDatabase As NotificationDatabase)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.objCurrentDatabase = objDatabase
    End Sub

#End Region

#Region " Form Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmNotificationDatabaseEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.FillForm()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. Whichever one raised the event is forced checked and
    ''' the other is cleared.
    ''' </summary>
    Private Sub rdoTELLERAAuthentication_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoWindowsAuthentication.CheckedChanged, rdoTELLERAAuthentication.CheckedChanged
        Try
            If Me.m_blnAuthenticationChanging Then Exit Sub

            Me.m_blnAuthenticationChanging = True

            Dim radAuth As RadioButton = DirectCast(sender, RadioButton)
            radAuth.Checked = True
            If sender Is Me.rdoTELLERAAuthentication Then
                Me.rdoWindowsAuthentication.Checked = False
            ElseIf sender Is Me.rdoWindowsAuthentication Then
                Me.rdoTELLERAAuthentication.Checked = False
            End If

            Me.m_blnAuthenticationChanging = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.SaveDatabase()
    End Sub

    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        Me.TestConnection()
    End Sub

#End Region

#Region " Class Methods "

    Private Sub FillForm()
        Try

            With Me.objCurrentDatabase
                Me.txtServer.Text = .Server
                Me.txtDatabase.Text = .Database

                ' If ConnectionMode matches neither case, both buttons stay unchecked.
                ' SaveDatabase then leaves ConnectionMode as it was, and TestConnection falls to
                ' the SQL-login branch.
                Select Case .ConnectionMode
                    Case NotificationDatabase.DatabaseConnectionMode.TELLERAAuthentication
                        Me.rdoTELLERAAuthentication.Checked = True
                    Case NotificationDatabase.DatabaseConnectionMode.WindowsAuthentication
                        Me.rdoWindowsAuthentication.Checked = True
                End Select

                Me.chkEnableServiceEventLogging.Checked = .EnableServiceEventLogging
                Me.txtFrom.Text = .EmailFrom
            End With

            Me.ActiveControl = Me.txtServer

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TestConnection()
        Try
            Cursor.Current = Cursors.WaitCursor

            ' With an empty server or database no connection is attempted, and the same failure
            ' message is shown.
            If Me.txtServer.Text = String.Empty OrElse Me.txtDatabase.Text = String.Empty Then
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If

            Dim strConnectionString As String
            Dim blnConnected As Boolean = True


            ' For example, server "SRV1" and database "Notify" give "Data Source=SRV1;Integrated
            ' Security=SSPI;Initial Catalog=Notify".
            If Me.rdoWindowsAuthentication.Checked Then
                strConnectionString = "Data Source=" + Me.txtServer.Text + ";" + _
                                      "Integrated Security=SSPI;" + _
                                      "Initial Catalog=" + Me.txtDatabase.Text
            Else
                ' User ID and password both pass through Functions.Decrypt, which returns its
                ' input unchanged whenever decryption throws.
                strConnectionString = "Server=" + Me.txtServer.Text + ";" + _
                                      "Database=" + Me.txtDatabase.Text + ";" + _
                                      "User ID=" + Functions.Decrypt("ZgM0QyQFAu4=") + ";" + _
                                      "Password=" + Functions.Decrypt(NotificationDatabase.DEFAULT_DATABASE_PASSWORD) + ";"
            End If

            Dim objConnection As New SqlConnection(strConnectionString)
            ' A failed Open is caught here so it is reported as "Connection Failed." rather than
            ' the outer handler's exception text.
            Try
                objConnection.Open()
                objConnection.Close()
            Catch ex As Exception
                blnConnected = False
            End Try

            ' Disposal runs whether or not Open succeeded, because the inner Try swallows the
            ' failure.
            objConnection.Dispose()
            objConnection = Nothing

            If blnConnected Then
                MessageBox.Show("Connected Successfully.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Finally also runs after the early Exit Sub above, so the wait cursor is always
            ' restored.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub SaveDatabase()
        Try
            With Me.objCurrentDatabase
                ' The object's properties are assigned before Save runs, so they already hold the
                ' form's values even if Save returns False or throws.
                .Server = Me.txtServer.Text
                .Database = Me.txtDatabase.Text

                If Me.rdoTELLERAAuthentication.Checked Then
                    .ConnectionMode = NotificationDatabase.DatabaseConnectionMode.TELLERAAuthentication
                ElseIf Me.rdoWindowsAuthentication.Checked Then
                    .ConnectionMode = NotificationDatabase.DatabaseConnectionMode.WindowsAuthentication
                End If

                .EnableServiceEventLogging = Me.chkEnableServiceEventLogging.Checked
                .EmailFrom = Me.txtFrom.Text

                ' When Save returns False, the form stays open and this method shows no message.
                If .Save Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.SetSelectedField()
        End Try
    End Sub

    Private Sub SetSelectedField()
        Try
            ' Only controls placed directly on tabDatabase are searched, and the first whose Tag
            ' equals SelectedFieldTag gets focus. If none matches, focus stays where it was.
            For Each objControl As Control In Me.tabDatabase.Controls
                If objControl.Tag = Me.objCurrentDatabase.SelectedFieldTag Then
                    Me.tabNotificationDatabase.SelectedTab = Me.tabDatabase
                    objControl.Focus()
                    Exit For
                End If
            Next objControl
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
