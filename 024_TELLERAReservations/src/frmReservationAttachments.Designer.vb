<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationAttachments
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationAttachments))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.dgvAttachments = New TELLERA.Common.Controls.DataGridView(Me.components)
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(516, 325)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'dgvAttachments
        '
        Me.dgvAttachments.AllowUserToAddRows = False
        Me.dgvAttachments.AllowUserToDeleteRows = False
        Me.dgvAttachments.AllowUserToOrderColumns = True
        Me.dgvAttachments.AllowUserToResizeRows = False
        Me.dgvAttachments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAttachments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAttachments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttachments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAttachments.CheckBoxes = True
        Me.dgvAttachments.ColorColumnWidth = 0.0!
        Me.dgvAttachments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAttachments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAttachments.ColumnsSaved = False
        Me.dgvAttachments.ColumnsVisible = CType(3, Short)
        Me.dgvAttachments.DateColumns = CType(resources.GetObject("dgvAttachments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DateFormat = Nothing
        Me.dgvAttachments.DecimalColumns = CType(resources.GetObject("dgvAttachments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DecimalPlaces = CType(2, Byte)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAttachments.FrozenColumns = CType(resources.GetObject("dgvAttachments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.GroupBrowse = False
        Me.dgvAttachments.HiddenColumns = CType(resources.GetObject("dgvAttachments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.IDColumn = 3
        Me.dgvAttachments.IgnoreSpecialColumns = False
        Me.dgvAttachments.Location = New System.Drawing.Point(12, 12)
        Me.dgvAttachments.MoneyColumns = CType(resources.GetObject("dgvAttachments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.Name = "dgvAttachments"
        Me.dgvAttachments.Navigator = False
        Me.dgvAttachments.NavigatorNode = Nothing
        Me.dgvAttachments.Notifications = False
        Me.dgvAttachments.PercentColumns = CType(resources.GetObject("dgvAttachments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.PickerName = Nothing
        Me.dgvAttachments.ReadOnly = True
        Me.dgvAttachments.RowHeadersVisible = False
        Me.dgvAttachments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAttachments.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAttachments.RowTemplate.Height = 19
        Me.dgvAttachments.SaveColumns = False
        Me.dgvAttachments.SelectFirstRow = False
        Me.dgvAttachments.SelectFirstRowValue = -9999
        Me.dgvAttachments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAttachments.Size = New System.Drawing.Size(579, 307)
        Me.dgvAttachments.StandardTab = True
        Me.dgvAttachments.SubduedColumns = CType(resources.GetObject("dgvAttachments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TabIndex = 1
        Me.dgvAttachments.TimeColumns = CType(resources.GetObject("dgvAttachments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TimeFormat = Nothing
        Me.dgvAttachments.WeekdayColumns = CType(resources.GetObject("dgvAttachments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmReservationAttachments
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 360)
        Me.Controls.Add(Me.dgvAttachments)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(619, 398)
        Me.Name = "frmReservationAttachments"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Include Reservation Attachments"
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents dgvAttachments As TELLERA.Common.Controls.DataGridView
End Class
