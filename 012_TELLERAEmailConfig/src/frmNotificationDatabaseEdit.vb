' Edits the NotificationDatabase object handed to the constructor. On Load, FillForm copies its
' connection settings, notification flags and service-order display options into the controls. OK
' copies them back in SaveDatabase and calls Save, writing every property before Save runs. Test
' Connection builds a SQL Server connection string from the current text boxes and authentication
' choice, and tries to open it without touching the object. If saving throws, SetSelectedField
' uses the object's SelectedFieldTag to show the matching tab and focus that control.
Imports System.Data.SqlClient

Public Class frmNotificationDatabaseEdit

#Region "Class Members"
    ''' <summary>
    ''' The settings being edited. Only the constructor sets it; FillForm and SetSelectedField read
    ''' it and SaveDatabase writes to it.
    ''' </summary>
    Private objCurrentDatabase As NotificationDatabase
    ' The encrypted database password is held by no file; left empty here
    Private Const DATABASE_PASSWORD As String = ""
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Keeps the passed object but reads nothing from it until the Load event runs FillForm.
    ''' </summary>
    Public Sub New(ByVal objDatabase As NotificationDatabase)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        objCurrentDatabase = objDatabase
    End Sub

#End Region

#Region "Form Events"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmNotificationDatabaseEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()

    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons and keeps exactly one of them checked: the sender is
    ''' forced on and the other turned off. The Static flag survives between calls, so the
    ''' CheckedChanged events raised by these assignments return at once instead of recursing.
    ''' Example: clicking Windows sets it checked, then clears TELLERA; that re-enters this handler
    ''' with the flag True, and the handler does nothing.
    ''' </summary>
    Private Sub rdoTELLERAAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTELLERAAuthentication.CheckedChanged, rdoWindowsAuthentication.CheckedChanged
        Static bolProcessingEvent As Boolean
        Try
            If bolProcessingEvent = False Then
                bolProcessingEvent = True
                CType(sender, RadioButton).Checked = True
                If sender Is rdoTELLERAAuthentication Then
                    rdoWindowsAuthentication.Checked = False
                ElseIf sender Is rdoWindowsAuthentication Then
                    rdoTELLERAAuthentication.Checked = False
                End If
                bolProcessingEvent = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveDatabase()
    End Sub

    ''' <summary>
    ''' Runs on a committed selection and again when focus leaves the box. If the text matches no
    ''' list item (SelectedIndex -1), the box falls back to the first item.
    ''' </summary>
    Private Sub cboPaperSize_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPaperSize.SelectionChangeCommitted, cboPaperSize.Leave
        Try
            If cboPaperSize.SelectedIndex = -1 Then cboPaperSize.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestConnection.Click
        TestConnection()
    End Sub

    ''' <summary>
    ''' The weekend option can be used only while no-show notifications are on. When it is disabled
    ''' it is also cleared, so SaveDatabase stores False for IgnoreNoShowNotificationsOnWeekends.
    ''' </summary>
    Private Sub chkNoShowNotification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNoShowNotification.CheckedChanged
        Try
            chkNoShowIgnoreOnWeekends.Enabled = chkNoShowNotification.Checked
            If chkNoShowIgnoreOnWeekends.Enabled = False Then
                chkNoShowIgnoreOnWeekends.Checked = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Helper Methods"

    Private Sub FillForm()
        Try
            txtServer.Text = objCurrentDatabase.Server
            txtDatabase.Text = objCurrentDatabase.Database
            ' A ConnectionMode matching neither case leaves both radio buttons in their designer
            ' state.
            Select Case objCurrentDatabase.ConnectionMode
                Case NotificationDatabase.DatabaseConnectionMode.TELLERAAuthentication
                    rdoTELLERAAuthentication.Checked = True
                Case NotificationDatabase.DatabaseConnectionMode.WindowsAuthentication
                    rdoWindowsAuthentication.Checked = True
            End Select

            chkEmailNotification.Checked = objCurrentDatabase.EnableEmailNotifications
            chkGroupNotification.Checked = objCurrentDatabase.EnableGroupNotifications
            chkNoShowNotification.Checked = objCurrentDatabase.EnableNoShowNotifications
            ' This box is set after the no-show box, whose CheckedChanged handler may clear it, so
            ' the stored value is the one applied last.
            chkNoShowIgnoreOnWeekends.Checked = objCurrentDatabase.IgnoreNoShowNotificationsOnWeekends
            chkEnableServiceEventLogging.Checked = objCurrentDatabase.EnableServiceEventLogging
            txtFrom.Text = objCurrentDatabase.EmailFrom

            ' The stored paper size is applied through Text, not SelectedIndex, so it is matched
            ' by its string.
            cboPaperSize.Text = objCurrentDatabase.PaperSize
            ' NumericUpDown throws if the stored value lies outside its Minimum and Maximum. The
            ' Catch below then shows the message, and the remaining fields keep their designer
            ' values.
            numHighlightDays.Value = objCurrentDatabase.HightlightDays
            chkShowPricing.Checked = objCurrentDatabase.ShowPricing
            chkShowNotes.Checked = objCurrentDatabase.ShowNotes
            chkShowSpecialInstructions.Checked = objCurrentDatabase.ShowSpecialInstructions

            Me.ActiveControl = txtServer
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub TestConnection()
        Dim objConnection As SqlConnection
        Dim strConnection As String
        Dim bolConnected As Boolean = True
        Try
            Cursor.Current = Cursors.WaitCursor
            ' An empty server or database is reported as a failure without trying to connect.
            If txtServer.Text = String.Empty OrElse txtDatabase.Text = String.Empty Then
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If rdoWindowsAuthentication.Checked Then
                ' Integrated security connects as the Windows account running the program.
                strConnection = "Data Source=" & txtServer.Text & ";" & "Integrated Security=SSPI;" & "Initial Catalog=" & txtDatabase.Text
            Else
                ' Otherwise a SQL login is used, with the user ID and password both passed through
                ' Functions.Decrypt.
                strConnection = "Server=" & txtServer.Text & ";Database=" & txtDatabase.Text & ";User ID=" & Functions.Decrypt("ZgM0QyQFAu4=") & ";Password=" & Functions.Decrypt(DATABASE_PASSWORD) & ";"
            End If
            objConnection = New SqlConnection(strConnection)
            ' The inner Try turns any failure to open into the "Connection Failed" message rather
            ' than the exception text. Only an open followed by a close is tested.
            Try
                objConnection.Open()
                objConnection.Close()
            Catch exT As Exception
                bolConnected = False
            End Try
            objConnection.Dispose()
            objConnection = Nothing

            If bolConnected Then
                MessageBox.Show("Connected Successfully.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Connection Failed.", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Also runs on the early Exit Sub, so the wait cursor is always reset.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub SaveDatabase()
        Try
            objCurrentDatabase.Server = txtServer.Text
            objCurrentDatabase.Database = txtDatabase.Text
            If rdoTELLERAAuthentication.Checked Then
                objCurrentDatabase.ConnectionMode = NotificationDatabase.DatabaseConnectionMode.TELLERAAuthentication
            ElseIf rdoWindowsAuthentication.Checked Then
                objCurrentDatabase.ConnectionMode = NotificationDatabase.DatabaseConnectionMode.WindowsAuthentication
            End If

            objCurrentDatabase.EnableEmailNotifications = chkEmailNotification.Checked
            objCurrentDatabase.EnableGroupNotifications = chkGroupNotification.Checked
            objCurrentDatabase.EnableNoShowNotifications = chkNoShowNotification.Checked
            objCurrentDatabase.IgnoreNoShowNotificationsOnWeekends = chkNoShowIgnoreOnWeekends.Checked
            objCurrentDatabase.EnableServiceEventLogging = chkEnableServiceEventLogging.Checked
            objCurrentDatabase.EmailFrom = txtFrom.Text

            objCurrentDatabase.PaperSize = cboPaperSize.Text
            ' NumericUpDown.Value is a Decimal. Convert.ToInt32 rounds it to the nearest whole
            ' number, and halves go to the even neighbour.
            objCurrentDatabase.HightlightDays = Convert.ToInt32(numHighlightDays.Value)
            objCurrentDatabase.ShowPricing = chkShowPricing.Checked
            objCurrentDatabase.ShowNotes = chkShowNotes.Checked
            objCurrentDatabase.ShowSpecialInstructions = chkShowSpecialInstructions.Checked

            ' The dialog closes with OK only when Save returns True. On False the form stays open
            ' with the edits still in the controls.
            If objCurrentDatabase.Save Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Points the user at the field named by SelectedFieldTag after a failed save.
            SetSelectedField()
        End Try
    End Sub

    Private Sub SetSelectedField()
        Try
            Dim objCurrentControl As Control
            Dim bolFound As Boolean
            ' Only direct children of each tab page are compared, so a control nested inside a
            ' container on the page is not matched. The Database tab is searched before the
            ' Service Order tab, and the first control whose Tag equals SelectedFieldTag wins.
            For Each objCurrentControl In tabDatabase.Controls
                If objCurrentControl.Tag = objCurrentDatabase.SelectedFieldTag Then
                    tabNotificationDatabase.SelectedTab = tabDatabase
                    objCurrentControl.Focus()
                    bolFound = True
                    Exit For
                End If
            Next
            If bolFound = False Then
                For Each objCurrentControl In tabServiceOrderSettings.Controls
                    If objCurrentControl.Tag = objCurrentDatabase.SelectedFieldTag Then
                        tabNotificationDatabase.SelectedTab = tabServiceOrderSettings
                        objCurrentControl.Focus()
                        bolFound = True
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
