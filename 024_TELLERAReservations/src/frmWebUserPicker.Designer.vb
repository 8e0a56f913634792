<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebUserPicker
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

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebUserPicker))
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.btnCancel = New TELLERA.Common.Controls.Button()
		Me.btnOK = New TELLERA.Common.Controls.Button()
		Me.btnDisplay = New TELLERA.Common.Controls.Button()
		Me.txtSearch = New System.Windows.Forms.TextBox()
		Me.Label1 = New TELLERA.Common.Controls.Label()
		Me.dgvWebUsers = New TELLERA.Common.Controls.DataGridView(Me.components)
		Me.cboSearchBy = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label2 = New TELLERA.Common.Controls.Label()
		Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
		Me.ctxOptions = New System.Windows.Forms.ContextMenu()
		Me.mnuNumber = New System.Windows.Forms.MenuItem()
		Me.mnu1000 = New System.Windows.Forms.MenuItem()
		Me.mnu5000 = New System.Windows.Forms.MenuItem()
		Me.mnu10000 = New System.Windows.Forms.MenuItem()
		Me.Button1 = New TELLERA.Common.Controls.Button()
		Me.Button2 = New TELLERA.Common.Controls.Button()
		Me.Button3 = New TELLERA.Common.Controls.Button()
		Me.Button4 = New TELLERA.Common.Controls.Button()
		Me.Label6 = New TELLERA.Common.Controls.Label()
		CType(Me.dgvWebUsers, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuOptions.SuspendLayout()
		Me.SuspendLayout()
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.AutoEllipsis = True
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(372, 388)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 4
		Me.btnCancel.Text = "&Cancel"
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.AutoEllipsis = True
		Me.btnOK.Location = New System.Drawing.Point(292, 388)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 3
		Me.btnOK.Text = "&Select"
		'
		'btnDisplay
		'
		Me.btnDisplay.AutoEllipsis = True
		Me.btnDisplay.Location = New System.Drawing.Point(220, 56)
		Me.btnDisplay.Name = "btnDisplay"
		Me.btnDisplay.Size = New System.Drawing.Size(56, 20)
		Me.btnDisplay.TabIndex = 1
		Me.btnDisplay.Text = "&Display"
		'
		'txtSearch
		'
		Me.txtSearch.Location = New System.Drawing.Point(72, 56)
		Me.txtSearch.Name = "txtSearch"
		Me.txtSearch.Size = New System.Drawing.Size(140, 20)
		Me.txtSearch.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.AutoEllipsis = True
		Me.Label1.HighlightBorder = False
		Me.Label1.Location = New System.Drawing.Point(8, 56)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(64, 20)
		Me.Label1.TabIndex = 7
		Me.Label1.Text = "Search:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'dgvWebUsers
		'
		Me.dgvWebUsers.AllowUserToAddRows = False
		Me.dgvWebUsers.AllowUserToDeleteRows = False
		Me.dgvWebUsers.AllowUserToOrderColumns = True
		Me.dgvWebUsers.AllowUserToResizeRows = False
		Me.dgvWebUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgvWebUsers.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvWebUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvWebUsers.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvWebUsers.CheckBoxes = False
		Me.dgvWebUsers.ColorColumnWidth = 0.0!
		Me.dgvWebUsers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvWebUsers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dgvWebUsers.ColumnsSaved = False
		Me.dgvWebUsers.ColumnsVisible = 2
		Me.dgvWebUsers.DateColumns = CType(resources.GetObject("dgvWebUsers.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.DateFormat = Nothing
		Me.dgvWebUsers.DecimalColumns = CType(resources.GetObject("dgvWebUsers.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.DecimalPlaces = 2
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvWebUsers.DefaultCellStyle = DataGridViewCellStyle2
		Me.dgvWebUsers.FrozenColumns = CType(resources.GetObject("dgvWebUsers.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.GroupBrowse = False
		Me.dgvWebUsers.HiddenColumns = CType(resources.GetObject("dgvWebUsers.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.IDColumn = 2
		Me.dgvWebUsers.IgnoreSpecialColumns = False
		Me.dgvWebUsers.Location = New System.Drawing.Point(8, 84)
		Me.dgvWebUsers.MoneyColumns = CType(resources.GetObject("dgvWebUsers.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.MultiSelect = False
		Me.dgvWebUsers.Name = "dgvWebUsers"
		Me.dgvWebUsers.Navigator = False
		Me.dgvWebUsers.NavigatorNode = Nothing
		Me.dgvWebUsers.Notifications = False
		Me.dgvWebUsers.PercentColumns = CType(resources.GetObject("dgvWebUsers.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.PickerName = Nothing
		Me.dgvWebUsers.ReadOnly = True
		Me.dgvWebUsers.RowHeadersVisible = False
		Me.dgvWebUsers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvWebUsers.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.dgvWebUsers.RowTemplate.Height = 19
		Me.dgvWebUsers.SaveColumns = True
		Me.dgvWebUsers.SelectFirstRow = False
		Me.dgvWebUsers.SelectFirstRowValue = -9999
		Me.dgvWebUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvWebUsers.Size = New System.Drawing.Size(438, 296)
		Me.dgvWebUsers.StandardTab = True
		Me.dgvWebUsers.SubduedColumns = CType(resources.GetObject("dgvWebUsers.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.TabIndex = 2
		Me.dgvWebUsers.TimeColumns = CType(resources.GetObject("dgvWebUsers.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvWebUsers.TimeFormat = Nothing
		Me.dgvWebUsers.WeekdayColumns = CType(resources.GetObject("dgvWebUsers.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'cboSearchBy
		'
		Me.cboSearchBy.DisplayMember = "Description"
		Me.cboSearchBy.InitialValueIsNothing = False
		Me.cboSearchBy.Location = New System.Drawing.Point(72, 28)
		Me.cboSearchBy.Name = "cboSearchBy"
		Me.cboSearchBy.PreventDropDown = False
		Me.cboSearchBy.SelectNothingFlag = False
		Me.cboSearchBy.Size = New System.Drawing.Size(136, 21)
		Me.cboSearchBy.TabIndex = 5
		Me.cboSearchBy.ValueMember = "ID"
		'
		'Label2
		'
		Me.Label2.AutoEllipsis = True
		Me.Label2.HighlightBorder = False
		Me.Label2.Location = New System.Drawing.Point(8, 28)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(64, 20)
		Me.Label2.TabIndex = 6
		Me.Label2.Text = "Search By:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'mnuOptions
		'
		Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.mnuOptions.ContextMenu = Me.ctxOptions
		Me.mnuOptions.Controls.Add(Me.Button1)
		Me.mnuOptions.Controls.Add(Me.Button2)
		Me.mnuOptions.Controls.Add(Me.Button3)
		Me.mnuOptions.Controls.Add(Me.Button4)
		Me.mnuOptions.Image = Nothing
		Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.mnuOptions.Location = New System.Drawing.Point(407, 0)
		Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
		Me.mnuOptions.MenuText = "&Options"
		Me.mnuOptions.Name = "mnuOptions"
		Me.mnuOptions.ShowMenuOnMouseMove = False
		Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
		Me.mnuOptions.TabIndex = 70
		Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ctxOptions
		'
		Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNumber})
		'
		'mnuNumber
		'
		Me.mnuNumber.Index = 0
		Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu1000, Me.mnu5000, Me.mnu10000})
		Me.mnuNumber.Text = "Number Of Records To Return"
		'
		'mnu1000
		'
		Me.mnu1000.Index = 0
		Me.mnu1000.RadioCheck = True
		Me.mnu1000.Text = "1000"
		'
		'mnu5000
		'
		Me.mnu5000.Checked = True
		Me.mnu5000.Index = 1
		Me.mnu5000.RadioCheck = True
		Me.mnu5000.Text = "5000"
		'
		'mnu10000
		'
		Me.mnu10000.Index = 2
		Me.mnu10000.RadioCheck = True
		Me.mnu10000.Text = "10000"
		'
		'Button1
		'
		Me.Button1.AutoEllipsis = True
		Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button1.Location = New System.Drawing.Point(0, 0)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(50, 20)
		Me.Button1.TabIndex = 0
		Me.Button1.TabStop = False
		Me.Button1.Text = "&Options"
		'
		'Button2
		'
		Me.Button2.AutoEllipsis = True
		Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button2.Location = New System.Drawing.Point(0, 0)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(50, 20)
		Me.Button2.TabIndex = 0
		Me.Button2.TabStop = False
		Me.Button2.Text = "&Options"
		'
		'Button3
		'
		Me.Button3.AutoEllipsis = True
		Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button3.Location = New System.Drawing.Point(0, 0)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(50, 20)
		Me.Button3.TabIndex = 0
		Me.Button3.TabStop = False
		Me.Button3.Text = "&Options"
		'
		'Button4
		'
		Me.Button4.AutoEllipsis = True
		Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button4.Location = New System.Drawing.Point(0, 0)
		Me.Button4.Name = "Button4"
		Me.Button4.Size = New System.Drawing.Size(50, 20)
		Me.Button4.TabIndex = 0
		Me.Button4.TabStop = False
		Me.Button4.Text = "&Options"
		'
		'Label6
		'
		Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label6.AutoEllipsis = True
		Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label6.HighlightBorder = False
		Me.Label6.Location = New System.Drawing.Point(0, 20)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(456, 2)
		Me.Label6.TabIndex = 69
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmWebUserPicker
		'
		Me.AcceptButton = Me.btnDisplay
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(456, 418)
		Me.Controls.Add(Me.mnuOptions)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.cboSearchBy)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.dgvWebUsers)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtSearch)
		Me.Controls.Add(Me.btnDisplay)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.btnCancel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(464, 452)
		Me.Name = "frmWebUserPicker"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Everyday Users"
		CType(Me.dgvWebUsers, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuOptions.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
	Friend WithEvents btnOK As TELLERA.Common.Controls.Button
	Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
	Friend WithEvents txtSearch As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents dgvWebUsers As TELLERA.Common.Controls.DataGridView
	Friend WithEvents cboSearchBy As TELLERA.Common.Controls.ComboBox
	Friend WithEvents Label2 As TELLERA.Common.Controls.Label
	Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
	Friend WithEvents Button1 As TELLERA.Common.Controls.Button
	Friend WithEvents Button2 As TELLERA.Common.Controls.Button
	Friend WithEvents Button3 As TELLERA.Common.Controls.Button
	Friend WithEvents Button4 As TELLERA.Common.Controls.Button
	Friend WithEvents Label6 As TELLERA.Common.Controls.Label
	Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNumber As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu5000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu10000 As System.Windows.Forms.MenuItem
End Class
