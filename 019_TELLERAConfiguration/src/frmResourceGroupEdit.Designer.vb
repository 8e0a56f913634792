Partial Class frmResourceGroupEdit
    Inherits Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResourceGroupEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.numMaxPick = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.numMinPick = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.numSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabItems = New System.Windows.Forms.TabPage()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlItemControls = New System.Windows.Forms.Panel()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabItems.SuspendLayout()
        Me.pnlItems.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlItemControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabItems)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(560, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 310)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 310)
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.numMaxPick)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.numMinPick)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.numSequence)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 268)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Selection"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(9, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Max. Pick:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numMaxPick
        '
        Me.numMaxPick.DecimalPlaces = 0
        Me.numMaxPick.DefaultValue = CType(999.0!, Double)
        Me.numMaxPick.Location = New System.Drawing.Point(129, 86)
        Me.numMaxPick.MaximumValue = CType(999999.0!, Double)
        Me.numMaxPick.MinimumValue = CType(0.0!, Double)
        Me.numMaxPick.Name = "numMaxPick"
        Me.numMaxPick.Nullable = False
        Me.numMaxPick.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numMaxPick.Size = New System.Drawing.Size(64, 20)
        Me.numMaxPick.TabIndex = 3
        Me.numMaxPick.Text = "0"
        Me.numMaxPick.Value = CType(0.0!, Double)
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(9, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Min. Pick:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numMinPick
        '
        Me.numMinPick.DecimalPlaces = 0
        Me.numMinPick.DefaultValue = CType(0.0!, Double)
        Me.numMinPick.Location = New System.Drawing.Point(129, 60)
        Me.numMinPick.MaximumValue = CType(999999.0!, Double)
        Me.numMinPick.MinimumValue = CType(0.0!, Double)
        Me.numMinPick.Name = "numMinPick"
        Me.numMinPick.Nullable = False
        Me.numMinPick.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numMinPick.Size = New System.Drawing.Size(64, 20)
        Me.numMinPick.TabIndex = 2
        Me.numMinPick.Text = "0"
        Me.numMinPick.Value = CType(0.0!, Double)
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(9, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Sequence:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numSequence
        '
        Me.numSequence.DecimalPlaces = 0
        Me.numSequence.DefaultValue = CType(0.0!, Double)
        Me.numSequence.Location = New System.Drawing.Point(129, 34)
        Me.numSequence.MaximumValue = CType(999999.0!, Double)
        Me.numSequence.MinimumValue = CType(0.0!, Double)
        Me.numSequence.Name = "numSequence"
        Me.numSequence.Nullable = False
        Me.numSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numSequence.Size = New System.Drawing.Size(64, 20)
        Me.numSequence.TabIndex = 1
        Me.numSequence.Text = "0"
        Me.numSequence.Value = CType(0.0!, Double)
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(129, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(409, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabItems
        '
        Me.tabItems.Controls.Add(Me.pnlItems)
        Me.tabItems.Location = New System.Drawing.Point(4, 22)
        Me.tabItems.Name = "tabItems"
        Me.tabItems.Size = New System.Drawing.Size(552, 268)
        Me.tabItems.TabIndex = 4
        Me.tabItems.Text = "Items"
        '
        'pnlItems
        '
        Me.pnlItems.Controls.Add(Me.dgvItems)
        Me.pnlItems.Controls.Add(Me.pnlItemControls)
        Me.pnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(552, 268)
        Me.pnlItems.TabIndex = 3
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 0.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 3
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 0
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 3
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(0, 0)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = False
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(466, 268)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 1
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlItemControls
        '
        Me.pnlItemControls.Controls.Add(Me.btnDelete)
        Me.pnlItemControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlItemControls.Location = New System.Drawing.Point(466, 0)
        Me.pnlItemControls.Name = "pnlItemControls"
        Me.pnlItemControls.Size = New System.Drawing.Size(86, 268)
        Me.pnlItemControls.TabIndex = 0
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        '
        'frmResourceGroupEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 339)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 247)
        Me.Name = "frmResourceGroupEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Resource Grouping"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabItems.ResumeLayout(False)
        Me.pnlItems.ResumeLayout(False)
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlItemControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents numMaxPick As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents numMinPick As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents tabItems As System.Windows.Forms.TabPage
    Friend WithEvents pnlItems As System.Windows.Forms.Panel
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlItemControls As System.Windows.Forms.Panel
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents numSequence As TELLERA.Common.Controls.NumericTextBox

End Class
