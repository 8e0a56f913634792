<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSOResourcePicker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSOResourcePicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.dgvResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblFilter = New TELLERA.Common.Controls.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(218, 462)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'dgvResources
        '
        Me.dgvResources.AllowUserToAddRows = False
        Me.dgvResources.AllowUserToDeleteRows = False
        Me.dgvResources.AllowUserToOrderColumns = True
        Me.dgvResources.AllowUserToResizeRows = False
        Me.dgvResources.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvResources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvResources.CausesValidation = False
        Me.dgvResources.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvResources.CheckBoxes = True
        Me.dgvResources.ColorColumnWidth = 0!
        Me.dgvResources.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvResources.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResources.ColumnsSaved = False
        Me.dgvResources.ColumnsVisible = 2
        Me.dgvResources.DateColumns = CType(resources.GetObject("dgvResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DateFormat = Nothing
        Me.dgvResources.DecimalColumns = CType(resources.GetObject("dgvResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvResources.FrozenColumns = CType(resources.GetObject("dgvResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.GroupBrowse = False
        Me.dgvResources.HiddenColumns = CType(resources.GetObject("dgvResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.IDColumn = 2
        Me.dgvResources.IgnoreSpecialColumns = False
        Me.dgvResources.Location = New System.Drawing.Point(2, 37)
        Me.dgvResources.MoneyColumns = CType(resources.GetObject("dgvResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.Name = "dgvResources"
        Me.dgvResources.Navigator = False
        Me.dgvResources.NavigatorNode = Nothing
        Me.dgvResources.Notifications = False
        Me.dgvResources.PercentColumns = CType(resources.GetObject("dgvResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.PickerName = Nothing
        Me.dgvResources.ReadOnly = True
        Me.dgvResources.RowHeadersVisible = False
        Me.dgvResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResources.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvResources.RowTemplate.Height = 19
        Me.dgvResources.SaveColumns = True
        Me.dgvResources.SelectFirstRow = False
        Me.dgvResources.SelectFirstRowValue = -9999
        Me.dgvResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResources.Size = New System.Drawing.Size(299, 415)
        Me.dgvResources.StandardTab = True
        Me.dgvResources.SubduedColumns = CType(resources.GetObject("dgvResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TabIndex = 0
        Me.dgvResources.TimeColumns = CType(resources.GetObject("dgvResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TimeFormat = Nothing
        Me.dgvResources.WeekdayColumns = CType(resources.GetObject("dgvResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblFilter
        '
        Me.lblFilter.AutoEllipsis = True
        Me.lblFilter.AutoSize = True
        Me.lblFilter.HighlightBorder = False
        Me.lblFilter.Location = New System.Drawing.Point(5, 13)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(32, 13)
        Me.lblFilter.TabIndex = 2
        Me.lblFilter.Text = "Filter:"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(36, 9)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(265, 20)
        Me.txtFilter.TabIndex = 3
        '
        'frmSOResourcePicker
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(303, 493)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvResources)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MaximumSize = New System.Drawing.Size(319, 532)
        Me.MinimumSize = New System.Drawing.Size(319, 532)
        Me.Name = "frmSOResourcePicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Resources Selected"
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvResources As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents lblFilter As TELLERA.Common.Controls.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
End Class
