<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmManageServicesOptions
    Inherits TELLERA.Common.BaseObjects.GenericForm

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
        Me.components = New System.ComponentModel.Container()
        Me.rdoNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoEvery = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.numMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlEvery = New System.Windows.Forms.Panel()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.numHighlightHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.rdoEventTime = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNone = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoReservedTime = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkShowDeleted = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pnlEvery.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'rdoNever
        '
        Me.rdoNever.AutoSize = True
        Me.rdoNever.Checked = True
        Me.rdoNever.Location = New System.Drawing.Point(12, 19)
        Me.rdoNever.Name = "rdoNever"
        Me.rdoNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoNever.TabIndex = 0
        Me.rdoNever.TabStop = True
        Me.rdoNever.Text = "Never"
        Me.rdoNever.UseVisualStyleBackColor = True
        '
        'rdoEvery
        '
        Me.rdoEvery.AutoSize = True
        Me.rdoEvery.Location = New System.Drawing.Point(121, 19)
        Me.rdoEvery.Name = "rdoEvery"
        Me.rdoEvery.Size = New System.Drawing.Size(52, 17)
        Me.rdoEvery.TabIndex = 1
        Me.rdoEvery.Text = "Every"
        Me.rdoEvery.UseVisualStyleBackColor = True
        '
        'numMinutes
        '
        Me.numMinutes.DecimalPlaces = 0
        Me.numMinutes.DefaultValue = 0R
        Me.numMinutes.Location = New System.Drawing.Point(3, 0)
        Me.numMinutes.MaximumValue = 999999R
        Me.numMinutes.MinimumValue = 0R
        Me.numMinutes.Name = "numMinutes"
        Me.numMinutes.Nullable = False
        Me.numMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.PositiveInteger
        Me.numMinutes.Size = New System.Drawing.Size(39, 20)
        Me.numMinutes.TabIndex = 3
        Me.numMinutes.Text = "0"
        Me.numMinutes.Value = 0R
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(48, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "minutes"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEvery
        '
        Me.pnlEvery.Controls.Add(Me.numMinutes)
        Me.pnlEvery.Controls.Add(Me.Label2)
        Me.pnlEvery.Location = New System.Drawing.Point(179, 19)
        Me.pnlEvery.Name = "pnlEvery"
        Me.pnlEvery.Size = New System.Drawing.Size(118, 23)
        Me.pnlEvery.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(322, 177)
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
        Me.btnOK.Location = New System.Drawing.Point(241, 177)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(394, 2)
        Me.Label3.TabIndex = 5
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numHighlightHours
        '
        Me.numHighlightHours.DecimalPlaces = 0
        Me.numHighlightHours.DefaultValue = 0R
        Me.numHighlightHours.Location = New System.Drawing.Point(210, 109)
        Me.numHighlightHours.MaximumValue = 999999R
        Me.numHighlightHours.MinimumValue = 0R
        Me.numHighlightHours.Name = "numHighlightHours"
        Me.numHighlightHours.Nullable = False
        Me.numHighlightHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.PositiveInteger
        Me.numHighlightHours.Size = New System.Drawing.Size(39, 20)
        Me.numHighlightHours.TabIndex = 2
        Me.numHighlightHours.Text = "0"
        Me.numHighlightHours.Value = 0R
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(255, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "hours"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(12, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Highlight State Changes Within: (hours)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoEventTime
        '
        Me.rdoEventTime.AutoSize = True
        Me.rdoEventTime.Location = New System.Drawing.Point(121, 19)
        Me.rdoEventTime.Name = "rdoEventTime"
        Me.rdoEventTime.Size = New System.Drawing.Size(79, 17)
        Me.rdoEventTime.TabIndex = 1
        Me.rdoEventTime.Text = "Event Time"
        Me.rdoEventTime.UseVisualStyleBackColor = True
        '
        'rdoNone
        '
        Me.rdoNone.AutoSize = True
        Me.rdoNone.Checked = True
        Me.rdoNone.Location = New System.Drawing.Point(12, 19)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.Size = New System.Drawing.Size(51, 17)
        Me.rdoNone.TabIndex = 0
        Me.rdoNone.TabStop = True
        Me.rdoNone.Text = "None"
        Me.rdoNone.UseVisualStyleBackColor = True
        '
        'rdoReservedTime
        '
        Me.rdoReservedTime.AutoSize = True
        Me.rdoReservedTime.Location = New System.Drawing.Point(268, 19)
        Me.rdoReservedTime.Name = "rdoReservedTime"
        Me.rdoReservedTime.Size = New System.Drawing.Size(97, 17)
        Me.rdoReservedTime.TabIndex = 2
        Me.rdoReservedTime.Text = "Reserved Time"
        Me.rdoReservedTime.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoNone)
        Me.GroupBox1.Controls.Add(Me.rdoReservedTime)
        Me.GroupBox1.Controls.Add(Me.rdoEventTime)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(394, 44)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time Display for Resources w/o Service Orders"
        '
        'chkShowDeleted
        '
        Me.chkShowDeleted.AutoEllipsis = True
        Me.chkShowDeleted.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDeleted.Location = New System.Drawing.Point(12, 138)
        Me.chkShowDeleted.Name = "chkShowDeleted"
        Me.chkShowDeleted.Size = New System.Drawing.Size(212, 24)
        Me.chkShowDeleted.TabIndex = 3
        Me.chkShowDeleted.Text = "Show Deleted Service Orders/Items:"
        Me.chkShowDeleted.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoNever)
        Me.GroupBox2.Controls.Add(Me.rdoEvery)
        Me.GroupBox2.Controls.Add(Me.pnlEvery)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(394, 47)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Automatically Refresh"
        '
        'frmManageServicesOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 203)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chkShowDeleted)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.numHighlightHours)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(406, 231)
        Me.Name = "frmManageServicesOptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Options"
        Me.pnlEvery.ResumeLayout(False)
        Me.pnlEvery.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdoNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoEvery As TELLERA.Common.Controls.RadioButton
    Friend WithEvents numMinutes As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlEvery As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents numHighlightHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoReservedTime As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoEventTime As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoNone As TELLERA.Common.Controls.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowDeleted As TELLERA.Common.Controls.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
