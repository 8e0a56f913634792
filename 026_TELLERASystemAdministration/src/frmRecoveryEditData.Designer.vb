Partial Class frmRecoveryEditData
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
    Friend WithEvents txtWhereClause As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents mnuNumberOfRecords As TELLERA.Common.Controls.MenuItem
    Friend WithEvents ctxNumberOfRecords As System.Windows.Forms.ContextMenu
    Friend WithEvents mnu100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu250 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnlimited As System.Windows.Forms.MenuItem
    Friend WithEvents btnGetData As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvTable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblNumberOfRecords As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecoveryEditData))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtWhereClause = New System.Windows.Forms.TextBox()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.mnuNumberOfRecords = New TELLERA.Common.Controls.MenuItem()
        Me.ctxNumberOfRecords = New System.Windows.Forms.ContextMenu()
        Me.mnu100 = New System.Windows.Forms.MenuItem()
        Me.mnu250 = New System.Windows.Forms.MenuItem()
        Me.mnu500 = New System.Windows.Forms.MenuItem()
        Me.mnu1000 = New System.Windows.Forms.MenuItem()
        Me.mnuUnlimited = New System.Windows.Forms.MenuItem()
        Me.btnGetData = New TELLERA.Common.Controls.Button()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.lblNumberOfRecords = New TELLERA.Common.Controls.Label()
        Me.dgvTable = New TELLERA.Common.Controls.DataGridView(Me.components)
        CType(Me.dgvTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(4, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "WHERE Clause:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWhereClause
        '
        Me.txtWhereClause.AcceptsReturn = True
        Me.txtWhereClause.AcceptsTab = True
        Me.txtWhereClause.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWhereClause.Location = New System.Drawing.Point(92, 44)
        Me.txtWhereClause.Name = "txtWhereClause"
        Me.txtWhereClause.Size = New System.Drawing.Size(424, 20)
        Me.txtWhereClause.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(528, 328)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'mnuNumberOfRecords
        '
        Me.mnuNumberOfRecords.ContextMenu = Me.ctxNumberOfRecords
        Me.mnuNumberOfRecords.Image = Nothing
        Me.mnuNumberOfRecords.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNumberOfRecords.Location = New System.Drawing.Point(4, 0)
        Me.mnuNumberOfRecords.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNumberOfRecords.MenuText = "Number Of Records"
        Me.mnuNumberOfRecords.Name = "mnuNumberOfRecords"
        Me.mnuNumberOfRecords.ShowMenuOnMouseMove = False
        Me.mnuNumberOfRecords.Size = New System.Drawing.Size(104, 19)
        Me.mnuNumberOfRecords.TabIndex = 3
        Me.mnuNumberOfRecords.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctxNumberOfRecords
        '
        Me.ctxNumberOfRecords.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnuUnlimited})
        '
        'mnu100
        '
        Me.mnu100.Checked = True
        Me.mnu100.Index = 0
        Me.mnu100.RadioCheck = True
        Me.mnu100.Text = "100"
        '
        'mnu250
        '
        Me.mnu250.Index = 1
        Me.mnu250.RadioCheck = True
        Me.mnu250.Text = "250"
        '
        'mnu500
        '
        Me.mnu500.Index = 2
        Me.mnu500.RadioCheck = True
        Me.mnu500.Text = "500"
        '
        'mnu1000
        '
        Me.mnu1000.Index = 3
        Me.mnu1000.RadioCheck = True
        Me.mnu1000.Text = "1000"
        '
        'mnuUnlimited
        '
        Me.mnuUnlimited.Index = 4
        Me.mnuUnlimited.RadioCheck = True
        Me.mnuUnlimited.Text = "Unlimited"
        '
        'btnGetData
        '
        Me.btnGetData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGetData.AutoEllipsis = True
        Me.btnGetData.Location = New System.Drawing.Point(524, 44)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 23)
        Me.btnGetData.TabIndex = 1
        Me.btnGetData.Text = "&Get Data"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(4, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(600, 2)
        Me.Label2.TabIndex = 5
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(524, 72)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(4, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(600, 2)
        Me.Label3.TabIndex = 6
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfRecords
        '
        Me.lblNumberOfRecords.AutoEllipsis = True
        Me.lblNumberOfRecords.AutoSize = True
        Me.lblNumberOfRecords.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblNumberOfRecords.Location = New System.Drawing.Point(4, 24)
        Me.lblNumberOfRecords.Name = "lblNumberOfRecords"
        Me.lblNumberOfRecords.Size = New System.Drawing.Size(90, 13)
        Me.lblNumberOfRecords.TabIndex = 8
        Me.lblNumberOfRecords.Text = "First 100 Records"
        Me.lblNumberOfRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNumberOfRecords.Visible = False
        '
        'dgvTable
        '
        Me.dgvTable.AllowUserToAddRows = False
        Me.dgvTable.AllowUserToDeleteRows = False
        Me.dgvTable.AllowUserToOrderColumns = True
        Me.dgvTable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTable.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvTable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTable.ColorColumnWidth = 0.0!
        Me.dgvTable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTable.ColumnsSaved = False
        Me.dgvTable.ColumnsVisible = 1
        Me.dgvTable.DateColumns = CType(resources.GetObject("dgvTable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.DateFormat = Nothing
        Me.dgvTable.DecimalColumns = CType(resources.GetObject("dgvTable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTable.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTable.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvTable.FrozenColumns = CType(resources.GetObject("dgvTable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.GroupBrowse = False
        Me.dgvTable.HiddenColumns = CType(resources.GetObject("dgvTable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.IDColumn = -9999
        Me.dgvTable.Location = New System.Drawing.Point(4, 72)
        Me.dgvTable.MoneyColumns = CType(resources.GetObject("dgvTable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.Name = "dgvTable"
        Me.dgvTable.Navigator = False
        Me.dgvTable.NavigatorNode = Nothing
        Me.dgvTable.Notifications = False
        Me.dgvTable.PercentColumns = CType(resources.GetObject("dgvTable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.PickerName = Nothing
        Me.dgvTable.ReadOnly = True
        Me.dgvTable.RowHeadersVisible = False
        Me.dgvTable.SaveColumns = True
        Me.dgvTable.SelectFirstRow = False
        Me.dgvTable.SelectFirstRowValue = -9999
        Me.dgvTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTable.Size = New System.Drawing.Size(512, 244)
        Me.dgvTable.TabIndex = 9
        Me.dgvTable.TimeColumns = CType(resources.GetObject("dgvTable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTable.TimeFormat = Nothing
        Me.dgvTable.WeekdayColumns = CType(resources.GetObject("dgvTable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmRecoveryEditData
        '
        Me.AcceptButton = Me.btnGetData
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(608, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvTable)
        Me.Controls.Add(Me.lblNumberOfRecords)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnGetData)
        Me.Controls.Add(Me.mnuNumberOfRecords)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtWhereClause)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(480, 388)
        Me.Name = "frmRecoveryEditData"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Recovery Edit Data"
        CType(Me.dgvTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
