<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeliveryDatabaseEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeliveryDatabaseEdit))
        Me.tabDeliveryDatabase = New System.Windows.Forms.TabControl()
        Me.tabDatabase = New System.Windows.Forms.TabPage()
        Me.btnTestConnection = New System.Windows.Forms.Button()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkEnableServiceEventLogging = New System.Windows.Forms.CheckBox()
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.rdoTELLERAAuthentication = New System.Windows.Forms.RadioButton()
        Me.rdoWindowsAuthentication = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtServer = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tabDeliveryDatabase.SuspendLayout()
        Me.tabDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDeliveryDatabase
        '
        Me.tabDeliveryDatabase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabDeliveryDatabase.Controls.Add(Me.tabDatabase)
        Me.tabDeliveryDatabase.Location = New System.Drawing.Point(12, 12)
        Me.tabDeliveryDatabase.Name = "tabDeliveryDatabase"
        Me.tabDeliveryDatabase.SelectedIndex = 0
        Me.tabDeliveryDatabase.Size = New System.Drawing.Size(438, 166)
        Me.tabDeliveryDatabase.TabIndex = 1
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.btnTestConnection)
        Me.tabDatabase.Controls.Add(Me.txtFrom)
        Me.tabDatabase.Controls.Add(Me.Label7)
        Me.tabDatabase.Controls.Add(Me.chkEnableServiceEventLogging)
        Me.tabDatabase.Controls.Add(Me.txtDatabase)
        Me.tabDatabase.Controls.Add(Me.rdoTELLERAAuthentication)
        Me.tabDatabase.Controls.Add(Me.rdoWindowsAuthentication)
        Me.tabDatabase.Controls.Add(Me.Label1)
        Me.tabDatabase.Controls.Add(Me.Label2)
        Me.tabDatabase.Controls.Add(Me.txtServer)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 22)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(430, 140)
        Me.tabDatabase.TabIndex = 0
        Me.tabDatabase.Text = "Database"
        '
        'btnTestConnection
        '
        Me.btnTestConnection.Location = New System.Drawing.Point(285, 55)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Size = New System.Drawing.Size(96, 23)
        Me.btnTestConnection.TabIndex = 6
        Me.btnTestConnection.TabStop = False
        Me.btnTestConnection.Text = "&Test Connection"
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(77, 83)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(198, 20)
        Me.txtFrom.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 23)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Email From:"
        '
        'chkEnableServiceEventLogging
        '
        Me.chkEnableServiceEventLogging.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEnableServiceEventLogging.Location = New System.Drawing.Point(8, 109)
        Me.chkEnableServiceEventLogging.Name = "chkEnableServiceEventLogging"
        Me.chkEnableServiceEventLogging.Size = New System.Drawing.Size(181, 24)
        Me.chkEnableServiceEventLogging.TabIndex = 6
        Me.chkEnableServiceEventLogging.Text = "Enable Service Event Logging:"
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(77, 29)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(198, 20)
        Me.txtDatabase.TabIndex = 1
        Me.txtDatabase.Tag = "Database"
        '
        'rdoTELLERAAuthentication
        '
        Me.rdoTELLERAAuthentication.Checked = True
        Me.rdoTELLERAAuthentication.Location = New System.Drawing.Point(285, 5)
        Me.rdoTELLERAAuthentication.Name = "rdoTELLERAAuthentication"
        Me.rdoTELLERAAuthentication.Size = New System.Drawing.Size(152, 24)
        Me.rdoTELLERAAuthentication.TabIndex = 2
        Me.rdoTELLERAAuthentication.TabStop = True
        Me.rdoTELLERAAuthentication.Text = "TELLERA Authentication"
        '
        'rdoWindowsAuthentication
        '
        Me.rdoWindowsAuthentication.Location = New System.Drawing.Point(285, 29)
        Me.rdoWindowsAuthentication.Name = "rdoWindowsAuthentication"
        Me.rdoWindowsAuthentication.Size = New System.Drawing.Size(152, 24)
        Me.rdoWindowsAuthentication.TabIndex = 3
        Me.rdoWindowsAuthentication.Text = "Windows Authentication"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 23)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Server:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Database:"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(77, 5)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(198, 20)
        Me.txtServer.TabIndex = 0
        Me.txtServer.Tag = "Server"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(295, 184)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(375, 184)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'frmDeliveryDatabaseEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tabDeliveryDatabase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDeliveryDatabaseEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delivery Database"
        Me.tabDeliveryDatabase.ResumeLayout(False)
        Me.tabDatabase.ResumeLayout(False)
        Me.tabDatabase.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDeliveryDatabase As System.Windows.Forms.TabControl
    Friend WithEvents tabDatabase As System.Windows.Forms.TabPage
    Friend WithEvents btnTestConnection As System.Windows.Forms.Button
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkEnableServiceEventLogging As System.Windows.Forms.CheckBox
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents rdoTELLERAAuthentication As System.Windows.Forms.RadioButton
    Friend WithEvents rdoWindowsAuthentication As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
