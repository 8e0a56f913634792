<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebUserBrowse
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
        Me.components = New System.ComponentModel.Container()
        Dim ColumnHeadersDefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebUserBrowse))
        Dim DefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim RowsDefaultCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.lblWebUserLimit = New TELLERA.Common.Controls.Label()
        Me.lblWebUsersInUse = New TELLERA.Common.Controls.Label()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.Button3 = New TELLERA.Common.Controls.Button()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.lblWebUserCount = New TELLERA.Common.Controls.Label()
        Me.btnCount = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnDisplay = New TELLERA.Common.Controls.Button()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cboWebTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboSearchBy = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.pnlFilterGroups = New System.Windows.Forms.Panel()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblGroupType = New TELLERA.Common.Controls.Label()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.btnMore = New TELLERA.Common.Controls.Button()
        Me.ctxMore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CreateGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateContactToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnExport = New TELLERA.Common.Controls.Button()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.ctxPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebDelegatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebDelegatesByWebUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.btnNew = New TELLERA.Common.Controls.Button()
        Me.pnlBrowse = New System.Windows.Forms.Panel()
        Me.dgvBrowse = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuNumber = New System.Windows.Forms.MenuItem()
        Me.mnu1000 = New System.Windows.Forms.MenuItem()
        Me.mnu5000 = New System.Windows.Forms.MenuItem()
        Me.mnu10000 = New System.Windows.Forms.MenuItem()
        Me.mnuOnlyDisplayWebUsersAssignedToSecurityTemplate = New System.Windows.Forms.MenuItem()
        Me.pnlOptions.SuspendLayout()
        Me.mnuOptions.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlFilterGroups.SuspendLayout()
        Me.pnlControls.SuspendLayout()
        Me.ctxMore.SuspendLayout()
        Me.ctxPrint.SuspendLayout()
        Me.pnlBrowse.SuspendLayout()
        CType(Me.dgvBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.lblWebUserLimit)
        Me.pnlOptions.Controls.Add(Me.lblWebUsersInUse)
        Me.pnlOptions.Controls.Add(Me.mnuOptions)
        Me.pnlOptions.Controls.Add(Me.Label6)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(939, 24)
        Me.pnlOptions.TabIndex = 3
        '
        'lblWebUserLimit
        '
        Me.lblWebUserLimit.AutoEllipsis = True
        Me.lblWebUserLimit.AutoSize = True
        Me.lblWebUserLimit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWebUserLimit.HighlightBorder = False
        Me.lblWebUserLimit.Location = New System.Drawing.Point(318, 4)
        Me.lblWebUserLimit.Name = "lblWebUserLimit"
        Me.lblWebUserLimit.Size = New System.Drawing.Size(83, 13)
        Me.lblWebUserLimit.TabIndex = 72
        Me.lblWebUserLimit.Text = "User License Limit:"
        Me.lblWebUserLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWebUsersInUse
        '
        Me.lblWebUsersInUse.AutoEllipsis = True
        Me.lblWebUsersInUse.AutoSize = True
        Me.lblWebUsersInUse.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWebUsersInUse.HighlightBorder = False
        Me.lblWebUsersInUse.Location = New System.Drawing.Point(3, 4)
        Me.lblWebUsersInUse.Name = "lblWebUsersInUse"
        Me.lblWebUsersInUse.Size = New System.Drawing.Size(97, 13)
        Me.lblWebUsersInUse.TabIndex = 71
        Me.lblWebUsersInUse.Text = "Users In Use:"
        Me.lblWebUsersInUse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Controls.Add(Me.Button1)
        Me.mnuOptions.Controls.Add(Me.Button2)
        Me.mnuOptions.Controls.Add(Me.Button3)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(889, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 70
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(-1, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(939, 2)
        Me.Label6.TabIndex = 69
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.lblWebUserCount)
        Me.pnlFilter.Controls.Add(Me.btnCount)
        Me.pnlFilter.Controls.Add(Me.Label3)
        Me.pnlFilter.Controls.Add(Me.cboStatus)
        Me.pnlFilter.Controls.Add(Me.btnDisplay)
        Me.pnlFilter.Controls.Add(Me.Label5)
        Me.pnlFilter.Controls.Add(Me.txtSearch)
        Me.pnlFilter.Controls.Add(Me.cboWebTemplate)
        Me.pnlFilter.Controls.Add(Me.cboSearchBy)
        Me.pnlFilter.Controls.Add(Me.Label2)
        Me.pnlFilter.Controls.Add(Me.Label1)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilter.Location = New System.Drawing.Point(0, 50)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(939, 53)
        Me.pnlFilter.TabIndex = 0
        '
        'lblWebUserCount
        '
        Me.lblWebUserCount.AutoEllipsis = True
        Me.lblWebUserCount.AutoSize = True
        Me.lblWebUserCount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWebUserCount.HighlightBorder = False
        Me.lblWebUserCount.Location = New System.Drawing.Point(781, 32)
        Me.lblWebUserCount.Name = "lblWebUserCount"
        Me.lblWebUserCount.Size = New System.Drawing.Size(76, 13)
        Me.lblWebUserCount.TabIndex = 72
        Me.lblWebUserCount.Text = "350,000 Users"
        Me.lblWebUserCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWebUserCount.Visible = False
        '
        'btnCount
        '
        Me.btnCount.AutoEllipsis = True
        Me.btnCount.Location = New System.Drawing.Point(719, 28)
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Size = New System.Drawing.Size(56, 22)
        Me.btnCount.TabIndex = 22
        Me.btnCount.Text = "Co&unt"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(2, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Status:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(132, 29)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(170, 21)
        Me.cboStatus.TabIndex = 2
        Me.cboStatus.ValueMember = "ID"
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(657, 28)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnDisplay.TabIndex = 4
        Me.btnDisplay.Text = "D&isplay"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(318, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 20)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Find:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(419, 29)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(232, 20)
        Me.txtSearch.TabIndex = 3
        '
        'cboWebTemplate
        '
        Me.cboWebTemplate.DisplayMember = "Description"
        Me.cboWebTemplate.InitialValueIsNothing = False
        Me.cboWebTemplate.Location = New System.Drawing.Point(419, 2)
        Me.cboWebTemplate.Name = "cboWebTemplate"
        Me.cboWebTemplate.PreventDropDown = False
        Me.cboWebTemplate.SelectNothingFlag = False
        Me.cboWebTemplate.Size = New System.Drawing.Size(232, 21)
        Me.cboWebTemplate.TabIndex = 1
        Me.cboWebTemplate.ValueMember = "ID"
        '
        'cboSearchBy
        '
        Me.cboSearchBy.DisplayMember = "Description"
        Me.cboSearchBy.InitialValueIsNothing = False
        Me.cboSearchBy.Location = New System.Drawing.Point(132, 2)
        Me.cboSearchBy.Name = "cboSearchBy"
        Me.cboSearchBy.PreventDropDown = False
        Me.cboSearchBy.SelectNothingFlag = False
        Me.cboSearchBy.Size = New System.Drawing.Size(170, 21)
        Me.cboSearchBy.TabIndex = 0
        Me.cboSearchBy.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(2, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Search By:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(318, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Process Template:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFilterGroups
        '
        Me.pnlFilterGroups.Controls.Add(Me.txtCity)
        Me.pnlFilterGroups.Controls.Add(Me.Label4)
        Me.pnlFilterGroups.Controls.Add(Me.cboGroupType)
        Me.pnlFilterGroups.Controls.Add(Me.lblGroupType)
        Me.pnlFilterGroups.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilterGroups.Location = New System.Drawing.Point(0, 24)
        Me.pnlFilterGroups.Name = "pnlFilterGroups"
        Me.pnlFilterGroups.Size = New System.Drawing.Size(939, 26)
        Me.pnlFilterGroups.TabIndex = 4
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(419, 1)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(232, 20)
        Me.txtCity.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(318, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "City:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroupType
        '
        Me.cboGroupType.DisplayMember = "Description"
        Me.cboGroupType.InitialValueIsNothing = False
        Me.cboGroupType.Location = New System.Drawing.Point(132, 1)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = False
        Me.cboGroupType.SelectNothingFlag = False
        Me.cboGroupType.Size = New System.Drawing.Size(170, 21)
        Me.cboGroupType.TabIndex = 0
        Me.cboGroupType.ValueMember = "ID"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.HighlightBorder = False
        Me.lblGroupType.Location = New System.Drawing.Point(2, 2)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(124, 17)
        Me.lblGroupType.TabIndex = 17
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.btnMore)
        Me.pnlControls.Controls.Add(Me.btnClose)
        Me.pnlControls.Controls.Add(Me.btnExport)
        Me.pnlControls.Controls.Add(Me.btnPrint)
        Me.pnlControls.Controls.Add(Me.btnDelete)
        Me.pnlControls.Controls.Add(Me.btnEdit)
        Me.pnlControls.Controls.Add(Me.btnNew)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlControls.Location = New System.Drawing.Point(853, 103)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(86, 339)
        Me.pnlControls.TabIndex = 2
        '
        'btnMore
        '
        Me.btnMore.AutoEllipsis = True
        Me.btnMore.ContextMenuStrip = Me.ctxMore
        Me.btnMore.Location = New System.Drawing.Point(6, 136)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(75, 23)
        Me.btnMore.TabIndex = 6
        Me.btnMore.Text = "&More..."
        Me.btnMore.UseVisualStyleBackColor = True
        '
        'ctxMore
        '
        Me.ctxMore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateGroupToolStripMenuItem, Me.CreateContactToolStripMenuItem, Me.EmailToolStripMenuItem})
        Me.ctxMore.Name = "ctxPrint"
        Me.ctxMore.Size = New System.Drawing.Size(154, 70)
        '
        'CreateGroupToolStripMenuItem
        '
        Me.CreateGroupToolStripMenuItem.Name = "CreateGroupToolStripMenuItem"
        Me.CreateGroupToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CreateGroupToolStripMenuItem.Text = "Create Group"
        '
        'CreateContactToolStripMenuItem
        '
        Me.CreateContactToolStripMenuItem.Name = "CreateContactToolStripMenuItem"
        Me.CreateContactToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CreateContactToolStripMenuItem.Text = "Create Contact"
        '
        'EmailToolStripMenuItem
        '
        Me.EmailToolStripMenuItem.Name = "EmailToolStripMenuItem"
        Me.EmailToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.EmailToolStripMenuItem.Text = "Email"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(6, 313)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.Location = New System.Drawing.Point(6, 107)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "E&xport"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.ContextMenuStrip = Me.ctxPrint
        Me.btnPrint.Location = New System.Drawing.Point(6, 78)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'ctxPrint
        '
        Me.ctxPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.WebDelegatesToolStripMenuItem, Me.WebDelegatesByWebUserToolStripMenuItem})
        Me.ctxPrint.Name = "ctxPrint"
        Me.ctxPrint.Size = New System.Drawing.Size(222, 70)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'WebDelegatesToolStripMenuItem
        '
        Me.WebDelegatesToolStripMenuItem.Name = "WebDelegatesToolStripMenuItem"
        Me.WebDelegatesToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.WebDelegatesToolStripMenuItem.Text = "Delegates"
        '
        'WebDelegatesByWebUserToolStripMenuItem
        '
        Me.WebDelegatesByWebUserToolStripMenuItem.Name = "WebDelegatesByWebUserToolStripMenuItem"
        Me.WebDelegatesByWebUserToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.WebDelegatesByWebUserToolStripMenuItem.Text = "Delegates By Everyday User"
        '
        'btnDelete
        '
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 53)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(6, 28)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(6, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'pnlBrowse
        '
        Me.pnlBrowse.Controls.Add(Me.dgvBrowse)
        Me.pnlBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowse.Location = New System.Drawing.Point(0, 103)
        Me.pnlBrowse.Name = "pnlBrowse"
        Me.pnlBrowse.Size = New System.Drawing.Size(853, 339)
        Me.pnlBrowse.TabIndex = 1
        '
        'dgvBrowse
        '
        Me.dgvBrowse.AllowUserToAddRows = False
        Me.dgvBrowse.AllowUserToDeleteRows = False
        Me.dgvBrowse.AllowUserToOrderColumns = True
        Me.dgvBrowse.AllowUserToResizeRows = False
        Me.dgvBrowse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBrowse.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBrowse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBrowse.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBrowse.CheckBoxes = False
        Me.dgvBrowse.ColorColumnWidth = 0!
        Me.dgvBrowse.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        ColumnHeadersDefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        ColumnHeadersDefaultCellStyle1.BackColor = System.Drawing.SystemColors.Control
        ColumnHeadersDefaultCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ColumnHeadersDefaultCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        ColumnHeadersDefaultCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        ColumnHeadersDefaultCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        ColumnHeadersDefaultCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBrowse.ColumnHeadersDefaultCellStyle = ColumnHeadersDefaultCellStyle1
        Me.dgvBrowse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBrowse.ColumnsSaved = False
        Me.dgvBrowse.ColumnsVisible = 10
        Me.dgvBrowse.DateColumns = CType(resources.GetObject("dgvBrowse.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.DateFormat = Nothing
        Me.dgvBrowse.DecimalColumns = CType(resources.GetObject("dgvBrowse.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.DecimalPlaces = 2
        DefaultCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DefaultCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DefaultCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DefaultCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DefaultCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DefaultCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DefaultCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBrowse.DefaultCellStyle = DefaultCellStyle1
        Me.dgvBrowse.FrozenColumns = CType(resources.GetObject("dgvBrowse.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.GroupBrowse = False
        Me.dgvBrowse.HiddenColumns = CType(resources.GetObject("dgvBrowse.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.IDColumn = 10
        Me.dgvBrowse.IgnoreSpecialColumns = False
        Me.dgvBrowse.Location = New System.Drawing.Point(3, 3)
        Me.dgvBrowse.MoneyColumns = CType(resources.GetObject("dgvBrowse.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Navigator = False
        Me.dgvBrowse.NavigatorNode = Nothing
        Me.dgvBrowse.Notifications = False
        Me.dgvBrowse.PercentColumns = CType(resources.GetObject("dgvBrowse.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.PickerName = Nothing
        Me.dgvBrowse.ReadOnly = True
        Me.dgvBrowse.RowHeadersVisible = False
        Me.dgvBrowse.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        RowsDefaultCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBrowse.RowsDefaultCellStyle = RowsDefaultCellStyle1
        Me.dgvBrowse.RowTemplate.Height = 19
        Me.dgvBrowse.SaveColumns = True
        Me.dgvBrowse.SelectFirstRow = False
        Me.dgvBrowse.SelectFirstRowValue = -9999
        Me.dgvBrowse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBrowse.Size = New System.Drawing.Size(850, 333)
        Me.dgvBrowse.StandardTab = True
        Me.dgvBrowse.SubduedColumns = CType(resources.GetObject("dgvBrowse.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.TabIndex = 0
        Me.dgvBrowse.TimeColumns = CType(resources.GetObject("dgvBrowse.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.TimeFormat = Nothing
        Me.dgvBrowse.WeekdayColumns = CType(resources.GetObject("dgvBrowse.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNumber, Me.mnuOnlyDisplayWebUsersAssignedToSecurityTemplate})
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
        'mnuOnlyDisplayWebUsersAssignedToSecurityTemplate
        '
        Me.mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Checked = True
        Me.mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Index = 1
        Me.mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Text = "Only Display Users Assigned To A Security Template"
        '
        'frmWebUserBrowse
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(939, 442)
        Me.Controls.Add(Me.pnlBrowse)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.pnlFilterGroups)
        Me.Controls.Add(Me.pnlOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(955, 481)
        Me.Name = "frmWebUserBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Everyday Users"
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        Me.mnuOptions.ResumeLayout(False)
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.pnlFilterGroups.ResumeLayout(False)
        Me.pnlFilterGroups.PerformLayout()
        Me.pnlControls.ResumeLayout(False)
        Me.ctxMore.ResumeLayout(False)
        Me.ctxPrint.ResumeLayout(False)
        Me.pnlBrowse.ResumeLayout(False)
        CType(Me.dgvBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents pnlFilterGroups As System.Windows.Forms.Panel
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlBrowse As System.Windows.Forms.Panel
    Friend WithEvents dgvBrowse As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboWebTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSearchBy As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboGroupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNumber As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu5000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu10000 As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblWebUsersInUse As TELLERA.Common.Controls.Label
    Friend WithEvents btnMore As TELLERA.Common.Controls.Button
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebDelegatesByWebUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebDelegatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxMore As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CreateGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateContactToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnlyDisplayWebUsersAssignedToSecurityTemplate As System.Windows.Forms.MenuItem
    Friend WithEvents lblWebUserCount As TELLERA.Common.Controls.Label
    Friend WithEvents btnCount As TELLERA.Common.Controls.Button
    Friend WithEvents lblWebUserLimit As TELLERA.Common.Controls.Label
End Class
