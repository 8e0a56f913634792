<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyncBase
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSyncBase))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView()
        Me.btnProcess = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnDoNotImport = New TELLERA.Common.Controls.Button()
        Me.btnCreate = New TELLERA.Common.Controls.Button()
        Me.btnAssign = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.tmrSyncCheck = New System.Windows.Forms.Timer()
        Me.btnUnsync = New TELLERA.Common.Controls.Button()
        Me.btnGetSISID = New TELLERA.Common.Controls.Button()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 0.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 5
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 5
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(3, 30)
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
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(567, 324)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 0
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnProcess
        '
        Me.btnProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProcess.AutoEllipsis = True
        Me.btnProcess.Location = New System.Drawing.Point(576, 362)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(81, 23)
        Me.btnProcess.TabIndex = 9
        Me.btnProcess.Text = "&Process"
        Me.btnProcess.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(3, 362)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "&Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnDoNotImport
        '
        Me.btnDoNotImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDoNotImport.AutoEllipsis = True
        Me.btnDoNotImport.Location = New System.Drawing.Point(576, 80)
        Me.btnDoNotImport.Name = "btnDoNotImport"
        Me.btnDoNotImport.Size = New System.Drawing.Size(81, 23)
        Me.btnDoNotImport.TabIndex = 3
        Me.btnDoNotImport.Text = "&Do Not Import"
        Me.btnDoNotImport.UseVisualStyleBackColor = True
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.AutoEllipsis = True
        Me.btnCreate.Location = New System.Drawing.Point(576, 55)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(81, 23)
        Me.btnCreate.TabIndex = 2
        Me.btnCreate.Text = "C&reate"
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'btnAssign
        '
        Me.btnAssign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssign.AutoEllipsis = True
        Me.btnAssign.Location = New System.Drawing.Point(576, 30)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.Size = New System.Drawing.Size(81, 23)
        Me.btnAssign.TabIndex = 1
        Me.btnAssign.Text = "&Assign"
        Me.btnAssign.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 357)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(654, 2)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Status:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(46, 6)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(148, 21)
        Me.cboStatus.TabIndex = 11
        Me.cboStatus.ValueMember = "ID"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(576, 163)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(81, 23)
        Me.btnSelectAll.TabIndex = 6
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(576, 188)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(81, 23)
        Me.btnUnselectAll.TabIndex = 7
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'tmrSyncCheck
        '
        '
        'btnUnsync
        '
        Me.btnUnsync.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnsync.AutoEllipsis = True
        Me.btnUnsync.Enabled = False
        Me.btnUnsync.Location = New System.Drawing.Point(576, 105)
        Me.btnUnsync.Name = "btnUnsync"
        Me.btnUnsync.Size = New System.Drawing.Size(81, 23)
        Me.btnUnsync.TabIndex = 4
        Me.btnUnsync.Text = "Uns&ync"
        Me.btnUnsync.UseVisualStyleBackColor = True
        '
        'btnGetSISID
        '
        Me.btnGetSISID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGetSISID.AutoEllipsis = True
        Me.btnGetSISID.Enabled = False
        Me.btnGetSISID.Location = New System.Drawing.Point(576, 217)
        Me.btnGetSISID.Name = "btnGetSISID"
        Me.btnGetSISID.Size = New System.Drawing.Size(81, 23)
        Me.btnGetSISID.TabIndex = 8
        Me.btnGetSISID.Text = "&Get SIS ID"
        Me.btnGetSISID.UseVisualStyleBackColor = True
        Me.btnGetSISID.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(576, 130)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(81, 23)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'frmSyncBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(661, 388)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnGetSISID)
        Me.Controls.Add(Me.btnUnsync)
        Me.Controls.Add(Me.btnUnselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDoNotImport)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnAssign)
        Me.Controls.Add(Me.btnProcess)
        Me.Controls.Add(Me.dgvItems)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(669, 422)
        Me.Name = "frmSyncBase"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Campus"
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Protected WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Protected WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Protected WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Protected WithEvents btnProcess As TELLERA.Common.Controls.Button
    Protected WithEvents btnClose As TELLERA.Common.Controls.Button
    Protected WithEvents btnCreate As TELLERA.Common.Controls.Button
    Protected WithEvents btnAssign As TELLERA.Common.Controls.Button
    Protected WithEvents btnDoNotImport As TELLERA.Common.Controls.Button
    Protected WithEvents Label1 As TELLERA.Common.Controls.Label
    Protected WithEvents Label2 As TELLERA.Common.Controls.Label
    Protected WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tmrSyncCheck As System.Windows.Forms.Timer
    Protected WithEvents btnUnsync As TELLERA.Common.Controls.Button
    Protected WithEvents btnGetSISID As TELLERA.Common.Controls.Button
    Protected WithEvents btnPrint As TELLERA.Common.Controls.Button

End Class
