<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTELLERADatabaseEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rdoTELLERAAuthentication As System.Windows.Forms.RadioButton
    Friend WithEvents rdoWindowsAuthentication As System.Windows.Forms.RadioButton
    Friend WithEvents tabNotificationDatabase As System.Windows.Forms.TabControl
    Friend WithEvents tabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents chkEnableServiceEventLogging As System.Windows.Forms.CheckBox
    Friend WithEvents btnTestConnection As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTELLERADatabaseEdit))
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.txtServer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.rdoTELLERAAuthentication = New System.Windows.Forms.RadioButton()
        Me.rdoWindowsAuthentication = New System.Windows.Forms.RadioButton()
        Me.tabNotificationDatabase = New System.Windows.Forms.TabControl()
        Me.tabDatabase = New System.Windows.Forms.TabPage()
        Me.btnTestConnection = New System.Windows.Forms.Button()
        Me.chkEnableServiceEventLogging = New System.Windows.Forms.CheckBox()
        Me.tabNotificationDatabase.SuspendLayout()
        Me.tabDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(188, 35)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(176, 20)
        Me.txtDatabase.TabIndex = 1
        Me.txtDatabase.Tag = "Database"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(188, 11)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(176, 20)
        Me.txtServer.TabIndex = 0
        Me.txtServer.Tag = "Server"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Database:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Server:"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(394, 177)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(474, 177)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'rdoTELLERAAuthentication
        '
        Me.rdoTELLERAAuthentication.Checked = True
        Me.rdoTELLERAAuthentication.Location = New System.Drawing.Point(374, 11)
        Me.rdoTELLERAAuthentication.Name = "rdoTELLERAAuthentication"
        Me.rdoTELLERAAuthentication.Size = New System.Drawing.Size(152, 24)
        Me.rdoTELLERAAuthentication.TabIndex = 2
        Me.rdoTELLERAAuthentication.TabStop = True
        Me.rdoTELLERAAuthentication.Text = "TELLERA Authentication"
        '
        'rdoWindowsAuthentication
        '
        Me.rdoWindowsAuthentication.Location = New System.Drawing.Point(374, 35)
        Me.rdoWindowsAuthentication.Name = "rdoWindowsAuthentication"
        Me.rdoWindowsAuthentication.Size = New System.Drawing.Size(152, 24)
        Me.rdoWindowsAuthentication.TabIndex = 3
        Me.rdoWindowsAuthentication.Text = "Windows Authentication"
        '
        'tabNotificationDatabase
        '
        Me.tabNotificationDatabase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabNotificationDatabase.Controls.Add(Me.tabDatabase)
        Me.tabNotificationDatabase.Location = New System.Drawing.Point(8, 8)
        Me.tabNotificationDatabase.Name = "tabNotificationDatabase"
        Me.tabNotificationDatabase.SelectedIndex = 0
        Me.tabNotificationDatabase.Size = New System.Drawing.Size(542, 161)
        Me.tabNotificationDatabase.TabIndex = 0
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.btnTestConnection)
        Me.tabDatabase.Controls.Add(Me.chkEnableServiceEventLogging)
        Me.tabDatabase.Controls.Add(Me.txtDatabase)
        Me.tabDatabase.Controls.Add(Me.rdoTELLERAAuthentication)
        Me.tabDatabase.Controls.Add(Me.rdoWindowsAuthentication)
        Me.tabDatabase.Controls.Add(Me.Label1)
        Me.tabDatabase.Controls.Add(Me.Label2)
        Me.tabDatabase.Controls.Add(Me.txtServer)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 22)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(534, 135)
        Me.tabDatabase.TabIndex = 0
        Me.tabDatabase.Text = "Database"
        '
        'btnTestConnection
        '
        Me.btnTestConnection.Location = New System.Drawing.Point(426, 63)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Size = New System.Drawing.Size(96, 23)
        Me.btnTestConnection.TabIndex = 6
        Me.btnTestConnection.TabStop = False
        Me.btnTestConnection.Text = "&Test Connection"
        '
        'chkEnableServiceEventLogging
        '
        Me.chkEnableServiceEventLogging.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEnableServiceEventLogging.Location = New System.Drawing.Point(8, 61)
        Me.chkEnableServiceEventLogging.Name = "chkEnableServiceEventLogging"
        Me.chkEnableServiceEventLogging.Size = New System.Drawing.Size(195, 24)
        Me.chkEnableServiceEventLogging.TabIndex = 6
        Me.chkEnableServiceEventLogging.Text = "Enable Service Event Logging:"
        '
        'frmTELLERADatabaseEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(556, 207)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabNotificationDatabase)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTELLERADatabaseEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELLERA Database"
        Me.tabNotificationDatabase.ResumeLayout(False)
        Me.tabDatabase.ResumeLayout(False)
        Me.tabDatabase.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
