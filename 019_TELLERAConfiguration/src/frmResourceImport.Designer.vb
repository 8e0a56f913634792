<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResourceImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResourceImport))
        Me.btnBrowse = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtFileLocation = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.opnFile = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.cboRateSchedule = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnImport = New TELLERA.Common.Controls.Button
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.SuspendLayout()
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBrowse.Image = CType(resources.GetObject("btnBrowse.Image"), System.Drawing.Image)
        Me.btnBrowse.Location = New System.Drawing.Point(445, 12)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowse.TabIndex = 0
        '
        'txtFileLocation
        '
        Me.txtFileLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileLocation.Location = New System.Drawing.Point(127, 12)
        Me.txtFileLocation.Name = "txtFileLocation"
        Me.txtFileLocation.ReadOnly = True
        Me.txtFileLocation.Size = New System.Drawing.Size(312, 20)
        Me.txtFileLocation.TabIndex = 4
        Me.txtFileLocation.Tag = "ExportFilePath"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 23)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Import File Location:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnFile
        '
        Me.opnFile.Filter = "Text files (*.txt)|*.txt"
        Me.opnFile.FilterIndex = 0
        Me.opnFile.RestoreDirectory = True
        Me.opnFile.Title = "Find Resource Import File"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 23)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Rate Schedule:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRateSchedule
        '
        Me.cboRateSchedule.DisplayMember = "Description"
        Me.cboRateSchedule.FormattingEnabled = True
        Me.cboRateSchedule.InitialValueIsNothing = False
        Me.cboRateSchedule.Location = New System.Drawing.Point(127, 38)
        Me.cboRateSchedule.Name = "cboRateSchedule"
        Me.cboRateSchedule.PreventDropDown = False
        Me.cboRateSchedule.SelectNothingFlag = False
        Me.cboRateSchedule.Size = New System.Drawing.Size(185, 21)
        Me.cboRateSchedule.TabIndex = 1
        Me.cboRateSchedule.ValueMember = "ID"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(394, 161)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.Location = New System.Drawing.Point(313, 161)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(2, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(477, 2)
        Me.Label3.TabIndex = 18
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmResourceImport
        '
        Me.AcceptButton = Me.btnImport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(481, 196)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cboRateSchedule)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.txtFileLocation)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmResourceImport"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Import Resources"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBrowse As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtFileLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents opnFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboRateSchedule As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
End Class
