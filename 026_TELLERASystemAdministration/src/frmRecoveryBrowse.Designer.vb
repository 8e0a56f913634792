<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecoveryBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboRecoveryMode As TELLERA.Common.Controls.ComboBox
    Friend WithEvents dgvBrowse As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnExecute As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecoveryBrowse))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.cboRecoveryMode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.dgvBrowse = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnExecute = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.txtDescription = New System.Windows.Forms.TextBox
        CType(Me.dgvBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Recovery Mode:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRecoveryMode
        '
        Me.cboRecoveryMode.DisplayMember = "Description"
        Me.cboRecoveryMode.InitialValueIsNothing = False
        Me.cboRecoveryMode.Items.AddRange(New Object() {"Edit Data", "Functions"})
        Me.cboRecoveryMode.Location = New System.Drawing.Point(104, 4)
        Me.cboRecoveryMode.Name = "cboRecoveryMode"
        Me.cboRecoveryMode.PreventDropDown = False
        Me.cboRecoveryMode.SelectNothingFlag = False
        Me.cboRecoveryMode.Size = New System.Drawing.Size(156, 21)
        Me.cboRecoveryMode.TabIndex = 1
        Me.cboRecoveryMode.Text = "Edit Data"
        Me.cboRecoveryMode.ValueMember = "ID"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.AllowUserToAddRows = False
        Me.dgvBrowse.AllowUserToDeleteRows = False
        Me.dgvBrowse.AllowUserToOrderColumns = True
        Me.dgvBrowse.AllowUserToResizeRows = False
        Me.dgvBrowse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvBrowse.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBrowse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBrowse.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBrowse.CheckBoxes = False
        Me.dgvBrowse.ColorColumnWidth = 0.0!
        Me.dgvBrowse.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBrowse.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBrowse.ColumnsSaved = False
        Me.dgvBrowse.ColumnsVisible = 1
        Me.dgvBrowse.DateColumns = CType(resources.GetObject("dgvBrowse.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.DateFormat = Nothing
        Me.dgvBrowse.DecimalColumns = CType(resources.GetObject("dgvBrowse.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBrowse.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBrowse.FrozenColumns = CType(resources.GetObject("dgvBrowse.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.GroupBrowse = False
        Me.dgvBrowse.HiddenColumns = CType(resources.GetObject("dgvBrowse.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.IDColumn = 1
        Me.dgvBrowse.IgnoreSpecialColumns = False
        Me.dgvBrowse.Location = New System.Drawing.Point(4, 32)
        Me.dgvBrowse.MoneyColumns = CType(resources.GetObject("dgvBrowse.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.MultiSelect = False
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Navigator = False
        Me.dgvBrowse.NavigatorNode = Nothing
        Me.dgvBrowse.Notifications = False
        Me.dgvBrowse.PercentColumns = CType(resources.GetObject("dgvBrowse.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.PickerName = Nothing
        Me.dgvBrowse.ReadOnly = True
        Me.dgvBrowse.RowHeadersVisible = False
        Me.dgvBrowse.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBrowse.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBrowse.SaveColumns = True
        Me.dgvBrowse.SelectFirstRow = False
        Me.dgvBrowse.SelectFirstRowValue = -9999
        Me.dgvBrowse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBrowse.Size = New System.Drawing.Size(260, 260)
        Me.dgvBrowse.StandardTab = True
        Me.dgvBrowse.SubduedColumns = CType(resources.GetObject("dgvBrowse.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.TabIndex = 2
        Me.dgvBrowse.TimeColumns = CType(resources.GetObject("dgvBrowse.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.TimeFormat = Nothing
        Me.dgvBrowse.WeekdayColumns = CType(resources.GetObject("dgvBrowse.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnExecute
        '
        Me.btnExecute.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExecute.AutoEllipsis = True
        Me.btnExecute.Location = New System.Drawing.Point(272, 32)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(75, 23)
        Me.btnExecute.TabIndex = 3
        Me.btnExecute.Text = "&Open"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(272, 320)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Location = New System.Drawing.Point(4, 296)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(260, 48)
        Me.txtDescription.TabIndex = 5
        '
        'frmRecoveryBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnExecute)
        Me.Controls.Add(Me.dgvBrowse)
        Me.Controls.Add(Me.cboRecoveryMode)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmRecoveryBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Recovery"
        CType(Me.dgvBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
