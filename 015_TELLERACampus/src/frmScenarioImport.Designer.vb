<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScenarioImport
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
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScenarioImport))
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.lblDomain = New TELLERA.Common.Controls.Label()
    Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.dgvScenarios = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.btnSelect = New TELLERA.Common.Controls.Button()
    Me.btnCancel = New TELLERA.Common.Controls.Button()
    CType(Me.dgvScenarios, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cboTerm
    '
    Me.cboTerm.DisplayMember = "Description"
    Me.cboTerm.FormattingEnabled = True
    Me.cboTerm.InitialValueIsNothing = False
    Me.cboTerm.Location = New System.Drawing.Point(122, 39)
    Me.cboTerm.Name = "cboTerm"
    Me.cboTerm.PreventDropDown = False
    Me.cboTerm.SelectNothingFlag = False
    Me.cboTerm.Size = New System.Drawing.Size(173, 21)
    Me.cboTerm.TabIndex = 1
    Me.cboTerm.ValueMember = "DomainTermID"
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.AutoSize = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(9, 42)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(34, 13)
    Me.Label1.TabIndex = 1
    Me.Label1.Text = "Term:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblDomain
    '
    Me.lblDomain.AutoEllipsis = True
    Me.lblDomain.HighlightBorder = False
    Me.lblDomain.Location = New System.Drawing.Point(9, 12)
    Me.lblDomain.Name = "lblDomain"
    Me.lblDomain.Size = New System.Drawing.Size(107, 18)
    Me.lblDomain.TabIndex = 3
    Me.lblDomain.Text = "Domain:"
    Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboDomain
    '
    Me.cboDomain.DisplayMember = "Description"
    Me.cboDomain.FormattingEnabled = True
    Me.cboDomain.InitialValueIsNothing = False
    Me.cboDomain.Location = New System.Drawing.Point(122, 12)
    Me.cboDomain.Name = "cboDomain"
    Me.cboDomain.PreventDropDown = False
    Me.cboDomain.SelectNothingFlag = False
    Me.cboDomain.Size = New System.Drawing.Size(173, 21)
    Me.cboDomain.TabIndex = 0
    Me.cboDomain.ValueMember = "ID"
    '
    'dgvScenarios
    '
    Me.dgvScenarios.AllowUserToAddRows = False
    Me.dgvScenarios.AllowUserToDeleteRows = False
    Me.dgvScenarios.AllowUserToOrderColumns = True
    Me.dgvScenarios.AllowUserToResizeRows = False
    Me.dgvScenarios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.dgvScenarios.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvScenarios.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvScenarios.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvScenarios.CheckBoxes = False
    Me.dgvScenarios.ColorColumnWidth = 0.0!
    Me.dgvScenarios.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvScenarios.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.dgvScenarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvScenarios.ColumnsSaved = False
    Me.dgvScenarios.ColumnsVisible = 1
    Me.dgvScenarios.DateColumns = CType(resources.GetObject("dgvScenarios.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.DateFormat = Nothing
    Me.dgvScenarios.DecimalColumns = CType(resources.GetObject("dgvScenarios.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.DecimalPlaces = 2
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvScenarios.DefaultCellStyle = DataGridViewCellStyle3
    Me.dgvScenarios.FrozenColumns = CType(resources.GetObject("dgvScenarios.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.GroupBrowse = False
    Me.dgvScenarios.HiddenColumns = CType(resources.GetObject("dgvScenarios.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.IDColumn = -9999
    Me.dgvScenarios.IgnoreSpecialColumns = False
    Me.dgvScenarios.Location = New System.Drawing.Point(12, 66)
    Me.dgvScenarios.MoneyColumns = CType(resources.GetObject("dgvScenarios.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.MultiSelect = False
    Me.dgvScenarios.Name = "dgvScenarios"
    Me.dgvScenarios.Navigator = False
    Me.dgvScenarios.NavigatorNode = Nothing
    Me.dgvScenarios.Notifications = False
    Me.dgvScenarios.PercentColumns = CType(resources.GetObject("dgvScenarios.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.PickerName = Nothing
    Me.dgvScenarios.ReadOnly = True
    Me.dgvScenarios.RowHeadersVisible = False
    Me.dgvScenarios.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvScenarios.RowsDefaultCellStyle = DataGridViewCellStyle2
    Me.dgvScenarios.RowTemplate.Height = 19
    Me.dgvScenarios.SaveColumns = True
    Me.dgvScenarios.SelectFirstRow = False
    Me.dgvScenarios.SelectFirstRowValue = -9999
    Me.dgvScenarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvScenarios.Size = New System.Drawing.Size(283, 238)
    Me.dgvScenarios.StandardTab = True
    Me.dgvScenarios.SubduedColumns = CType(resources.GetObject("dgvScenarios.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.TabIndex = 2
    Me.dgvScenarios.TimeColumns = CType(resources.GetObject("dgvScenarios.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvScenarios.TimeFormat = Nothing
    Me.dgvScenarios.WeekdayColumns = CType(resources.GetObject("dgvScenarios.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'btnSelect
    '
    Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnSelect.AutoEllipsis = True
    Me.btnSelect.Location = New System.Drawing.Point(220, 310)
    Me.btnSelect.Name = "btnSelect"
    Me.btnSelect.Size = New System.Drawing.Size(75, 23)
    Me.btnSelect.TabIndex = 3
    Me.btnSelect.Text = "&Select"
    Me.btnSelect.UseVisualStyleBackColor = True
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.AutoEllipsis = True
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(12, 310)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 4
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'frmScenarioImport
    '
    Me.AcceptButton = Me.btnSelect
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(309, 339)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnSelect)
    Me.Controls.Add(Me.dgvScenarios)
    Me.Controls.Add(Me.lblDomain)
    Me.Controls.Add(Me.cboDomain)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cboTerm)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.Name = "frmScenarioImport"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Import Room Assignments"
    CType(Me.dgvScenarios, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
  Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
  Friend WithEvents dgvScenarios As TELLERA.Common.Controls.DataGridView
  Friend WithEvents btnSelect As TELLERA.Common.Controls.Button
  Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
End Class
