' Provides a dialog for editing one DeliveryDatabase's server, database, authentication mode,
' event-logging flag and sender address. The constructor stores the object, and Load copies its
' values into the controls through FillForm. OK copies the controls back and calls Save, closing
' with DialogResult.OK only when Save returns True. If saving throws, the form shows the message
' and focuses the control whose Tag matches SelectedFieldTag. Test Connection builds a connection
' string from the current control values and never touches the stored object.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class frmDeliveryDatabaseEdit
    ''' <summary>
    ''' This is the caller's object, edited in place, so values copied by SaveDatabase stay on it
    ''' even when Save fails or throws.
    ''' </summary>
    Private objCurrentDatabase As DeliveryDatabase
#Region " Private Methods "
    Private Sub FillForm()
        Try
            Me.txtServer.Text = Me.objCurrentDatabase.Server
            Me.txtDatabase.Text = Me.objCurrentDatabase.Database
            ' If ConnectionMode matches neither case, this code leaves both radio buttons as the
            ' designer set them.
            Select Case Me.objCurrentDatabase.ConnectionMode
                Case DeliveryDatabase.DatabaseConnectionMode.TELLERAAuthentication
                    Me.rdoTELLERAAuthentication.Checked = True
                Case DeliveryDatabase.DatabaseConnectionMode.WindowsAuthentication
                    Me.rdoWindowsAuthentication.Checked = True
            End Select
            Me.chkEnableServiceEventLogging.Checked = Me.objCurrentDatabase.EnableServiceEventLogging
            Me.txtFrom.Text = Me.objCurrentDatabase.EmailFrom
            Me.ActiveControl = Me.txtServer
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub TestConnection()
        Try
            Cursor.Current = Cursors.WaitCursor

            ' An empty server or database name is reported as a failure without attempting a
            ' connection.
            If Me.txtServer.Text = String.Empty OrElse Me.txtDatabase.Text = String.Empty Then
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim strConn As String
            Dim bConnected As Boolean = True

            ' Windows mode uses SSPI with the current process account, while the other mode
            ' supplies a SQL login whose user ID and password come from Functions.Decrypt.
            If Me.rdoWindowsAuthentication.Checked Then
                strConn = "Data Source=" & Me.txtServer.Text & ";Integrated Security=SSPI;Initial Catalog=" & Me.txtDatabase.Text
            Else
                strConn = "Server=" & Me.txtServer.Text & ";Database=" & Me.txtDatabase.Text & ";User ID=" & Functions.Decrypt("ZgM0QyQFAu4=") & ";Password=" & Functions.Decrypt("QouFU7F1EH6a1dMnsQK5Eh==") & ";"
            End If

            Dim connTest As New SqlConnection(strConn)
            ' Any exception from Open counts as a failure, and the user sees only the generic
            ' message, not the exception text.
            Try
                connTest.Open()
                connTest.Close()
            Catch ex As Exception
                bConnected = False
            End Try
            connTest.Dispose()
            connTest = Nothing

            If bConnected Then
                MessageBox.Show("Connected Successfully.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' This runs on the early Return above too, so the wait cursor is always reset.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub SaveDatabase()
        Try
            Me.objCurrentDatabase.Server = Me.txtServer.Text
            Me.objCurrentDatabase.Database = Me.txtDatabase.Text
            ' If neither button is checked, ConnectionMode keeps its previous value.
            If Me.rdoTELLERAAuthentication.Checked Then
                Me.objCurrentDatabase.ConnectionMode = DeliveryDatabase.DatabaseConnectionMode.TELLERAAuthentication
            ElseIf Me.rdoWindowsAuthentication.Checked Then
                Me.objCurrentDatabase.ConnectionMode = DeliveryDatabase.DatabaseConnectionMode.WindowsAuthentication
            End If
            Me.objCurrentDatabase.EnableServiceEventLogging = Me.chkEnableServiceEventLogging.Checked
            Me.objCurrentDatabase.EmailFrom = Me.txtFrom.Text
            ' When Save returns False the dialog stays open, and this method shows no message of
            ' its own.
            If Me.objCurrentDatabase.Save Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' An exception from Save brings the user to the offending field, as named by the
            ' object's SelectedFieldTag.
            SetSelectedField()
        End Try
    End Sub

    Private Sub SetSelectedField()
        Dim ctlTemp As Control
        Try
            ' Only direct children of tabDatabase are searched, so a control nested in a panel
            ' there is never matched, and a match also switches to that tab.
            For Each ctlTemp In Me.tabDatabase.Controls
                If ctlTemp.Tag = Me.objCurrentDatabase.SelectedFieldTag Then
                    tabDeliveryDatabase.SelectedTab = Me.tabDatabase
                    ctlTemp.Focus()
                    Exit For
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Constructors "
    Public Sub New(ByVal objDatabase As DeliveryDatabase)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        Me.objCurrentDatabase = objDatabase
    End Sub
#End Region
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub frmDeliveryDatabaseEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillForm()
    End Sub
    ''' <summary>
    ''' This flag blocks re-entry while the handler sets Checked on both buttons, since those
    ''' assignments raise CheckedChanged again.
    ''' </summary>
    Private bRadioChanging As Boolean
    ''' <summary>
    ''' For example, clicking Windows authentication sets the flag, checks it and unchecks TELLERA
    ''' authentication. The nested events then see the flag set and do nothing.
    ''' </summary>
    Private Sub rdoTELLERAAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTELLERAAuthentication.CheckedChanged, rdoWindowsAuthentication.CheckedChanged
        Try
            If Not Me.bRadioChanging Then
                Me.bRadioChanging = True
                CType(sender, RadioButton).Checked = True
                If sender Is Me.rdoTELLERAAuthentication Then
                    Me.rdoWindowsAuthentication.Checked = False
                ElseIf sender Is Me.rdoWindowsAuthentication Then
                    Me.rdoTELLERAAuthentication.Checked = False
                End If
                Me.bRadioChanging = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' SaveDatabase closes the form only on a successful Save.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.SaveDatabase()
    End Sub
    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        Me.TestConnection()
    End Sub
End Class
