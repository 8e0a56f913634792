<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestoreFromFile
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.gbDatabase = New System.Windows.Forms.GroupBox()
        Me.rdoTELLERA_Master = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoTELLERAData = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtBAKFileLocation = New System.Windows.Forms.TextBox()
        Me.txtMDFFileLocation = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtLDFFileLocation = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.gbDatabase.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDatabase
        '
        Me.gbDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatabase.Controls.Add(Me.rdoTELLERA_Master)
        Me.gbDatabase.Controls.Add(Me.rdoTELLERAData)
        Me.gbDatabase.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDatabase.Location = New System.Drawing.Point(3, 2)
        Me.gbDatabase.Name = "gbDatabase"
        Me.gbDatabase.Size = New System.Drawing.Size(425, 45)
        Me.gbDatabase.TabIndex = 0
        Me.gbDatabase.TabStop = False
        Me.gbDatabase.Text = "Database"
        '
        'rdoTELLERA_Master
        '
        Me.rdoTELLERA_Master.AutoSize = True
        Me.rdoTELLERA_Master.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoTELLERA_Master.Location = New System.Drawing.Point(97, 19)
        Me.rdoTELLERA_Master.Name = "rdoTELLERA_Master"
        Me.rdoTELLERA_Master.Size = New System.Drawing.Size(86, 17)
        Me.rdoTELLERA_Master.TabIndex = 1
        Me.rdoTELLERA_Master.Text = "TELLERA_Master"
        Me.rdoTELLERA_Master.UseVisualStyleBackColor = True
        '
        'rdoTELLERAData
        '
        Me.rdoTELLERAData.AutoSize = True
        Me.rdoTELLERAData.Checked = True
        Me.rdoTELLERAData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoTELLERAData.Location = New System.Drawing.Point(20, 19)
        Me.rdoTELLERAData.Name = "rdoTELLERAData"
        Me.rdoTELLERAData.Size = New System.Drawing.Size(71, 17)
        Me.rdoTELLERAData.TabIndex = 0
        Me.rdoTELLERAData.TabStop = True
        Me.rdoTELLERAData.Text = "TELLERAData"
        Me.rdoTELLERAData.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Back Up File Location (.bak):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBAKFileLocation
        '
        Me.txtBAKFileLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBAKFileLocation.Location = New System.Drawing.Point(154, 51)
        Me.txtBAKFileLocation.Name = "txtBAKFileLocation"
        Me.txtBAKFileLocation.Size = New System.Drawing.Size(264, 20)
        Me.txtBAKFileLocation.TabIndex = 1
        '
        'txtMDFFileLocation
        '
        Me.txtMDFFileLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMDFFileLocation.Location = New System.Drawing.Point(154, 77)
        Me.txtMDFFileLocation.Name = "txtMDFFileLocation"
        Me.txtMDFFileLocation.Size = New System.Drawing.Size(264, 20)
        Me.txtMDFFileLocation.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "MDF File Location (.mdf):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLDFFileLocation
        '
        Me.txtLDFFileLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLDFFileLocation.Location = New System.Drawing.Point(154, 103)
        Me.txtLDFFileLocation.Name = "txtLDFFileLocation"
        Me.txtLDFFileLocation.Size = New System.Drawing.Size(264, 20)
        Me.txtLDFFileLocation.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "LDF File Location (.ldf):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(353, 142)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(272, 142)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(5, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(423, 2)
        Me.Label4.TabIndex = 9
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmRestoreFromFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 167)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtLDFFileLocation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMDFFileLocation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBAKFileLocation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbDatabase)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmRestoreFromFile"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Restore From File"
        Me.gbDatabase.ResumeLayout(False)
        Me.gbDatabase.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbDatabase As System.Windows.Forms.GroupBox
    Friend WithEvents rdoTELLERA_Master As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoTELLERAData As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtBAKFileLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtMDFFileLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtLDFFileLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
#End Region
End Class
