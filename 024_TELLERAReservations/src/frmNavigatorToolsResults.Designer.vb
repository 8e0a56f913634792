<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNavigatorToolsResults
#Region " Windows Form Designer generated code "

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.btnClose = New TELLERA.Common.Controls.Button()
    Me.chkShowUnchangedOnly = New TELLERA.Common.Controls.CheckBox()
    Me.btnGoTo = New TELLERA.Common.Controls.Button()
    Me.dgvResults = New TELLERA.Common.Controls.DataGridView()
    Me.Label10 = New TELLERA.Common.Controls.Label()
    Me.SuspendLayout()
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
    '
    'btnClose
    '
    Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
    Me.btnClose.Location = New System.Drawing.Point(584, 264)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.TabIndex = 5
    Me.btnClose.Text = "&Close"
    '
    'chkShowUnchangedOnly
    '
    Me.chkShowUnchangedOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.chkShowUnchangedOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.chkShowUnchangedOnly.Text = "Show Unchanged Only"
    Me.chkShowUnchangedOnly.Checked = False
    Me.chkShowUnchangedOnly.CheckState = System.Windows.Forms.CheckState.Unchecked
    Me.chkShowUnchangedOnly.Location = New System.Drawing.Point(8, 228)
    Me.chkShowUnchangedOnly.Name = "chkShowUnchangedOnly"
    Me.chkShowUnchangedOnly.Size = New System.Drawing.Size(148, 24)
    Me.chkShowUnchangedOnly.TabIndex = 7
    Me.chkShowUnchangedOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.chkShowUnchangedOnly.ThreeState = False
    '
    'btnGoTo
    '
    Me.btnGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnGoTo.FlatStyle = System.Windows.Forms.FlatStyle.Standard
    Me.btnGoTo.Location = New System.Drawing.Point(584, 8)
    Me.btnGoTo.Name = "btnGoTo"
    Me.btnGoTo.TabIndex = 6
    Me.btnGoTo.Text = "Go &To"
    '
    'dgvResults
    '
    Me.dgvResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
      Or System.Windows.Forms.AnchorStyles.Left) _
      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvResults.ColumnsVisible = 9
    Me.dgvResults.DateColumns.Add(0)
    Me.dgvResults.DecimalPlaces = 2
    Me.dgvResults.Location = New System.Drawing.Point(8, 8)
    Me.dgvResults.MultiSelect = False
    Me.dgvResults.Name = "dgvResults"
    Me.dgvResults.Size = New System.Drawing.Size(568, 216)
    Me.dgvResults.TabIndex = 4
    Me.dgvResults.TimeColumns.Add(1)
    Me.dgvResults.TimeColumns.Add(2)
    '
    'Label10
    '
    Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label10.Location = New System.Drawing.Point(8, 256)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(656, 2)
    Me.Label10.TabIndex = 56
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmNavigatorToolsResults
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnClose
    Me.ClientSize = New System.Drawing.Size(668, 290)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.chkShowUnchangedOnly)
    Me.Controls.Add(Me.btnGoTo)
    Me.Controls.Add(Me.dgvResults)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(676, 324)
    Me.Name = "frmNavigatorToolsResults"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Results"
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents chkShowUnchangedOnly As TELLERA.Common.Controls.CheckBox
  Friend WithEvents dgvResults As TELLERA.Common.Controls.DataGridView
  Friend WithEvents btnClose As TELLERA.Common.Controls.Button
  Friend WithEvents btnGoTo As TELLERA.Common.Controls.Button
  Friend WithEvents Label10 As TELLERA.Common.Controls.Label

#End Region

End Class
