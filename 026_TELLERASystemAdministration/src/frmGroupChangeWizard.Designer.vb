<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGroupChangeWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlProperties As System.Windows.Forms.Panel
    Friend WithEvents cboProperty As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents lblProperty As TELLERA.Common.Controls.Label
    Friend WithEvents pnlNewValue As System.Windows.Forms.Panel
    Friend WithEvents lblNewValue As TELLERA.Common.Controls.Label
    Friend WithEvents cboNewValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlOldValue As System.Windows.Forms.Panel
    Friend WithEvents lblOldCount As TELLERA.Common.Controls.Label
    Friend WithEvents lblOldValue As TELLERA.Common.Controls.Label
    Friend WithEvents cboOldValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlProperties = New System.Windows.Forms.Panel
        Me.lblProperty = New TELLERA.Common.Controls.Label
        Me.cboProperty = New TELLERA.Common.Controls.ComboBox(components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.pnlNewValue = New System.Windows.Forms.Panel
        Me.lblNewValue = New TELLERA.Common.Controls.Label
        Me.cboNewValue = New TELLERA.Common.Controls.ComboBox(components)
        Me.pnlOldValue = New System.Windows.Forms.Panel
        Me.lblOldCount = New TELLERA.Common.Controls.Label
        Me.lblOldValue = New TELLERA.Common.Controls.Label
        Me.cboOldValue = New TELLERA.Common.Controls.ComboBox(components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.pnlProperties.SuspendLayout()
        Me.pnlNewValue.SuspendLayout()
        Me.pnlOldValue.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'pnlProperties
        '
        Me.pnlProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProperties.Controls.Add(Me.lblProperty)
        Me.pnlProperties.Controls.Add(Me.cboProperty)
        Me.pnlProperties.Location = New System.Drawing.Point(8, 8)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Size = New System.Drawing.Size(338, 130)
        Me.pnlProperties.TabIndex = 0
        '
        'lblProperty
        '
        Me.lblProperty.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProperty.Location = New System.Drawing.Point(0, 0)
        Me.lblProperty.Name = "lblProperty"
        Me.lblProperty.Size = New System.Drawing.Size(338, 40)
        Me.lblProperty.TabIndex = 1
        Me.lblProperty.Text = "Select a property to change:"
        Me.lblProperty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProperty
        '
        Me.cboProperty.InitialValueIsNothing = False
        Me.cboProperty.Location = New System.Drawing.Point(8, 48)
        Me.cboProperty.Name = "cboProperty"
        Me.cboProperty.PreventDropDown = False
        Me.cboProperty.SelectNothingFlag = False
        Me.cboProperty.Size = New System.Drawing.Size(168, 21)
        Me.cboProperty.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(8, 154)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnPrevious.Location = New System.Drawing.Point(186, 154)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.TabIndex = 2
        Me.btnPrevious.Text = "< &Prev"
        Me.btnPrevious.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnNext.Location = New System.Drawing.Point(271, 154)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "&Next >"
        '
        'pnlNewValue
        '
        Me.pnlNewValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNewValue.Controls.Add(Me.lblNewValue)
        Me.pnlNewValue.Controls.Add(Me.cboNewValue)
        Me.pnlNewValue.Location = New System.Drawing.Point(8, 8)
        Me.pnlNewValue.Name = "pnlNewValue"
        Me.pnlNewValue.Size = New System.Drawing.Size(338, 130)
        Me.pnlNewValue.TabIndex = 3
        Me.pnlNewValue.Visible = False
        '
        'lblNewValue
        '
        Me.lblNewValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNewValue.Location = New System.Drawing.Point(0, 0)
        Me.lblNewValue.Name = "lblNewValue"
        Me.lblNewValue.Size = New System.Drawing.Size(338, 40)
        Me.lblNewValue.TabIndex = 1
        Me.lblNewValue.Text = "New property value:"
        Me.lblNewValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNewValue
        '
        Me.cboNewValue.InitialValueIsNothing = False
        Me.cboNewValue.Location = New System.Drawing.Point(8, 48)
        Me.cboNewValue.Name = "cboNewValue"
        Me.cboNewValue.PreventDropDown = False
        Me.cboNewValue.SelectNothingFlag = False
        Me.cboNewValue.Size = New System.Drawing.Size(168, 21)
        Me.cboNewValue.TabIndex = 0
        '
        'pnlOldValue
        '
        Me.pnlOldValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOldValue.Controls.Add(Me.lblOldCount)
        Me.pnlOldValue.Controls.Add(Me.lblOldValue)
        Me.pnlOldValue.Controls.Add(Me.cboOldValue)
        Me.pnlOldValue.Location = New System.Drawing.Point(8, 8)
        Me.pnlOldValue.Name = "pnlOldValue"
        Me.pnlOldValue.Size = New System.Drawing.Size(338, 130)
        Me.pnlOldValue.TabIndex = 4
        Me.pnlOldValue.Visible = False
        '
        'lblOldCount
        '
        Me.lblOldCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldCount.Location = New System.Drawing.Point(0, 88)
        Me.lblOldCount.Name = "lblOldCount"
        Me.lblOldCount.Size = New System.Drawing.Size(338, 23)
        Me.lblOldCount.TabIndex = 4
        Me.lblOldCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOldValue
        '
        Me.lblOldValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOldValue.Location = New System.Drawing.Point(0, 0)
        Me.lblOldValue.Name = "lblOldValue"
        Me.lblOldValue.Size = New System.Drawing.Size(338, 40)
        Me.lblOldValue.TabIndex = 1
        Me.lblOldValue.Text = "Old property value:"
        Me.lblOldValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOldValue
        '
        Me.cboOldValue.InitialValueIsNothing = False
        Me.cboOldValue.Location = New System.Drawing.Point(8, 48)
        Me.cboOldValue.Name = "cboOldValue"
        Me.cboOldValue.PreventDropDown = False
        Me.cboOldValue.SelectNothingFlag = False
        Me.cboOldValue.Size = New System.Drawing.Size(168, 21)
        Me.cboOldValue.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(8, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(338, 2)
        Me.Label3.TabIndex = 15
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGroupChangeWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(354, 184)
        Me.Controls.Add(Me.pnlProperties)
        Me.Controls.Add(Me.pnlOldValue)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlNewValue)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 216)
        Me.Name = "frmGroupChangeWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Change Group Wizard"
        Me.pnlProperties.ResumeLayout(False)
        Me.pnlNewValue.ResumeLayout(False)
        Me.pnlOldValue.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
