Imports TELLERA.Common.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVCHostPicker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVCHostPicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvVCHosts = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnSelect = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvVCHosts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvVCHosts
        '
        Me.dgvVCHosts.AllowUserToAddRows = False
        Me.dgvVCHosts.AllowUserToDeleteRows = False
        Me.dgvVCHosts.AllowUserToOrderColumns = True
        Me.dgvVCHosts.AllowUserToResizeRows = False
        Me.dgvVCHosts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvVCHosts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvVCHosts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvVCHosts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvVCHosts.CheckBoxes = False
        Me.dgvVCHosts.ColorColumnWidth = 0!
        Me.dgvVCHosts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVCHosts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvVCHosts.ColumnsSaved = False
        Me.dgvVCHosts.ColumnsVisible = 8
        Me.dgvVCHosts.DateColumns = CType(resources.GetObject("dgvVCHosts.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.DateFormat = Nothing
        Me.dgvVCHosts.DecimalColumns = CType(resources.GetObject("dgvVCHosts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVCHosts.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvVCHosts.FrozenColumns = CType(resources.GetObject("dgvVCHosts.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.GroupBrowse = False
        Me.dgvVCHosts.HiddenColumns = CType(resources.GetObject("dgvVCHosts.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.IDColumn = CType(8, Long)
        Me.dgvVCHosts.IgnoreSpecialColumns = False
        Me.dgvVCHosts.Location = New System.Drawing.Point(8, 28)
        Me.dgvVCHosts.MoneyColumns = CType(resources.GetObject("dgvVCHosts.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.MultiSelect = False
        Me.dgvVCHosts.Name = "dgvVCHosts"
        Me.dgvVCHosts.Navigator = False
        Me.dgvVCHosts.NavigatorNode = Nothing
        Me.dgvVCHosts.Notifications = False
        Me.dgvVCHosts.PercentColumns = CType(resources.GetObject("dgvVCHosts.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.PickerName = Nothing
        Me.dgvVCHosts.ReadOnly = True
        Me.dgvVCHosts.RowHeadersVisible = False
        Me.dgvVCHosts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvVCHosts.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvVCHosts.RowTemplate.Height = 19
        Me.dgvVCHosts.SaveColumns = True
        Me.dgvVCHosts.SelectFirstRow = False
        Me.dgvVCHosts.SelectFirstRowValue = -9999
        Me.dgvVCHosts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVCHosts.Size = New System.Drawing.Size(694, 200)
        Me.dgvVCHosts.StandardTab = True
        Me.dgvVCHosts.SubduedColumns = CType(resources.GetObject("dgvVCHosts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.TabIndex = 1
        Me.dgvVCHosts.TimeColumns = CType(resources.GetObject("dgvVCHosts.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVCHosts.TimeFormat = Nothing
        Me.dgvVCHosts.WeekdayColumns = CType(resources.GetObject("dgvVCHosts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(627, 234)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.AutoEllipsis = True
        Me.btnSelect.Location = New System.Drawing.Point(543, 234)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 3
        Me.btnSelect.Text = "&Select"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(349, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Multiple Video Conferences exist on this Reservation. Choose a Time:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmVCHostPicker
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(714, 269)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.dgvVCHosts)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmVCHostPicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Video Conference Hosts"
        CType(Me.dgvVCHosts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvVCHosts As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelect As TELLERA.Common.Controls.Button

#Region " Local properties "

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label

#End Region


End Class
