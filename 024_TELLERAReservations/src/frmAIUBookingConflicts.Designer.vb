<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAIUBookingConflicts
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

    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents tabResults As System.Windows.Forms.TabControl
    Friend WithEvents tabConflicts As System.Windows.Forms.TabPage
    Friend WithEvents tabDuplicates As System.Windows.Forms.TabPage
    Friend WithEvents dgvDuplicates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnGoTo As TELLERA.Common.Controls.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim dgcs1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAIUBookingConflicts))
        Dim dgcs2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgcs3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgcs4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgcs5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgcs6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnPrint = New TELLERA.Common.Controls.Button
        Me.btnGoTo = New TELLERA.Common.Controls.Button
        Me.tabResults = New System.Windows.Forms.TabControl
        Me.tabConflicts = New System.Windows.Forms.TabPage
        Me.tabDuplicates = New System.Windows.Forms.TabPage
        Me.dgvDuplicates = New TELLERA.Common.Controls.DataGridView(Me.components)
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabResults.SuspendLayout()
        Me.tabConflicts.SuspendLayout()
        Me.tabDuplicates.SuspendLayout()
        CType(Me.dgvDuplicates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(644, 368)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.AllowUserToResizeRows = False
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.CheckBoxes = False
        Me.dgvBookings.ColorColumnWidth = 0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dgcs1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dgcs1.BackColor = System.Drawing.SystemColors.Control
        dgcs1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgcs1.ForeColor = System.Drawing.SystemColors.WindowText
        dgcs1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgcs1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgcs1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = dgcs1
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 7
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 2
        dgcs2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dgcs2.BackColor = System.Drawing.SystemColors.Window
        dgcs2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgcs2.ForeColor = System.Drawing.SystemColors.ControlText
        dgcs2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgcs2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgcs2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = dgcs2
        Me.dgvBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = 7
        Me.dgvBookings.IgnoreSpecialColumns = False
        Me.dgvBookings.Location = New System.Drawing.Point(3, 3)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.MultiSelect = False
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dgcs3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookings.RowsDefaultCellStyle = dgcs3
        Me.dgvBookings.RowTemplate.Height = 19
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = -9999
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(616, 351)
        Me.dgvBookings.StandardTab = True
        Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TabIndex = 0
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(644, 57)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "&Print"
        '
        'btnGoTo
        '
        Me.btnGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoTo.AutoEllipsis = True
        Me.btnGoTo.Location = New System.Drawing.Point(644, 33)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(75, 23)
        Me.btnGoTo.TabIndex = 1
        Me.btnGoTo.Text = "&Go To"
        '
        'tabResults
        '
        Me.tabResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabResults.Controls.Add(Me.tabConflicts)
        Me.tabResults.Controls.Add(Me.tabDuplicates)
        Me.tabResults.Location = New System.Drawing.Point(8, 8)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.SelectedIndex = 0
        Me.tabResults.Size = New System.Drawing.Size(630, 383)
        Me.tabResults.TabIndex = 4
        '
        'tabConflicts
        '
        Me.tabConflicts.Controls.Add(Me.dgvBookings)
        Me.tabConflicts.Location = New System.Drawing.Point(4, 22)
        Me.tabConflicts.Name = "tabConflicts"
        Me.tabConflicts.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConflicts.Size = New System.Drawing.Size(622, 357)
        Me.tabConflicts.TabIndex = 0
        Me.tabConflicts.Text = "Booking Conflicts"
        Me.tabConflicts.UseVisualStyleBackColor = True
        '
        'tabDuplicates
        '
        Me.tabDuplicates.Controls.Add(Me.dgvDuplicates)
        Me.tabDuplicates.Location = New System.Drawing.Point(4, 22)
        Me.tabDuplicates.Name = "tabDuplicates"
        Me.tabDuplicates.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDuplicates.Size = New System.Drawing.Size(622, 357)
        Me.tabDuplicates.TabIndex = 1
        Me.tabDuplicates.Text = "Duplicates"
        Me.tabDuplicates.UseVisualStyleBackColor = True
        '
        'dgvDuplicates
        '
        Me.dgvDuplicates.AllowUserToAddRows = False
        Me.dgvDuplicates.AllowUserToDeleteRows = False
        Me.dgvDuplicates.AllowUserToOrderColumns = True
        Me.dgvDuplicates.AllowUserToResizeRows = False
        Me.dgvDuplicates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDuplicates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDuplicates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDuplicates.CheckBoxes = False
        Me.dgvDuplicates.ColorColumnWidth = 0!
        Me.dgvDuplicates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dgcs4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dgcs4.BackColor = System.Drawing.SystemColors.Control
        dgcs4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgcs4.ForeColor = System.Drawing.SystemColors.WindowText
        dgcs4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgcs4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgcs4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDuplicates.ColumnHeadersDefaultCellStyle = dgcs4
        Me.dgvDuplicates.ColumnsSaved = False
        Me.dgvDuplicates.ColumnsVisible = 13
        Me.dgvDuplicates.DateColumns = CType(resources.GetObject("dgvDuplicates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.DateFormat = Nothing
        Me.dgvDuplicates.DecimalColumns = CType(resources.GetObject("dgvDuplicates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.DecimalPlaces = 2
        dgcs5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dgcs5.BackColor = System.Drawing.SystemColors.Window
        dgcs5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgcs5.ForeColor = System.Drawing.SystemColors.ControlText
        dgcs5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgcs5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgcs5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDuplicates.DefaultCellStyle = dgcs5
        Me.dgvDuplicates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDuplicates.FrozenColumns = CType(resources.GetObject("dgvDuplicates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.GroupBrowse = False
        Me.dgvDuplicates.HiddenColumns = CType(resources.GetObject("dgvDuplicates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.IDColumn = 13
        Me.dgvDuplicates.IgnoreSpecialColumns = False
        Me.dgvDuplicates.Location = New System.Drawing.Point(3, 3)
        Me.dgvDuplicates.MoneyColumns = CType(resources.GetObject("dgvDuplicates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.MultiSelect = False
        Me.dgvDuplicates.Name = "dgvDuplicates"
        Me.dgvDuplicates.Navigator = False
        Me.dgvDuplicates.NavigatorNode = Nothing
        Me.dgvDuplicates.Notifications = False
        Me.dgvDuplicates.PercentColumns = CType(resources.GetObject("dgvDuplicates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.PickerName = Nothing
        Me.dgvDuplicates.ReadOnly = True
        Me.dgvDuplicates.RowHeadersVisible = False
        Me.dgvDuplicates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dgcs6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDuplicates.RowsDefaultCellStyle = dgcs6
        Me.dgvDuplicates.RowTemplate.Height = 19
        Me.dgvDuplicates.SaveColumns = True
        Me.dgvDuplicates.SelectFirstRow = False
        Me.dgvDuplicates.SelectFirstRowValue = -9999
        Me.dgvDuplicates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDuplicates.Size = New System.Drawing.Size(616, 351)
        Me.dgvDuplicates.StandardTab = True
        Me.dgvDuplicates.SubduedColumns = CType(resources.GetObject("dgvDuplicates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.TabIndex = 1
        Me.dgvDuplicates.TimeColumns = CType(resources.GetObject("dgvDuplicates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDuplicates.TimeFormat = Nothing
        Me.dgvDuplicates.WeekdayColumns = CType(resources.GetObject("dgvDuplicates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmAIUBookingConflicts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(728, 398)
        Me.Controls.Add(Me.tabResults)
        Me.Controls.Add(Me.btnGoTo)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmAIUBookingConflicts"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Academic Import Utility Results"
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabResults.ResumeLayout(False)
        Me.tabConflicts.ResumeLayout(False)
        Me.tabDuplicates.ResumeLayout(False)
        CType(Me.dgvDuplicates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
