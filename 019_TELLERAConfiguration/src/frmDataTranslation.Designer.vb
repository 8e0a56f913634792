Imports TELLERA.Common.BaseObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataTranslation
    Inherits GenericForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataTranslation))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlParentTypes = New System.Windows.Forms.Panel()
        Me.cboParentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.cboFilter = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblFilter = New TELLERA.Common.Controls.Label()
        Me.dgvTranslations = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.chkShowOld = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlParentTypes.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlParentTypes
        '
        Me.pnlParentTypes.Controls.Add(Me.chkShowOld)
        Me.pnlParentTypes.Controls.Add(Me.cboParentType)
        Me.pnlParentTypes.Controls.Add(Me.Label1)
        Me.pnlParentTypes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParentTypes.Location = New System.Drawing.Point(0, 0)
        Me.pnlParentTypes.Name = "pnlParentTypes"
        Me.pnlParentTypes.Size = New System.Drawing.Size(643, 32)
        Me.pnlParentTypes.TabIndex = 0
        '
        'cboParentType
        '
        Me.cboParentType.DisplayMember = "Description"
        Me.cboParentType.FormattingEnabled = True
        Me.cboParentType.InitialValueIsNothing = True
        Me.cboParentType.Location = New System.Drawing.Point(113, 7)
        Me.cboParentType.Name = "cboParentType"
        Me.cboParentType.PreventDropDown = False
        Me.cboParentType.SelectNothingFlag = True
        Me.cboParentType.Size = New System.Drawing.Size(199, 21)
        Me.cboParentType.TabIndex = 1
        Me.cboParentType.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(7, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Translate:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 32)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvItems)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlFilter)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvTranslations)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.SplitContainer1.Size = New System.Drawing.Size(643, 377)
        Me.SplitContainer1.SplitterDistance = 315
        Me.SplitContainer1.TabIndex = 1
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
        Me.dgvItems.ColorColumnWidth = 0!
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
        Me.dgvItems.ColumnsVisible = 1
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = -9999
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(4, 28)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = False
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(311, 349)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 0
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.cboFilter)
        Me.pnlFilter.Controls.Add(Me.lblFilter)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilter.Location = New System.Drawing.Point(4, 0)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(311, 28)
        Me.pnlFilter.TabIndex = 2
        Me.pnlFilter.Visible = False
        '
        'cboFilter
        '
        Me.cboFilter.DisplayMember = "Description"
        Me.cboFilter.FormattingEnabled = True
        Me.cboFilter.InitialValueIsNothing = False
        Me.cboFilter.Location = New System.Drawing.Point(109, 2)
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.PreventDropDown = False
        Me.cboFilter.SelectNothingFlag = False
        Me.cboFilter.Size = New System.Drawing.Size(199, 21)
        Me.cboFilter.TabIndex = 3
        Me.cboFilter.ValueMember = "ID"
        '
        'lblFilter
        '
        Me.lblFilter.AutoEllipsis = True
        Me.lblFilter.HighlightBorder = False
        Me.lblFilter.Location = New System.Drawing.Point(3, 3)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(100, 16)
        Me.lblFilter.TabIndex = 2
        Me.lblFilter.Text = "Filter:"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvTranslations
        '
        Me.dgvTranslations.AllowUserToAddRows = False
        Me.dgvTranslations.AllowUserToDeleteRows = False
        Me.dgvTranslations.AllowUserToOrderColumns = True
        Me.dgvTranslations.AllowUserToResizeRows = False
        Me.dgvTranslations.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTranslations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvTranslations.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTranslations.CheckBoxes = False
        Me.dgvTranslations.ColorColumnWidth = 0!
        Me.dgvTranslations.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTranslations.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvTranslations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTranslations.ColumnsSaved = False
        Me.dgvTranslations.ColumnsVisible = 1
        Me.dgvTranslations.DateColumns = CType(resources.GetObject("dgvTranslations.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.DateFormat = Nothing
        Me.dgvTranslations.DecimalColumns = CType(resources.GetObject("dgvTranslations.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTranslations.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvTranslations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTranslations.FrozenColumns = CType(resources.GetObject("dgvTranslations.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.GroupBrowse = False
        Me.dgvTranslations.HiddenColumns = CType(resources.GetObject("dgvTranslations.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.IDColumn = -9999
        Me.dgvTranslations.IgnoreSpecialColumns = False
        Me.dgvTranslations.Location = New System.Drawing.Point(0, 0)
        Me.dgvTranslations.MoneyColumns = CType(resources.GetObject("dgvTranslations.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.Name = "dgvTranslations"
        Me.dgvTranslations.Navigator = False
        Me.dgvTranslations.NavigatorNode = Nothing
        Me.dgvTranslations.Notifications = False
        Me.dgvTranslations.PercentColumns = CType(resources.GetObject("dgvTranslations.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.PickerName = Nothing
        Me.dgvTranslations.ReadOnly = True
        Me.dgvTranslations.RowHeadersVisible = False
        Me.dgvTranslations.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvTranslations.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTranslations.RowTemplate.Height = 19
        Me.dgvTranslations.SaveColumns = True
        Me.dgvTranslations.SelectFirstRow = False
        Me.dgvTranslations.SelectFirstRowValue = -9999
        Me.dgvTranslations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTranslations.Size = New System.Drawing.Size(320, 377)
        Me.dgvTranslations.StandardTab = True
        Me.dgvTranslations.SubduedColumns = CType(resources.GetObject("dgvTranslations.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TabIndex = 0
        Me.dgvTranslations.TimeColumns = CType(resources.GetObject("dgvTranslations.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TimeFormat = Nothing
        Me.dgvTranslations.WeekdayColumns = CType(resources.GetObject("dgvTranslations.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 409)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(643, 29)
        Me.Panel1.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(565, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'chkShowOld
        '
        Me.chkShowOld.AutoSize = True
        Me.chkShowOld.Location = New System.Drawing.Point(318, 9)
        Me.chkShowOld.Name = "chkShowOld"
        Me.chkShowOld.Size = New System.Drawing.Size(72, 17)
        Me.chkShowOld.TabIndex = 2
        Me.chkShowOld.Text = "Show Old"
        Me.chkShowOld.UseVisualStyleBackColor = True
        Me.chkShowOld.Visible = False
        '
        'frmDataTranslation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 438)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlParentTypes)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmDataTranslation"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Web Data Translation"
        Me.pnlParentTypes.ResumeLayout(False)
        Me.pnlParentTypes.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlParentTypes As System.Windows.Forms.Panel
    Friend WithEvents cboParentType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvTranslations As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents cboFilter As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblFilter As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowOld As TELLERA.Common.Controls.CheckBox
End Class
