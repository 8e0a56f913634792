<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScenarioResolve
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

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScenarioResolve))
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.chkExceptionsOnly = New TELLERA.Common.Controls.CheckBox
		Me.btnClose = New TELLERA.Common.Controls.Button
		Me.btnAssign = New TELLERA.Common.Controls.Button
		Me.Label1 = New TELLERA.Common.Controls.Label
		Me.btnUnassign = New TELLERA.Common.Controls.Button
		Me.btnOpen = New TELLERA.Common.Controls.Button
		Me.btnSearch = New TELLERA.Common.Controls.Button
		Me.lblUnit = New TELLERA.Common.Controls.Label
		Me.cboUnit = New TELLERA.Common.Controls.ComboBox
		Me.cboSubject = New TELLERA.Common.Controls.ComboBox
		Me.lblSubject = New TELLERA.Common.Controls.Label
		Me.splCourseDates = New System.Windows.Forms.SplitContainer
		Me.dgvCourseDates = New DevExpress.XtraGrid.GridControl
		Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView
		Me.dgvConflicts = New TELLERA.Common.Controls.DataGridView
		Me.Label2 = New TELLERA.Common.Controls.Label
		Me.btnSwap = New TELLERA.Common.Controls.Button
		Me.pnlResults = New System.Windows.Forms.Panel
		Me.pnlControls = New System.Windows.Forms.Panel
		Me.btnImport = New TELLERA.Common.Controls.Button
		Me.btnPrint = New TELLERA.Common.Controls.Button
		Me.btnLockIn = New TELLERA.Common.Controls.Button
		CType(Me.splCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.splCourseDates.Panel1.SuspendLayout()
		Me.splCourseDates.Panel2.SuspendLayout()
		Me.splCourseDates.SuspendLayout()
		CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dgvConflicts, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlResults.SuspendLayout()
		Me.pnlControls.SuspendLayout()
		Me.SuspendLayout()
		'
		'chkExceptionsOnly
		'
		Me.chkExceptionsOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.chkExceptionsOnly.AutoSize = True
		Me.chkExceptionsOnly.Checked = True
		Me.chkExceptionsOnly.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkExceptionsOnly.Location = New System.Drawing.Point(3, 340)
		Me.chkExceptionsOnly.Name = "chkExceptionsOnly"
		Me.chkExceptionsOnly.Size = New System.Drawing.Size(102, 17)
		Me.chkExceptionsOnly.TabIndex = 1
		Me.chkExceptionsOnly.Text = "Exceptions Only"
		Me.chkExceptionsOnly.UseVisualStyleBackColor = True
		'
		'btnClose
		'
		Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.btnClose.AutoEllipsis = True
		Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnClose.Location = New System.Drawing.Point(3, 373)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(75, 23)
		Me.btnClose.TabIndex = 7
		Me.btnClose.Text = "&Close"
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'btnAssign
		'
		Me.btnAssign.AutoEllipsis = True
		Me.btnAssign.Location = New System.Drawing.Point(3, 0)
		Me.btnAssign.Name = "btnAssign"
		Me.btnAssign.Size = New System.Drawing.Size(92, 23)
		Me.btnAssign.TabIndex = 0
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
		Me.Label1.Location = New System.Drawing.Point(3, 368)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(739, 2)
		Me.Label1.TabIndex = 4
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnUnassign
		'
		Me.btnUnassign.AutoEllipsis = True
		Me.btnUnassign.Location = New System.Drawing.Point(3, 49)
		Me.btnUnassign.Name = "btnUnassign"
		Me.btnUnassign.Size = New System.Drawing.Size(92, 23)
		Me.btnUnassign.TabIndex = 2
		Me.btnUnassign.Text = "&Unassign"
		Me.btnUnassign.UseVisualStyleBackColor = True
		'
		'btnOpen
		'
		Me.btnOpen.AutoEllipsis = True
		Me.btnOpen.Location = New System.Drawing.Point(3, 152)
		Me.btnOpen.Name = "btnOpen"
		Me.btnOpen.Size = New System.Drawing.Size(92, 23)
		Me.btnOpen.TabIndex = 6
		Me.btnOpen.Text = "&Open"
		Me.btnOpen.UseVisualStyleBackColor = True
		'
		'btnSearch
		'
		Me.btnSearch.AutoEllipsis = True
		Me.btnSearch.Location = New System.Drawing.Point(3, 24)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(92, 23)
		Me.btnSearch.TabIndex = 1
		Me.btnSearch.Text = "&Search"
		Me.btnSearch.UseVisualStyleBackColor = True
		'
		'lblUnit
		'
		Me.lblUnit.AutoEllipsis = True
		Me.lblUnit.HighlightBorder = False
		Me.lblUnit.Location = New System.Drawing.Point(8, 5)
		Me.lblUnit.Name = "lblUnit"
		Me.lblUnit.Size = New System.Drawing.Size(109, 23)
		Me.lblUnit.TabIndex = 7
		Me.lblUnit.Text = "Academic Unit:"
		Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboUnit
		'
		Me.cboUnit.DisplayMember = "Description"
		Me.cboUnit.FormattingEnabled = True
		Me.cboUnit.InitialValueIsNothing = False
		Me.cboUnit.Location = New System.Drawing.Point(123, 7)
		Me.cboUnit.Name = "cboUnit"
		Me.cboUnit.PreventDropDown = False
		Me.cboUnit.SelectNothingFlag = False
		Me.cboUnit.Size = New System.Drawing.Size(172, 21)
		Me.cboUnit.TabIndex = 8
		Me.cboUnit.ValueMember = "ID"
		'
		'cboSubject
		'
		Me.cboSubject.DisplayMember = "Description"
		Me.cboSubject.FormattingEnabled = True
		Me.cboSubject.InitialValueIsNothing = False
		Me.cboSubject.Location = New System.Drawing.Point(424, 7)
		Me.cboSubject.Name = "cboSubject"
		Me.cboSubject.PreventDropDown = False
		Me.cboSubject.SelectNothingFlag = False
		Me.cboSubject.Size = New System.Drawing.Size(172, 21)
		Me.cboSubject.TabIndex = 9
		Me.cboSubject.ValueMember = "ID"
		'
		'lblSubject
		'
		Me.lblSubject.AutoEllipsis = True
		Me.lblSubject.HighlightBorder = False
		Me.lblSubject.Location = New System.Drawing.Point(309, 5)
		Me.lblSubject.Name = "lblSubject"
		Me.lblSubject.Size = New System.Drawing.Size(109, 23)
		Me.lblSubject.TabIndex = 9
		Me.lblSubject.Text = "Subject:"
		Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'splCourseDates
		'
		Me.splCourseDates.Dock = System.Windows.Forms.DockStyle.Fill
		Me.splCourseDates.Location = New System.Drawing.Point(0, 0)
		Me.splCourseDates.Name = "splCourseDates"
		Me.splCourseDates.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'splCourseDates.Panel1
		'
		Me.splCourseDates.Panel1.Controls.Add(Me.dgvCourseDates)
		'
		'splCourseDates.Panel2
		'
		Me.splCourseDates.Panel2.Controls.Add(Me.dgvConflicts)
		Me.splCourseDates.Panel2.Controls.Add(Me.Label2)
		Me.splCourseDates.Size = New System.Drawing.Size(644, 300)
		Me.splCourseDates.SplitterDistance = 185
		Me.splCourseDates.TabIndex = 0
		'
		'dgvCourseDates
		'
		Me.dgvCourseDates.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvCourseDates.Location = New System.Drawing.Point(0, 0)
		Me.dgvCourseDates.LookAndFeel.UseDefaultLookAndFeel = False
		Me.dgvCourseDates.MainView = Me.gvData
		Me.dgvCourseDates.Name = "dgvCourseDates"
		Me.dgvCourseDates.Size = New System.Drawing.Size(644, 185)
		Me.dgvCourseDates.TabIndex = 1
		Me.dgvCourseDates.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData})
		'
		'gvData
		'
		Me.gvData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.gvData.GridControl = Me.dgvCourseDates
		Me.gvData.Name = "gvData"
		Me.gvData.OptionsBehavior.Editable = False
		Me.gvData.OptionsCustomization.AllowQuickHideColumns = False
		Me.gvData.OptionsMenu.ShowGroupSummaryEditorItem = True
		Me.gvData.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.gvData.OptionsView.ColumnAutoWidth = False
		Me.gvData.OptionsView.ShowFooter = True
		Me.gvData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
		Me.gvData.OptionsView.ShowIndicator = False
		Me.gvData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
		'
		'dgvConflicts
		'
		Me.dgvConflicts.AllowUserToAddRows = False
		Me.dgvConflicts.AllowUserToDeleteRows = False
		Me.dgvConflicts.AllowUserToOrderColumns = True
		Me.dgvConflicts.AllowUserToResizeRows = False
		Me.dgvConflicts.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvConflicts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvConflicts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvConflicts.CheckBoxes = False
		Me.dgvConflicts.ColorColumnWidth = 0.0!
		Me.dgvConflicts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[None]
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvConflicts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.dgvConflicts.ColumnsSaved = False
		Me.dgvConflicts.ColumnsVisible = 16
		Me.dgvConflicts.DateColumns = CType(resources.GetObject("dgvConflicts.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.DateFormat = Nothing
		Me.dgvConflicts.DecimalColumns = CType(resources.GetObject("dgvConflicts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.DecimalPlaces = 2
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvConflicts.DefaultCellStyle = DataGridViewCellStyle3
		Me.dgvConflicts.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvConflicts.FrozenColumns = CType(resources.GetObject("dgvConflicts.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.GroupBrowse = False
		Me.dgvConflicts.HiddenColumns = CType(resources.GetObject("dgvConflicts.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.IDColumn = 13
		Me.dgvConflicts.IgnoreSpecialColumns = False
		Me.dgvConflicts.Location = New System.Drawing.Point(0, 23)
		Me.dgvConflicts.MoneyColumns = CType(resources.GetObject("dgvConflicts.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.MultiSelect = False
		Me.dgvConflicts.Name = "dgvConflicts"
		Me.dgvConflicts.Navigator = False
		Me.dgvConflicts.NavigatorNode = Nothing
		Me.dgvConflicts.Notifications = False
		Me.dgvConflicts.PercentColumns = CType(resources.GetObject("dgvConflicts.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.PickerName = Nothing
		Me.dgvConflicts.ReadOnly = True
		Me.dgvConflicts.RowHeadersVisible = False
		Me.dgvConflicts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvConflicts.RowsDefaultCellStyle = DataGridViewCellStyle4
		Me.dgvConflicts.RowTemplate.Height = 19
		Me.dgvConflicts.SaveColumns = True
		Me.dgvConflicts.SelectFirstRow = False
		Me.dgvConflicts.SelectFirstRowValue = -9999
		Me.dgvConflicts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvConflicts.Size = New System.Drawing.Size(644, 88)
		Me.dgvConflicts.StandardTab = True
		Me.dgvConflicts.SubduedColumns = CType(resources.GetObject("dgvConflicts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.TabIndex = 1
		Me.dgvConflicts.TimeColumns = CType(resources.GetObject("dgvConflicts.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvConflicts.TimeFormat = Nothing
		Me.dgvConflicts.WeekdayColumns = CType(resources.GetObject("dgvConflicts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'Label2
		'
		Me.Label2.AutoEllipsis = True
		Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.Label2.HighlightBorder = False
		Me.Label2.Location = New System.Drawing.Point(0, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(644, 23)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Conflicts"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnSwap
		'
		Me.btnSwap.AutoEllipsis = True
		Me.btnSwap.Location = New System.Drawing.Point(3, 74)
		Me.btnSwap.Name = "btnSwap"
		Me.btnSwap.Size = New System.Drawing.Size(92, 23)
		Me.btnSwap.TabIndex = 3
		Me.btnSwap.Text = "S&wap"
		Me.btnSwap.UseVisualStyleBackColor = True
		'
		'pnlResults
		'
		Me.pnlResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlResults.Controls.Add(Me.splCourseDates)
		Me.pnlResults.Controls.Add(Me.pnlControls)
		Me.pnlResults.Location = New System.Drawing.Point(3, 34)
		Me.pnlResults.Name = "pnlResults"
		Me.pnlResults.Size = New System.Drawing.Size(743, 300)
		Me.pnlResults.TabIndex = 0
		'
		'pnlControls
		'
		Me.pnlControls.Controls.Add(Me.btnImport)
		Me.pnlControls.Controls.Add(Me.btnPrint)
		Me.pnlControls.Controls.Add(Me.btnLockIn)
		Me.pnlControls.Controls.Add(Me.btnAssign)
		Me.pnlControls.Controls.Add(Me.btnSwap)
		Me.pnlControls.Controls.Add(Me.btnSearch)
		Me.pnlControls.Controls.Add(Me.btnUnassign)
		Me.pnlControls.Controls.Add(Me.btnOpen)
		Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Right
		Me.pnlControls.Location = New System.Drawing.Point(644, 0)
		Me.pnlControls.Name = "pnlControls"
		Me.pnlControls.Size = New System.Drawing.Size(99, 300)
		Me.pnlControls.TabIndex = 0
		'
		'btnImport
		'
		Me.btnImport.AutoEllipsis = True
		Me.btnImport.Location = New System.Drawing.Point(3, 124)
		Me.btnImport.Name = "btnImport"
		Me.btnImport.Size = New System.Drawing.Size(92, 23)
		Me.btnImport.TabIndex = 5
		Me.btnImport.Text = "&Copy Locations"
		Me.btnImport.UseVisualStyleBackColor = True
		'
		'btnPrint
		'
		Me.btnPrint.AutoEllipsis = True
		Me.btnPrint.Location = New System.Drawing.Point(3, 177)
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(92, 23)
		Me.btnPrint.TabIndex = 7
		Me.btnPrint.Text = "&Print"
		Me.btnPrint.UseVisualStyleBackColor = True
		'
		'btnLockIn
		'
		Me.btnLockIn.AutoEllipsis = True
		Me.btnLockIn.Location = New System.Drawing.Point(3, 99)
		Me.btnLockIn.Name = "btnLockIn"
		Me.btnLockIn.Size = New System.Drawing.Size(92, 23)
		Me.btnLockIn.TabIndex = 4
		Me.btnLockIn.Text = "&Lock In"
		Me.btnLockIn.UseVisualStyleBackColor = True
		'
		'frmScenarioResolve
		'
		Me.AcceptButton = Me.btnAssign
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.CancelButton = Me.btnClose
		Me.ClientSize = New System.Drawing.Size(746, 401)
		Me.Controls.Add(Me.pnlResults)
		Me.Controls.Add(Me.cboSubject)
		Me.Controls.Add(Me.lblSubject)
		Me.Controls.Add(Me.cboUnit)
		Me.Controls.Add(Me.lblUnit)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.chkExceptionsOnly)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(754, 435)
		Me.Name = "frmScenarioResolve"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Resolve Room Assignments"
		Me.splCourseDates.Panel1.ResumeLayout(False)
		Me.splCourseDates.Panel2.ResumeLayout(False)
		CType(Me.splCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
		Me.splCourseDates.ResumeLayout(False)
		CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvConflicts, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlResults.ResumeLayout(False)
		Me.pnlControls.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents chkExceptionsOnly As TELLERA.Common.Controls.CheckBox
	Friend WithEvents btnClose As TELLERA.Common.Controls.Button
	Friend WithEvents btnAssign As TELLERA.Common.Controls.Button
	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents btnUnassign As TELLERA.Common.Controls.Button
	Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
	Friend WithEvents btnSearch As TELLERA.Common.Controls.Button
	Friend WithEvents lblUnit As TELLERA.Common.Controls.Label
	Friend WithEvents cboUnit As TELLERA.Common.Controls.ComboBox
	Friend WithEvents cboSubject As TELLERA.Common.Controls.ComboBox
	Friend WithEvents lblSubject As TELLERA.Common.Controls.Label
	Friend WithEvents splCourseDates As System.Windows.Forms.SplitContainer
	Friend WithEvents dgvConflicts As TELLERA.Common.Controls.DataGridView
	Friend WithEvents Label2 As TELLERA.Common.Controls.Label
	Friend WithEvents btnSwap As TELLERA.Common.Controls.Button
	Friend WithEvents pnlResults As System.Windows.Forms.Panel
	Friend WithEvents pnlControls As System.Windows.Forms.Panel
	Friend WithEvents btnLockIn As TELLERA.Common.Controls.Button
	Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
	Friend WithEvents btnImport As TELLERA.Common.Controls.Button
	Protected WithEvents dgvCourseDates As DevExpress.XtraGrid.GridControl
	Protected WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
End Class
