<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotificationDatabaseEdit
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
    Friend WithEvents chkGroupNotification As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmailNotification As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowPricing As System.Windows.Forms.CheckBox
    Friend WithEvents cboPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numHighlightDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkEnableServiceEventLogging As System.Windows.Forms.CheckBox
    Friend WithEvents tabServiceOrderSettings As System.Windows.Forms.TabPage
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkNoShowNotification As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowSpecialInstructions As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowNotes As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoShowIgnoreOnWeekends As System.Windows.Forms.CheckBox
    Friend WithEvents btnTestConnection As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotificationDatabaseEdit))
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
        Me.chkNoShowIgnoreOnWeekends = New System.Windows.Forms.CheckBox()
        Me.chkNoShowNotification = New System.Windows.Forms.CheckBox()
        Me.btnTestConnection = New System.Windows.Forms.Button()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkEnableServiceEventLogging = New System.Windows.Forms.CheckBox()
        Me.chkGroupNotification = New System.Windows.Forms.CheckBox()
        Me.chkEmailNotification = New System.Windows.Forms.CheckBox()
        Me.tabServiceOrderSettings = New System.Windows.Forms.TabPage()
        Me.chkShowSpecialInstructions = New System.Windows.Forms.CheckBox()
        Me.chkShowNotes = New System.Windows.Forms.CheckBox()
        Me.chkShowPricing = New System.Windows.Forms.CheckBox()
        Me.cboPaperSize = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numHighlightDays = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tabNotificationDatabase.SuspendLayout()
        Me.tabDatabase.SuspendLayout()
        Me.tabServiceOrderSettings.SuspendLayout()
        CType(Me.numHighlightDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(255, 29)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(198, 20)
        Me.txtDatabase.TabIndex = 1
        Me.txtDatabase.Tag = "Database"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(255, 5)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(198, 20)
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
        Me.btnOK.Location = New System.Drawing.Point(497, 256)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(577, 256)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'rdoTELLERAAuthentication
        '
        Me.rdoTELLERAAuthentication.Checked = True
        Me.rdoTELLERAAuthentication.Location = New System.Drawing.Point(463, 5)
        Me.rdoTELLERAAuthentication.Name = "rdoTELLERAAuthentication"
        Me.rdoTELLERAAuthentication.Size = New System.Drawing.Size(152, 24)
        Me.rdoTELLERAAuthentication.TabIndex = 2
        Me.rdoTELLERAAuthentication.TabStop = True
        Me.rdoTELLERAAuthentication.Text = "TELLERA Authentication"
        '
        'rdoWindowsAuthentication
        '
        Me.rdoWindowsAuthentication.Location = New System.Drawing.Point(463, 29)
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
        Me.tabNotificationDatabase.Controls.Add(Me.tabServiceOrderSettings)
        Me.tabNotificationDatabase.Location = New System.Drawing.Point(8, 8)
        Me.tabNotificationDatabase.Name = "tabNotificationDatabase"
        Me.tabNotificationDatabase.SelectedIndex = 0
        Me.tabNotificationDatabase.Size = New System.Drawing.Size(645, 240)
        Me.tabNotificationDatabase.TabIndex = 0
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.chkNoShowIgnoreOnWeekends)
        Me.tabDatabase.Controls.Add(Me.chkNoShowNotification)
        Me.tabDatabase.Controls.Add(Me.btnTestConnection)
        Me.tabDatabase.Controls.Add(Me.txtFrom)
        Me.tabDatabase.Controls.Add(Me.Label7)
        Me.tabDatabase.Controls.Add(Me.chkEnableServiceEventLogging)
        Me.tabDatabase.Controls.Add(Me.chkGroupNotification)
        Me.tabDatabase.Controls.Add(Me.chkEmailNotification)
        Me.tabDatabase.Controls.Add(Me.txtDatabase)
        Me.tabDatabase.Controls.Add(Me.rdoTELLERAAuthentication)
        Me.tabDatabase.Controls.Add(Me.rdoWindowsAuthentication)
        Me.tabDatabase.Controls.Add(Me.Label1)
        Me.tabDatabase.Controls.Add(Me.Label2)
        Me.tabDatabase.Controls.Add(Me.txtServer)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 22)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(637, 214)
        Me.tabDatabase.TabIndex = 0
        Me.tabDatabase.Text = "Database"
        '
        'chkNoShowIgnoreOnWeekends
        '
        Me.chkNoShowIgnoreOnWeekends.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNoShowIgnoreOnWeekends.Enabled = False
        Me.chkNoShowIgnoreOnWeekends.Location = New System.Drawing.Point(275, 187)
        Me.chkNoShowIgnoreOnWeekends.Name = "chkNoShowIgnoreOnWeekends"
        Me.chkNoShowIgnoreOnWeekends.Size = New System.Drawing.Size(145, 24)
        Me.chkNoShowIgnoreOnWeekends.TabIndex = 119
        Me.chkNoShowIgnoreOnWeekends.Text = "Disable On Weekends:"
        Me.chkNoShowIgnoreOnWeekends.Visible = False
        '
        'chkNoShowNotification
        '
        Me.chkNoShowNotification.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNoShowNotification.Location = New System.Drawing.Point(8, 187)
        Me.chkNoShowNotification.Name = "chkNoShowNotification"
        Me.chkNoShowNotification.Size = New System.Drawing.Size(261, 24)
        Me.chkNoShowNotification.TabIndex = 5
        Me.chkNoShowNotification.Text = "Enable No Show Notification (Workplace Only):"
        Me.chkNoShowNotification.Visible = False
        '
        'btnTestConnection
        '
        Me.btnTestConnection.Location = New System.Drawing.Point(463, 55)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Size = New System.Drawing.Size(96, 23)
        Me.btnTestConnection.TabIndex = 6
        Me.btnTestConnection.TabStop = False
        Me.btnTestConnection.Text = "&Test Connection"
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(255, 83)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(198, 20)
        Me.txtFrom.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(164, 23)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Email From:"
        '
        'chkEnableServiceEventLogging
        '
        Me.chkEnableServiceEventLogging.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEnableServiceEventLogging.Location = New System.Drawing.Point(8, 159)
        Me.chkEnableServiceEventLogging.Name = "chkEnableServiceEventLogging"
        Me.chkEnableServiceEventLogging.Size = New System.Drawing.Size(261, 24)
        Me.chkEnableServiceEventLogging.TabIndex = 6
        Me.chkEnableServiceEventLogging.Text = "Enable Service Event Logging:"
        '
        'chkGroupNotification
        '
        Me.chkGroupNotification.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGroupNotification.Location = New System.Drawing.Point(8, 133)
        Me.chkGroupNotification.Name = "chkGroupNotification"
        Me.chkGroupNotification.Size = New System.Drawing.Size(261, 24)
        Me.chkGroupNotification.TabIndex = 4
        Me.chkGroupNotification.Text = "Enable Group Notification:"
        '
        'chkEmailNotification
        '
        Me.chkEmailNotification.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailNotification.Location = New System.Drawing.Point(8, 109)
        Me.chkEmailNotification.Name = "chkEmailNotification"
        Me.chkEmailNotification.Size = New System.Drawing.Size(261, 24)
        Me.chkEmailNotification.TabIndex = 3
        Me.chkEmailNotification.Text = "Enable Email Notification:"
        '
        'tabServiceOrderSettings
        '
        Me.tabServiceOrderSettings.Controls.Add(Me.chkShowSpecialInstructions)
        Me.tabServiceOrderSettings.Controls.Add(Me.chkShowNotes)
        Me.tabServiceOrderSettings.Controls.Add(Me.chkShowPricing)
        Me.tabServiceOrderSettings.Controls.Add(Me.cboPaperSize)
        Me.tabServiceOrderSettings.Controls.Add(Me.Label12)
        Me.tabServiceOrderSettings.Controls.Add(Me.numHighlightDays)
        Me.tabServiceOrderSettings.Controls.Add(Me.Label11)
        Me.tabServiceOrderSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabServiceOrderSettings.Name = "tabServiceOrderSettings"
        Me.tabServiceOrderSettings.Size = New System.Drawing.Size(637, 214)
        Me.tabServiceOrderSettings.TabIndex = 1
        Me.tabServiceOrderSettings.Text = "Service Order Settings"
        '
        'chkShowSpecialInstructions
        '
        Me.chkShowSpecialInstructions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowSpecialInstructions.Location = New System.Drawing.Point(8, 120)
        Me.chkShowSpecialInstructions.Name = "chkShowSpecialInstructions"
        Me.chkShowSpecialInstructions.Size = New System.Drawing.Size(164, 24)
        Me.chkShowSpecialInstructions.TabIndex = 4
        Me.chkShowSpecialInstructions.Text = "Show Special Instructions:"
        '
        'chkShowNotes
        '
        Me.chkShowNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowNotes.Location = New System.Drawing.Point(8, 90)
        Me.chkShowNotes.Name = "chkShowNotes"
        Me.chkShowNotes.Size = New System.Drawing.Size(164, 24)
        Me.chkShowNotes.TabIndex = 3
        Me.chkShowNotes.Text = "Show Notes:"
        '
        'chkShowPricing
        '
        Me.chkShowPricing.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowPricing.Location = New System.Drawing.Point(8, 60)
        Me.chkShowPricing.Name = "chkShowPricing"
        Me.chkShowPricing.Size = New System.Drawing.Size(164, 24)
        Me.chkShowPricing.TabIndex = 2
        Me.chkShowPricing.Text = "Show Pricing:"
        '
        'cboPaperSize
        '
        Me.cboPaperSize.Items.AddRange(New Object() {"Letter", "A4"})
        Me.cboPaperSize.Location = New System.Drawing.Point(158, 6)
        Me.cboPaperSize.Name = "cboPaperSize"
        Me.cboPaperSize.Size = New System.Drawing.Size(204, 21)
        Me.cboPaperSize.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 23)
        Me.Label12.TabIndex = 125
        Me.Label12.Text = "Paper Size:"
        '
        'numHighlightDays
        '
        Me.numHighlightDays.Location = New System.Drawing.Point(158, 34)
        Me.numHighlightDays.Name = "numHighlightDays"
        Me.numHighlightDays.Size = New System.Drawing.Size(60, 20)
        Me.numHighlightDays.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 124
        Me.Label11.Text = "Highlight Days:"
        '
        'frmNotificationDatabaseEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(659, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabNotificationDatabase)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNotificationDatabaseEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notification Database"
        Me.tabNotificationDatabase.ResumeLayout(False)
        Me.tabDatabase.ResumeLayout(False)
        Me.tabDatabase.PerformLayout()
        Me.tabServiceOrderSettings.ResumeLayout(False)
        CType(Me.numHighlightDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
