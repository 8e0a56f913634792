<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermCopyPreferences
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTermCopyPreferences))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgvCopyTerm = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboCopyDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCopyDomain = New TELLERA.Common.Controls.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgvPasteTerm = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkMatchingInstructorsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboPasteDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPasteDomain = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvCopyTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgvPasteTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(543, 399)
        Me.SplitContainer1.SplitterDistance = 198
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgvCopyTerm)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(543, 198)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Copy Preferences From:"
        '
        'dgvCopyTerm
        '
        Me.dgvCopyTerm.AllowUserToAddRows = False
        Me.dgvCopyTerm.AllowUserToDeleteRows = False
        Me.dgvCopyTerm.AllowUserToOrderColumns = True
        Me.dgvCopyTerm.AllowUserToResizeRows = False
        Me.dgvCopyTerm.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCopyTerm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCopyTerm.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCopyTerm.CheckBoxes = False
        Me.dgvCopyTerm.ColorColumnWidth = 0.0!
        Me.dgvCopyTerm.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCopyTerm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCopyTerm.ColumnsSaved = False
        Me.dgvCopyTerm.ColumnsVisible = 5
        Me.dgvCopyTerm.DateColumns = CType(resources.GetObject("dgvCopyTerm.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.DateFormat = Nothing
        Me.dgvCopyTerm.DecimalColumns = CType(resources.GetObject("dgvCopyTerm.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCopyTerm.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCopyTerm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCopyTerm.FrozenColumns = CType(resources.GetObject("dgvCopyTerm.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.GroupBrowse = False
        Me.dgvCopyTerm.HiddenColumns = CType(resources.GetObject("dgvCopyTerm.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.IDColumn = 5
        Me.dgvCopyTerm.IgnoreSpecialColumns = False
        Me.dgvCopyTerm.Location = New System.Drawing.Point(3, 44)
        Me.dgvCopyTerm.MoneyColumns = CType(resources.GetObject("dgvCopyTerm.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.MultiSelect = False
        Me.dgvCopyTerm.Name = "dgvCopyTerm"
        Me.dgvCopyTerm.Navigator = False
        Me.dgvCopyTerm.NavigatorNode = Nothing
        Me.dgvCopyTerm.Notifications = False
        Me.dgvCopyTerm.PercentColumns = CType(resources.GetObject("dgvCopyTerm.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.PickerName = Nothing
        Me.dgvCopyTerm.ReadOnly = True
        Me.dgvCopyTerm.RowHeadersVisible = False
        Me.dgvCopyTerm.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCopyTerm.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCopyTerm.RowTemplate.Height = 19
        Me.dgvCopyTerm.SaveColumns = True
        Me.dgvCopyTerm.SelectFirstRow = False
        Me.dgvCopyTerm.SelectFirstRowValue = -9999
        Me.dgvCopyTerm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCopyTerm.Size = New System.Drawing.Size(537, 151)
        Me.dgvCopyTerm.StandardTab = True
        Me.dgvCopyTerm.SubduedColumns = CType(resources.GetObject("dgvCopyTerm.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.TabIndex = 15
        Me.dgvCopyTerm.TimeColumns = CType(resources.GetObject("dgvCopyTerm.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyTerm.TimeFormat = Nothing
        Me.dgvCopyTerm.WeekdayColumns = CType(resources.GetObject("dgvCopyTerm.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboCopyDomain)
        Me.Panel1.Controls.Add(Me.lblCopyDomain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(537, 28)
        Me.Panel1.TabIndex = 16
        '
        'cboCopyDomain
        '
        Me.cboCopyDomain.DisplayMember = "Description"
        Me.cboCopyDomain.FormattingEnabled = True
        Me.cboCopyDomain.InitialValueIsNothing = False
        Me.cboCopyDomain.Location = New System.Drawing.Point(75, 3)
        Me.cboCopyDomain.Name = "cboCopyDomain"
        Me.cboCopyDomain.PreventDropDown = False
        Me.cboCopyDomain.SelectNothingFlag = False
        Me.cboCopyDomain.Size = New System.Drawing.Size(206, 21)
        Me.cboCopyDomain.TabIndex = 13
        Me.cboCopyDomain.ValueMember = "ID"
        '
        'lblCopyDomain
        '
        Me.lblCopyDomain.AutoEllipsis = True
        Me.lblCopyDomain.HighlightBorder = False
        Me.lblCopyDomain.Location = New System.Drawing.Point(3, 3)
        Me.lblCopyDomain.Name = "lblCopyDomain"
        Me.lblCopyDomain.Size = New System.Drawing.Size(66, 18)
        Me.lblCopyDomain.TabIndex = 12
        Me.lblCopyDomain.Text = "Domain:"
        Me.lblCopyDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgvPasteTerm)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(543, 197)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Copy Preferences To:"
        '
        'dgvPasteTerm
        '
        Me.dgvPasteTerm.AllowUserToAddRows = False
        Me.dgvPasteTerm.AllowUserToDeleteRows = False
        Me.dgvPasteTerm.AllowUserToOrderColumns = True
        Me.dgvPasteTerm.AllowUserToResizeRows = False
        Me.dgvPasteTerm.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPasteTerm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPasteTerm.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPasteTerm.CheckBoxes = False
        Me.dgvPasteTerm.ColorColumnWidth = 0.0!
        Me.dgvPasteTerm.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPasteTerm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPasteTerm.ColumnsSaved = False
        Me.dgvPasteTerm.ColumnsVisible = 5
        Me.dgvPasteTerm.DateColumns = CType(resources.GetObject("dgvPasteTerm.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.DateFormat = Nothing
        Me.dgvPasteTerm.DecimalColumns = CType(resources.GetObject("dgvPasteTerm.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPasteTerm.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPasteTerm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPasteTerm.FrozenColumns = CType(resources.GetObject("dgvPasteTerm.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.GroupBrowse = False
        Me.dgvPasteTerm.HiddenColumns = CType(resources.GetObject("dgvPasteTerm.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.IDColumn = 5
        Me.dgvPasteTerm.IgnoreSpecialColumns = False
        Me.dgvPasteTerm.Location = New System.Drawing.Point(3, 44)
        Me.dgvPasteTerm.MoneyColumns = CType(resources.GetObject("dgvPasteTerm.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.MultiSelect = False
        Me.dgvPasteTerm.Name = "dgvPasteTerm"
        Me.dgvPasteTerm.Navigator = False
        Me.dgvPasteTerm.NavigatorNode = Nothing
        Me.dgvPasteTerm.Notifications = False
        Me.dgvPasteTerm.PercentColumns = CType(resources.GetObject("dgvPasteTerm.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.PickerName = Nothing
        Me.dgvPasteTerm.ReadOnly = True
        Me.dgvPasteTerm.RowHeadersVisible = False
        Me.dgvPasteTerm.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPasteTerm.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvPasteTerm.RowTemplate.Height = 19
        Me.dgvPasteTerm.SaveColumns = True
        Me.dgvPasteTerm.SelectFirstRow = False
        Me.dgvPasteTerm.SelectFirstRowValue = -9999
        Me.dgvPasteTerm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPasteTerm.Size = New System.Drawing.Size(537, 150)
        Me.dgvPasteTerm.StandardTab = True
        Me.dgvPasteTerm.SubduedColumns = CType(resources.GetObject("dgvPasteTerm.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.TabIndex = 16
        Me.dgvPasteTerm.TimeColumns = CType(resources.GetObject("dgvPasteTerm.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPasteTerm.TimeFormat = Nothing
        Me.dgvPasteTerm.WeekdayColumns = CType(resources.GetObject("dgvPasteTerm.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkMatchingInstructorsOnly)
        Me.Panel2.Controls.Add(Me.cboPasteDomain)
        Me.Panel2.Controls.Add(Me.lblPasteDomain)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(537, 28)
        Me.Panel2.TabIndex = 17
        '
        'chkMatchingInstructorsOnly
        '
        Me.chkMatchingInstructorsOnly.AutoSize = True
        Me.chkMatchingInstructorsOnly.Location = New System.Drawing.Point(287, 5)
        Me.chkMatchingInstructorsOnly.Name = "chkMatchingInstructorsOnly"
        Me.chkMatchingInstructorsOnly.Size = New System.Drawing.Size(228, 17)
        Me.chkMatchingInstructorsOnly.TabIndex = 14
        Me.chkMatchingInstructorsOnly.Text = "Copy Preferences Only If Instructors Match"
        Me.chkMatchingInstructorsOnly.UseVisualStyleBackColor = True
        '
        'cboPasteDomain
        '
        Me.cboPasteDomain.DisplayMember = "Description"
        Me.cboPasteDomain.Enabled = False
        Me.cboPasteDomain.FormattingEnabled = True
        Me.cboPasteDomain.InitialValueIsNothing = False
        Me.cboPasteDomain.Location = New System.Drawing.Point(75, 3)
        Me.cboPasteDomain.Name = "cboPasteDomain"
        Me.cboPasteDomain.PreventDropDown = False
        Me.cboPasteDomain.SelectNothingFlag = False
        Me.cboPasteDomain.Size = New System.Drawing.Size(206, 21)
        Me.cboPasteDomain.TabIndex = 13
        Me.cboPasteDomain.ValueMember = "ID"
        '
        'lblPasteDomain
        '
        Me.lblPasteDomain.AutoEllipsis = True
        Me.lblPasteDomain.HighlightBorder = False
        Me.lblPasteDomain.Location = New System.Drawing.Point(3, 3)
        Me.lblPasteDomain.Name = "lblPasteDomain"
        Me.lblPasteDomain.Size = New System.Drawing.Size(66, 18)
        Me.lblPasteDomain.TabIndex = 12
        Me.lblPasteDomain.Text = "Domain:"
        Me.lblPasteDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(390, 410)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(471, 410)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 405)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(543, 2)
        Me.Label3.TabIndex = 7
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTermCopyPreferences
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(550, 436)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(566, 474)
        Me.Name = "frmTermCopyPreferences"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Copy Preferences"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvCopyTerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgvPasteTerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCopyTerm As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboCopyDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCopyDomain As TELLERA.Common.Controls.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgvPasteTerm As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboPasteDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblPasteDomain As TELLERA.Common.Controls.Label
    Friend WithEvents chkMatchingInstructorsOnly As TELLERA.Common.Controls.CheckBox
End Class
