<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamPatternCourses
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinalExamPatternCourses))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvCourses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnOpen = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCourses
        '
        Me.dgvCourses.AllowUserToAddRows = False
        Me.dgvCourses.AllowUserToDeleteRows = False
        Me.dgvCourses.AllowUserToOrderColumns = True
        Me.dgvCourses.AllowUserToResizeRows = False
        Me.dgvCourses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCourses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourses.CheckBoxes = False
        Me.dgvCourses.ColorColumnWidth = 0.0!
        Me.dgvCourses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCourses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCourses.ColumnsSaved = False
        Me.dgvCourses.ColumnsVisible = 11
        Me.dgvCourses.DateColumns = CType(resources.GetObject("dgvCourses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DateFormat = Nothing
        Me.dgvCourses.DecimalColumns = CType(resources.GetObject("dgvCourses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourses.FrozenColumns = CType(resources.GetObject("dgvCourses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.GroupBrowse = False
        Me.dgvCourses.HiddenColumns = CType(resources.GetObject("dgvCourses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.IDColumn = 11
        Me.dgvCourses.IgnoreSpecialColumns = False
        Me.dgvCourses.Location = New System.Drawing.Point(8, 8)
        Me.dgvCourses.MoneyColumns = CType(resources.GetObject("dgvCourses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.Name = "dgvCourses"
        Me.dgvCourses.Navigator = False
        Me.dgvCourses.NavigatorNode = Nothing
        Me.dgvCourses.Notifications = False
        Me.dgvCourses.PercentColumns = CType(resources.GetObject("dgvCourses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.PickerName = Nothing
        Me.dgvCourses.ReadOnly = True
        Me.dgvCourses.RowHeadersVisible = False
        Me.dgvCourses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourses.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCourses.RowTemplate.Height = 19
        Me.dgvCourses.SaveColumns = True
        Me.dgvCourses.SelectFirstRow = False
        Me.dgvCourses.SelectFirstRowValue = -9999
        Me.dgvCourses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourses.Size = New System.Drawing.Size(626, 338)
        Me.dgvCourses.StandardTab = True
        Me.dgvCourses.SubduedColumns = CType(resources.GetObject("dgvCourses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TabIndex = 1
        Me.dgvCourses.TimeColumns = CType(resources.GetObject("dgvCourses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TimeFormat = Nothing
        Me.dgvCourses.WeekdayColumns = CType(resources.GetObject("dgvCourses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnOpen
        '
        Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpen.AutoEllipsis = True
        Me.btnOpen.Location = New System.Drawing.Point(559, 352)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 2
        Me.btnOpen.Text = "&Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(8, 352)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmFinalExamPatternCourses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(640, 378)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.dgvCourses)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmFinalExamPatternCourses"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Final Exam Courses"
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCourses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button

End Class
