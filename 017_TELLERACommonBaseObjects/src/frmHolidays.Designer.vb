<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidays
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnOK As Controls.Button
    Friend WithEvents dgvHolidays As Controls.DataGridView
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents splHolidays As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHolidays))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.dgvHolidays = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.splHolidays = New System.Windows.Forms.SplitContainer()
        CType(Me.dgvHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splHolidays.Panel1.SuspendLayout()
        Me.splHolidays.Panel2.SuspendLayout()
        Me.splHolidays.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(183, 342)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'dgvHolidays
        '
        Me.dgvHolidays.AllowUserToAddRows = False
        Me.dgvHolidays.AllowUserToDeleteRows = False
        Me.dgvHolidays.AllowUserToOrderColumns = True
        Me.dgvHolidays.AllowUserToResizeRows = False
        Me.dgvHolidays.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHolidays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHolidays.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHolidays.CheckBoxes = False
        Me.dgvHolidays.ColorColumnWidth = 0.0!
        Me.dgvHolidays.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHolidays.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvHolidays.ColumnsSaved = False
        Me.dgvHolidays.ColumnsVisible = 1
        Me.dgvHolidays.DateColumns = CType(resources.GetObject("dgvHolidays.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.DateFormat = Nothing
        Me.dgvHolidays.DecimalColumns = CType(resources.GetObject("dgvHolidays.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.DecimalPlaces = 2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHolidays.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHolidays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHolidays.FrozenColumns = CType(resources.GetObject("dgvHolidays.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.GroupBrowse = False
        Me.dgvHolidays.HiddenColumns = CType(resources.GetObject("dgvHolidays.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.IDColumn = 1
        Me.dgvHolidays.IgnoreSpecialColumns = False
        Me.dgvHolidays.Location = New System.Drawing.Point(0, 0)
        Me.dgvHolidays.MoneyColumns = CType(resources.GetObject("dgvHolidays.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.MultiSelect = False
        Me.dgvHolidays.Name = "dgvHolidays"
        Me.dgvHolidays.Navigator = False
        Me.dgvHolidays.NavigatorNode = Nothing
        Me.dgvHolidays.Notifications = False
        Me.dgvHolidays.PercentColumns = CType(resources.GetObject("dgvHolidays.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.PickerName = Nothing
        Me.dgvHolidays.ReadOnly = True
        Me.dgvHolidays.RowHeadersVisible = False
        Me.dgvHolidays.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHolidays.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvHolidays.RowTemplate.Height = 19
        Me.dgvHolidays.SaveColumns = True
        Me.dgvHolidays.SelectFirstRow = True
        Me.dgvHolidays.SelectFirstRowValue = -9999
        Me.dgvHolidays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHolidays.Size = New System.Drawing.Size(254, 181)
        Me.dgvHolidays.StandardTab = True
        Me.dgvHolidays.SubduedColumns = CType(resources.GetObject("dgvHolidays.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.TabIndex = 0
        Me.dgvHolidays.TimeColumns = CType(resources.GetObject("dgvHolidays.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.TimeFormat = Nothing
        Me.dgvHolidays.WeekdayColumns = CType(resources.GetObject("dgvHolidays.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(0, 20)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.Size = New System.Drawing.Size(254, 127)
        Me.txtNotes.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(254, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Notes:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splHolidays
        '
        Me.splHolidays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splHolidays.Location = New System.Drawing.Point(4, 4)
        Me.splHolidays.Name = "splHolidays"
        Me.splHolidays.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splHolidays.Panel1
        '
        Me.splHolidays.Panel1.Controls.Add(Me.dgvHolidays)
        '
        'splHolidays.Panel2
        '
        Me.splHolidays.Panel2.Controls.Add(Me.txtNotes)
        Me.splHolidays.Panel2.Controls.Add(Me.Label1)
        Me.splHolidays.Size = New System.Drawing.Size(254, 332)
        Me.splHolidays.SplitterDistance = 181
        Me.splHolidays.TabIndex = 0
        '
        'frmHolidays
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(264, 370)
        Me.ControlBox = False
        Me.Controls.Add(Me.splHolidays)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(248, 336)
        Me.Name = "frmHolidays"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Special Dates"
        CType(Me.dgvHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splHolidays.Panel1.ResumeLayout(False)
        Me.splHolidays.Panel2.ResumeLayout(False)
        Me.splHolidays.Panel2.PerformLayout()
        CType(Me.splHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splHolidays.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
