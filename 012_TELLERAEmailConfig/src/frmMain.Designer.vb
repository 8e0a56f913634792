Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lvwDatabases As System.Windows.Forms.ListView
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents cboSMTPMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtSMTPUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents colDatabase As System.Windows.Forms.ColumnHeader
    Friend WithEvents colServer As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlSMTPSpecific As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbDatabases As System.Windows.Forms.GroupBox
    Friend WithEvents gbSMTPSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numSMTPPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSMTPUseSSL As System.Windows.Forms.CheckBox
    Friend WithEvents chkUseGmail As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtSMTPServer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lvwDatabases = New System.Windows.Forms.ListView()
        Me.colServer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDatabase = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.cboSMTPMode = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox()
        Me.txtSMTPUserName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.pnlSMTPSpecific = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gbDatabases = New System.Windows.Forms.GroupBox()
        Me.gbSMTPSettings = New System.Windows.Forms.GroupBox()
        Me.chkUseGmail = New System.Windows.Forms.CheckBox()
        Me.chkSMTPUseSSL = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numSMTPPort = New System.Windows.Forms.NumericUpDown()
        Me.pnlSMTPSpecific.SuspendLayout()
        CType(Me.numInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatabases.SuspendLayout()
        Me.gbSMTPSettings.SuspendLayout()
        CType(Me.numSMTPPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.Location = New System.Drawing.Point(110, 46)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(204, 20)
        Me.txtSMTPServer.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "SMTP Server:"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(327, 441)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(243, 441)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        '
        'lvwDatabases
        '
        Me.lvwDatabases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwDatabases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colServer, Me.colDatabase})
        Me.lvwDatabases.FullRowSelect = True
        Me.lvwDatabases.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwDatabases.HideSelection = False
        Me.lvwDatabases.Location = New System.Drawing.Point(6, 19)
        Me.lvwDatabases.Name = "lvwDatabases"
        Me.lvwDatabases.Size = New System.Drawing.Size(306, 160)
        Me.lvwDatabases.TabIndex = 0
        Me.lvwDatabases.UseCompatibleStateImageBehavior = False
        Me.lvwDatabases.View = System.Windows.Forms.View.Details
        '
        'colServer
        '
        Me.colServer.Text = "Server"
        Me.colServer.Width = 150
        '
        'colDatabase
        '
        Me.colDatabase.Text = "Database"
        Me.colDatabase.Width = 150
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.Location = New System.Drawing.Point(318, 19)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "&New"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(318, 67)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        '
        'cboSMTPMode
        '
        Me.cboSMTPMode.Items.AddRange(New Object() {"Letter", "A4"})
        Me.cboSMTPMode.Location = New System.Drawing.Point(110, 19)
        Me.cboSMTPMode.Name = "cboSMTPMode"
        Me.cboSMTPMode.Size = New System.Drawing.Size(204, 21)
        Me.cboSMTPMode.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 23)
        Me.Label17.TabIndex = 122
        Me.Label17.Text = "Mode:"
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Location = New System.Drawing.Point(105, 31)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMTPPassword.Size = New System.Drawing.Size(204, 20)
        Me.txtSMTPPassword.TabIndex = 1
        '
        'txtSMTPUserName
        '
        Me.txtSMTPUserName.Location = New System.Drawing.Point(105, 5)
        Me.txtSMTPUserName.Name = "txtSMTPUserName"
        Me.txtSMTPUserName.Size = New System.Drawing.Size(204, 20)
        Me.txtSMTPUserName.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(1, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 23)
        Me.Label18.TabIndex = 126
        Me.Label18.Text = "Password:"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(1, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 23)
        Me.Label19.TabIndex = 125
        Me.Label19.Text = "User Name:"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.Location = New System.Drawing.Point(318, 43)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Edit"
        '
        'pnlSMTPSpecific
        '
        Me.pnlSMTPSpecific.Controls.Add(Me.txtSMTPPassword)
        Me.pnlSMTPSpecific.Controls.Add(Me.txtSMTPUserName)
        Me.pnlSMTPSpecific.Controls.Add(Me.Label18)
        Me.pnlSMTPSpecific.Controls.Add(Me.Label19)
        Me.pnlSMTPSpecific.Enabled = False
        Me.pnlSMTPSpecific.Location = New System.Drawing.Point(6, 150)
        Me.pnlSMTPSpecific.Name = "pnlSMTPSpecific"
        Me.pnlSMTPSpecific.Size = New System.Drawing.Size(385, 55)
        Me.pnlSMTPSpecific.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(171, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 23)
        Me.Label14.TabIndex = 132
        Me.Label14.Text = "minutes."
        '
        'numInterval
        '
        Me.numInterval.Location = New System.Drawing.Point(111, 207)
        Me.numInterval.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numInterval.Name = "numInterval"
        Me.numInterval.Size = New System.Drawing.Size(60, 20)
        Me.numInterval.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(7, 207)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "Email Interval:"
        '
        'gbDatabases
        '
        Me.gbDatabases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatabases.Controls.Add(Me.lvwDatabases)
        Me.gbDatabases.Controls.Add(Me.btnNew)
        Me.gbDatabases.Controls.Add(Me.btnDelete)
        Me.gbDatabases.Controls.Add(Me.btnEdit)
        Me.gbDatabases.Location = New System.Drawing.Point(4, 250)
        Me.gbDatabases.Name = "gbDatabases"
        Me.gbDatabases.Size = New System.Drawing.Size(398, 185)
        Me.gbDatabases.TabIndex = 1
        Me.gbDatabases.TabStop = False
        Me.gbDatabases.Text = "Databases"
        '
        'gbSMTPSettings
        '
        Me.gbSMTPSettings.Controls.Add(Me.chkUseGmail)
        Me.gbSMTPSettings.Controls.Add(Me.chkSMTPUseSSL)
        Me.gbSMTPSettings.Controls.Add(Me.Label1)
        Me.gbSMTPSettings.Controls.Add(Me.numSMTPPort)
        Me.gbSMTPSettings.Controls.Add(Me.Label17)
        Me.gbSMTPSettings.Controls.Add(Me.Label5)
        Me.gbSMTPSettings.Controls.Add(Me.Label14)
        Me.gbSMTPSettings.Controls.Add(Me.cboSMTPMode)
        Me.gbSMTPSettings.Controls.Add(Me.numInterval)
        Me.gbSMTPSettings.Controls.Add(Me.txtSMTPServer)
        Me.gbSMTPSettings.Controls.Add(Me.Label8)
        Me.gbSMTPSettings.Controls.Add(Me.pnlSMTPSpecific)
        Me.gbSMTPSettings.Location = New System.Drawing.Point(4, 8)
        Me.gbSMTPSettings.Name = "gbSMTPSettings"
        Me.gbSMTPSettings.Size = New System.Drawing.Size(396, 236)
        Me.gbSMTPSettings.TabIndex = 0
        Me.gbSMTPSettings.TabStop = False
        Me.gbSMTPSettings.Text = "SMTP Settings"
        '
        'chkUseGmail
        '
        Me.chkUseGmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseGmail.Location = New System.Drawing.Point(6, 71)
        Me.chkUseGmail.Name = "chkUseGmail"
        Me.chkUseGmail.Size = New System.Drawing.Size(120, 24)
        Me.chkUseGmail.TabIndex = 2
        Me.chkUseGmail.Text = "Use Gmail:"
        '
        'chkSMTPUseSSL
        '
        Me.chkSMTPUseSSL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSMTPUseSSL.Location = New System.Drawing.Point(6, 122)
        Me.chkSMTPUseSSL.Name = "chkSMTPUseSSL"
        Me.chkSMTPUseSSL.Size = New System.Drawing.Size(120, 24)
        Me.chkSMTPUseSSL.TabIndex = 4
        Me.chkSMTPUseSSL.Text = "Use SSL:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Port Number:"
        '
        'numSMTPPort
        '
        Me.numSMTPPort.Location = New System.Drawing.Point(111, 98)
        Me.numSMTPPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numSMTPPort.Name = "numSMTPPort"
        Me.numSMTPPort.Size = New System.Drawing.Size(60, 20)
        Me.numSMTPPort.TabIndex = 3
        Me.numSMTPPort.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(420, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbSMTPSettings)
        Me.Controls.Add(Me.gbDatabases)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELLERA Email Notification Configuration"
        Me.pnlSMTPSpecific.ResumeLayout(False)
        Me.pnlSMTPSpecific.PerformLayout()
        CType(Me.numInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatabases.ResumeLayout(False)
        Me.gbSMTPSettings.ResumeLayout(False)
        Me.gbSMTPSettings.PerformLayout()
        CType(Me.numSMTPPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
