<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermPicker
  Inherits Common.BaseObjects.GenericForm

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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTermPicker))
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.btnCancel = New TELLERA.Common.Controls.Button
    Me.btnOK = New TELLERA.Common.Controls.Button
    Me.dgvTerms = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.lblDomain = New TELLERA.Common.Controls.Label
    Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
    CType(Me.dgvTerms, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.AutoEllipsis = True
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(271, 367)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 3
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.AutoEllipsis = True
    Me.btnOK.Location = New System.Drawing.Point(190, 367)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "&OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'dgvTerms
    '
    Me.dgvTerms.AllowUserToAddRows = False
    Me.dgvTerms.AllowUserToDeleteRows = False
    Me.dgvTerms.AllowUserToOrderColumns = True
    Me.dgvTerms.AllowUserToResizeRows = False
    Me.dgvTerms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.dgvTerms.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvTerms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvTerms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvTerms.CheckBoxes = False
    Me.dgvTerms.ColorColumnWidth = 0.0!
    Me.dgvTerms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvTerms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
    Me.dgvTerms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvTerms.ColumnsSaved = False
    Me.dgvTerms.ColumnsVisible = 2
    Me.dgvTerms.DateColumns = CType(resources.GetObject("dgvTerms.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.DateFormat = Nothing
    Me.dgvTerms.DecimalColumns = CType(resources.GetObject("dgvTerms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.DecimalPlaces = 2
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvTerms.DefaultCellStyle = DataGridViewCellStyle4
    Me.dgvTerms.FrozenColumns = CType(resources.GetObject("dgvTerms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.GroupBrowse = False
    Me.dgvTerms.HiddenColumns = CType(resources.GetObject("dgvTerms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.IDColumn = 2
    Me.dgvTerms.IgnoreSpecialColumns = False
    Me.dgvTerms.Location = New System.Drawing.Point(4, 40)
    Me.dgvTerms.MoneyColumns = CType(resources.GetObject("dgvTerms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.MultiSelect = False
    Me.dgvTerms.Name = "dgvTerms"
    Me.dgvTerms.Navigator = False
    Me.dgvTerms.NavigatorNode = Nothing
    Me.dgvTerms.Notifications = False
    Me.dgvTerms.PercentColumns = CType(resources.GetObject("dgvTerms.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.PickerName = Nothing
    Me.dgvTerms.ReadOnly = True
    Me.dgvTerms.RowHeadersVisible = False
    Me.dgvTerms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvTerms.RowsDefaultCellStyle = DataGridViewCellStyle5
    Me.dgvTerms.RowTemplate.Height = 19
    Me.dgvTerms.SaveColumns = True
    Me.dgvTerms.SelectFirstRow = False
    Me.dgvTerms.SelectFirstRowValue = -9999
    Me.dgvTerms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvTerms.Size = New System.Drawing.Size(342, 321)
    Me.dgvTerms.StandardTab = True
    Me.dgvTerms.SubduedColumns = CType(resources.GetObject("dgvTerms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.TabIndex = 1
    Me.dgvTerms.TimeColumns = CType(resources.GetObject("dgvTerms.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTerms.TimeFormat = Nothing
    Me.dgvTerms.WeekdayColumns = CType(resources.GetObject("dgvTerms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'lblDomain
    '
    Me.lblDomain.AutoEllipsis = True
    Me.lblDomain.HighlightBorder = False
    Me.lblDomain.Location = New System.Drawing.Point(13, 13)
    Me.lblDomain.Name = "lblDomain"
    Me.lblDomain.Size = New System.Drawing.Size(116, 23)
    Me.lblDomain.TabIndex = 3
    Me.lblDomain.Text = "Domain:"
    Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboDomain
    '
    Me.cboDomain.DisplayMember = "Description"
    Me.cboDomain.FormattingEnabled = True
    Me.cboDomain.InitialValueIsNothing = False
    Me.cboDomain.Location = New System.Drawing.Point(135, 13)
    Me.cboDomain.Name = "cboDomain"
    Me.cboDomain.PreventDropDown = False
    Me.cboDomain.SelectNothingFlag = False
    Me.cboDomain.Size = New System.Drawing.Size(211, 21)
    Me.cboDomain.TabIndex = 0
    Me.cboDomain.ValueMember = "ID"
    '
    'frmTermPicker
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(351, 392)
    Me.Controls.Add(Me.cboDomain)
    Me.Controls.Add(Me.lblDomain)
    Me.Controls.Add(Me.dgvTerms)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.btnCancel)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.Name = "frmTermPicker"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Term Picker"
    CType(Me.dgvTerms, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
  Friend WithEvents btnOK As TELLERA.Common.Controls.Button
  Friend WithEvents dgvTerms As TELLERA.Common.Controls.DataGridView
  Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
  Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
End Class
