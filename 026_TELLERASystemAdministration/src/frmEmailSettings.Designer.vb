<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmEmailSettings
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlSMTPAuthentication As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSMTPMode As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label52 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoOutlookOnly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSMTP As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoOutlookAndSMTP As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents rdoLotusNotes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents numSMTPServerPort As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoGmail As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlSMTP As System.Windows.Forms.Panel


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlSMTPAuthentication = New System.Windows.Forms.Panel
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.txtSMTPPassword = New System.Windows.Forms.TextBox
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.txtSMTPUserName = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtSMTPServer = New System.Windows.Forms.TextBox
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.cboSMTPMode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.Label52 = New TELLERA.Common.Controls.Label
        Me.rdoOutlookOnly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSMTP = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoOutlookAndSMTP = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.pnlSMTP = New System.Windows.Forms.Panel
        Me.numSMTPServerPort = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.rdoLotusNotes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoGmail = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlSMTPAuthentication.SuspendLayout()
        Me.pnlSMTP.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSMTPAuthentication
        '
        Me.pnlSMTPAuthentication.Controls.Add(Me.Label5)
        Me.pnlSMTPAuthentication.Controls.Add(Me.txtSMTPPassword)
        Me.pnlSMTPAuthentication.Controls.Add(Me.Label7)
        Me.pnlSMTPAuthentication.Controls.Add(Me.txtSMTPUserName)
        Me.pnlSMTPAuthentication.Location = New System.Drawing.Point(0, 81)
        Me.pnlSMTPAuthentication.Name = "pnlSMTPAuthentication"
        Me.pnlSMTPAuthentication.Size = New System.Drawing.Size(404, 48)
        Me.pnlSMTPAuthentication.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(252, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "User Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Location = New System.Drawing.Point(256, 24)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMTPPassword.Size = New System.Drawing.Size(144, 20)
        Me.txtSMTPPassword.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(0, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(252, 20)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "Password:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPUserName
        '
        Me.txtSMTPUserName.Location = New System.Drawing.Point(256, 0)
        Me.txtSMTPUserName.Name = "txtSMTPUserName"
        Me.txtSMTPUserName.Size = New System.Drawing.Size(144, 20)
        Me.txtSMTPUserName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(252, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Server:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.Location = New System.Drawing.Point(256, 28)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(144, 20)
        Me.txtSMTPServer.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(252, 20)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Mode:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSMTPMode
        '
        Me.cboSMTPMode.DisplayMember = "Description"
        Me.cboSMTPMode.InitialValueIsNothing = False
        Me.cboSMTPMode.Location = New System.Drawing.Point(256, 0)
        Me.cboSMTPMode.Name = "cboSMTPMode"
        Me.cboSMTPMode.PreventDropDown = False
        Me.cboSMTPMode.SelectNothingFlag = False
        Me.cboSMTPMode.Size = New System.Drawing.Size(144, 21)
        Me.cboSMTPMode.TabIndex = 0
        Me.cboSMTPMode.ValueMember = "ID"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(27, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "SMTP Email"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoEllipsis = True
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.HighlightBorder = False
        Me.Label52.Location = New System.Drawing.Point(7, 144)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(422, 2)
        Me.Label52.TabIndex = 91
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoOutlookOnly
        '
        Me.rdoOutlookOnly.Location = New System.Drawing.Point(16, 36)
        Me.rdoOutlookOnly.Name = "rdoOutlookOnly"
        Me.rdoOutlookOnly.Size = New System.Drawing.Size(372, 24)
        Me.rdoOutlookOnly.TabIndex = 1
        Me.rdoOutlookOnly.Text = "Use Microsoft® Outlook Only"
        '
        'rdoSMTP
        '
        Me.rdoSMTP.Checked = True
        Me.rdoSMTP.Location = New System.Drawing.Point(16, 12)
        Me.rdoSMTP.Name = "rdoSMTP"
        Me.rdoSMTP.Size = New System.Drawing.Size(372, 24)
        Me.rdoSMTP.TabIndex = 0
        Me.rdoSMTP.TabStop = True
        Me.rdoSMTP.Text = "Use SMTP"
        '
        'rdoOutlookAndSMTP
        '
        Me.rdoOutlookAndSMTP.Location = New System.Drawing.Point(16, 60)
        Me.rdoOutlookAndSMTP.Name = "rdoOutlookAndSMTP"
        Me.rdoOutlookAndSMTP.Size = New System.Drawing.Size(372, 24)
        Me.rdoOutlookAndSMTP.TabIndex = 3
        Me.rdoOutlookAndSMTP.Text = "Use SMTP For Mass Email Only Otherwise Use Microsoft® Outlook"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 304)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(422, 2)
        Me.Label3.TabIndex = 100
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(354, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(274, 312)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&OK"
        '
        'pnlSMTP
        '
        Me.pnlSMTP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSMTP.Controls.Add(Me.numSMTPServerPort)
        Me.pnlSMTP.Controls.Add(Me.Label1)
        Me.pnlSMTP.Controls.Add(Me.Label4)
        Me.pnlSMTP.Controls.Add(Me.pnlSMTPAuthentication)
        Me.pnlSMTP.Controls.Add(Me.txtSMTPServer)
        Me.pnlSMTP.Controls.Add(Me.Label2)
        Me.pnlSMTP.Controls.Add(Me.cboSMTPMode)
        Me.pnlSMTP.Location = New System.Drawing.Point(11, 160)
        Me.pnlSMTP.Name = "pnlSMTP"
        Me.pnlSMTP.Size = New System.Drawing.Size(418, 134)
        Me.pnlSMTP.TabIndex = 4
        '
        'numSMTPServerPort
        '
        Me.numSMTPServerPort.DecimalPlaces = 0
        Me.numSMTPServerPort.DefaultValue = 0
        Me.numSMTPServerPort.Location = New System.Drawing.Point(256, 55)
        Me.numSMTPServerPort.MaximumValue = 65535
        Me.numSMTPServerPort.MinimumValue = 0
        Me.numSMTPServerPort.Name = "numSMTPServerPort"
        Me.numSMTPServerPort.Nullable = False
        Me.numSMTPServerPort.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.i
        Me.numSMTPServerPort.Size = New System.Drawing.Size(144, 20)
        Me.numSMTPServerPort.TabIndex = 2
        Me.numSMTPServerPort.Text = "0"
        Me.numSMTPServerPort.Value = 0
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(252, 20)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Port:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoLotusNotes
        '
        Me.rdoLotusNotes.Location = New System.Drawing.Point(16, 84)
        Me.rdoLotusNotes.Name = "rdoLotusNotes"
        Me.rdoLotusNotes.Size = New System.Drawing.Size(372, 24)
        Me.rdoLotusNotes.TabIndex = 2
        Me.rdoLotusNotes.Text = "Use Lotus Notes®"
        '
        'rdoGmail
        '
        Me.rdoGmail.Location = New System.Drawing.Point(16, 107)
        Me.rdoGmail.Name = "rdoGmail"
        Me.rdoGmail.Size = New System.Drawing.Size(372, 24)
        Me.rdoGmail.TabIndex = 101
        Me.rdoGmail.Text = "Use Gmail®"
        '
        'frmEmailSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(438, 342)
        Me.Controls.Add(Me.rdoGmail)
        Me.Controls.Add(Me.rdoLotusNotes)
        Me.Controls.Add(Me.pnlSMTP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdoOutlookAndSMTP)
        Me.Controls.Add(Me.rdoSMTP)
        Me.Controls.Add(Me.rdoOutlookOnly)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label52)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(444, 352)
        Me.Name = "frmEmailSettings"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Email Settings"
        Me.pnlSMTPAuthentication.ResumeLayout(False)
        Me.pnlSMTPAuthentication.PerformLayout()
        Me.pnlSMTP.ResumeLayout(False)
        Me.pnlSMTP.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
