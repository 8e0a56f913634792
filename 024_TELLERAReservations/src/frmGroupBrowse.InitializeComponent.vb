Partial Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGroupBrowse))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuNewReservation = New TELLERA.Common.Controls.MenuItem()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.ctxNew = New System.Windows.Forms.ContextMenu()
        Me.mnuNewContact = New System.Windows.Forms.MenuItem()
        Me.mnuNewGroup = New System.Windows.Forms.MenuItem()
        Me.ctxGroup = New System.Windows.Forms.ContextMenu()
        Me.mnuGroupSelect = New System.Windows.Forms.MenuItem()
        Me.mnuGroupEdit = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuGroupNew = New System.Windows.Forms.MenuItem()
        Me.mnuGroupNewReservation = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuGroupDelete = New System.Windows.Forms.MenuItem()
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuPrintList = New System.Windows.Forms.MenuItem()
        Me.mnuPrintContactSummary = New System.Windows.Forms.MenuItem()
        Me.mnuPrintStatusExceptions = New System.Windows.Forms.MenuItem()
        Me.mnuPrintImportFormat = New System.Windows.Forms.MenuItem()
        Me.mnuPrintSeparator = New System.Windows.Forms.MenuItem()
        Me.mnuPrintTransactionReport = New System.Windows.Forms.MenuItem()
        Me.mnuPrintStatements = New System.Windows.Forms.MenuItem()
        Me.mnuVoidedTransactionReport = New System.Windows.Forms.MenuItem()
        Me.mnuAgeingReport = New System.Windows.Forms.MenuItem()
        Me.mnuGeneralLedgerDistribution = New System.Windows.Forms.MenuItem()
        Me.tmrDoubleClick = New System.Windows.Forms.Timer(Me.components)
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.ctxGroupMore = New System.Windows.Forms.ContextMenu()
        Me.mnuWebUser = New System.Windows.Forms.MenuItem()
        Me.mnuContactCreateFromGroup = New System.Windows.Forms.MenuItem()
        Me.mnuAssignToWebUsers = New System.Windows.Forms.MenuItem()
        Me.ctxContactMore = New System.Windows.Forms.ContextMenu()
        Me.mnuContactWebUser = New System.Windows.Forms.MenuItem()
        Me.mnuContactEmail = New System.Windows.Forms.MenuItem()
        Me.mnuSetDefault = New System.Windows.Forms.MenuItem()
        Me.opnImport = New System.Windows.Forms.OpenFileDialog()
        Me.ctxReservationWizardTemplates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.tabResults = New System.Windows.Forms.TabPage()
        Me.pnlGroup = New System.Windows.Forms.Panel()
        Me.pnlGroupItems = New System.Windows.Forms.Panel()
        Me.dgvGroupItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlGroupItemsControl = New System.Windows.Forms.Panel()
        Me.btnGroupItemsClose = New TELLERA.Common.Controls.Button()
        Me.btnGroupItemNew = New TELLERA.Common.Controls.Button()
        Me.btnContactMore = New TELLERA.Common.Controls.Button()
        Me.btnGroupItemDelete = New TELLERA.Common.Controls.Button()
        Me.btnGroupItemEdit = New TELLERA.Common.Controls.Button()
        Me.btnViewAttachment = New TELLERA.Common.Controls.Button()
        Me.tabGroups = New System.Windows.Forms.TabControl()
        Me.tabContacts = New System.Windows.Forms.TabPage()
        Me.tabProperties = New System.Windows.Forms.TabPage()
        Me.tabReminders = New System.Windows.Forms.TabPage()
        Me.tabComments = New System.Windows.Forms.TabPage()
        Me.tabAttachments = New System.Windows.Forms.TabPage()
        Me.tabUserDefinedFields = New System.Windows.Forms.TabPage()
        Me.tabReservations = New System.Windows.Forms.TabPage()
        Me.lblSplitterSeparator = New TELLERA.Common.Controls.Label()
        Me.splGroups = New System.Windows.Forms.Splitter()
        Me.pnlGroups = New System.Windows.Forms.Panel()
        Me.grdResults = New DevExpress.XtraGrid.GridControl()
        Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlGroupControl = New System.Windows.Forms.Panel()
        Me.btnExport = New TELLERA.Common.Controls.Button()
        Me.btnGroupImport = New TELLERA.Common.Controls.Button()
        Me.btnGroupEmail = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnGroupTools = New TELLERA.Common.Controls.Button()
        Me.btnGroupSelect = New TELLERA.Common.Controls.Button()
        Me.btnGroupDelete = New TELLERA.Common.Controls.Button()
        Me.btnGroupOpen = New TELLERA.Common.Controls.Button()
        Me.btnGroupNew = New TELLERA.Common.Controls.Button()
        Me.btnGroupPrint = New TELLERA.Common.Controls.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.grdExport = New DevExpress.XtraGrid.GridControl()
        Me.gvExportData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabFilter = New System.Windows.Forms.TabPage()
        Me.btnFilterClose = New TELLERA.Common.Controls.Button()
        Me.gbContact = New System.Windows.Forms.GroupBox()
        Me.chkContactInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkContactActive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtContactState = New System.Windows.Forms.TextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.txtContactCity = New System.Windows.Forms.TextBox()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtContactPhone = New System.Windows.Forms.TextBox()
        Me.lblContactPhoneLabel = New TELLERA.Common.Controls.Label()
        Me.txtContactEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.gbGroup = New System.Windows.Forms.GroupBox()
        Me.chkGroupInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkGroupActive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtGroupPhone = New System.Windows.Forms.TextBox()
        Me.lblGroupPhoneLabel = New TELLERA.Common.Controls.Label()
        Me.cboEventCoordinator = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label()
        Me.cboSalesperson = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSalesperson = New TELLERA.Common.Controls.Label()
        Me.txtGroupState = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtGroupCity = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtGroupExternalReference = New System.Windows.Forms.TextBox()
        Me.lblExternalReference = New TELLERA.Common.Controls.Label()
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblGroupType = New TELLERA.Common.Controls.Label()
        Me.txtGroupEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.lblGroupName = New TELLERA.Common.Controls.Label()
        Me.btnGetData = New TELLERA.Common.Controls.Button()
        Me.pnlSearchFields = New System.Windows.Forms.Panel()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.rdoGroupContains = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoGroupStartsWith = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbDisplay = New System.Windows.Forms.Panel()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.rdoContacts = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoGroups = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabGroupsBase = New System.Windows.Forms.TabControl()
        Me.mnuResetFilter = New TELLERA.Common.Controls.MenuItem()
        Me.btnCount = New TELLERA.Common.Controls.Button()
        Me.lblCount = New TELLERA.Common.Controls.Label()
        Me.mnuOptions.SuspendLayout
        Me.tabResults.SuspendLayout
        Me.pnlGroup.SuspendLayout
        Me.pnlGroupItems.SuspendLayout
        CType(Me.dgvGroupItems,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        Me.pnlGroupItemsControl.SuspendLayout
        Me.tabGroups.SuspendLayout
        Me.pnlGroups.SuspendLayout
        CType(Me.grdResults,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.gvData,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlGroupControl.SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.grdExport,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.gvExportData,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView3,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabFilter.SuspendLayout
        Me.gbContact.SuspendLayout
        Me.gbGroup.SuspendLayout
        Me.pnlSearchFields.SuspendLayout
        Me.gbDisplay.SuspendLayout
        Me.tabGroupsBase.SuspendLayout
        Me.SuspendLayout
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "folderclosed16.gif")
        Me.imgImages.Images.SetKeyName(1, "folderopen16.gif")
        Me.imgImages.Images.SetKeyName(2, "Group_16.gif")
        Me.imgImages.Images.SetKeyName(3, "groupbad16.gif")
        Me.imgImages.Images.SetKeyName(4, "groupwarning16.gif")
        Me.imgImages.Images.SetKeyName(5, "contact16.gif")
        Me.imgImages.Images.SetKeyName(6, "properties16.gif")
        Me.imgImages.Images.SetKeyName(7, "serviceorderdetail16.gif")
        Me.imgImages.Images.SetKeyName(8, "PropertyField.ico")
        Me.imgImages.Images.SetKeyName(9, "reminder16.gif")
        Me.imgImages.Images.SetKeyName(10, "comment16.gif")
        Me.imgImages.Images.SetKeyName(11, "attach16.gif")
        Me.imgImages.Images.SetKeyName(12, "userdefined16.gif")
        '
        'mnuNewReservation
        '
        Me.mnuNewReservation.Image = CType(resources.GetObject("mnuNewReservation.Image"),System.Drawing.Image)
        Me.mnuNewReservation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuNewReservation.Location = New System.Drawing.Point(71, 0)
        Me.mnuNewReservation.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNewReservation.MenuText = "New &Reservation"
        Me.mnuNewReservation.Name = "mnuNewReservation"
        Me.mnuNewReservation.ShowMenuOnMouseMove = false
        Me.mnuNewReservation.Size = New System.Drawing.Size(112, 20)
        Me.mnuNewReservation.TabIndex = 53
        Me.mnuNewReservation.TabStop = false
        Me.mnuNewReservation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = true
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = false
        Me.Label6.Location = New System.Drawing.Point(0, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(764, 2)
        Me.Label6.TabIndex = 57
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctxNew
        '
        Me.ctxNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewContact, Me.mnuNewGroup})
        '
        'mnuNewContact
        '
        Me.mnuNewContact.Index = 0
        Me.mnuNewContact.Text = "Contact"
        '
        'mnuNewGroup
        '
        Me.mnuNewGroup.Index = 1
        Me.mnuNewGroup.Text = "Group"
        '
        'ctxGroup
        '
        Me.ctxGroup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGroupSelect, Me.mnuGroupEdit, Me.MenuItem2, Me.mnuGroupNew, Me.mnuGroupNewReservation, Me.MenuItem1, Me.mnuGroupDelete})
        '
        'mnuGroupSelect
        '
        Me.mnuGroupSelect.Index = 0
        Me.mnuGroupSelect.Text = "Select"
        '
        'mnuGroupEdit
        '
        Me.mnuGroupEdit.Index = 1
        Me.mnuGroupEdit.Text = "Edit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'mnuGroupNew
        '
        Me.mnuGroupNew.Index = 3
        Me.mnuGroupNew.Text = "New"
        '
        'mnuGroupNewReservation
        '
        Me.mnuGroupNewReservation.Index = 4
        Me.mnuGroupNewReservation.Text = "New Reservation"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 5
        Me.MenuItem1.Text = "-"
        '
        'mnuGroupDelete
        '
        Me.mnuGroupDelete.Index = 6
        Me.mnuGroupDelete.Text = "Delete"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintList, Me.mnuPrintContactSummary, Me.mnuPrintStatusExceptions, Me.mnuPrintImportFormat, Me.mnuPrintSeparator, Me.mnuPrintTransactionReport, Me.mnuPrintStatements, Me.mnuVoidedTransactionReport, Me.mnuAgeingReport, Me.mnuGeneralLedgerDistribution})
        '
        'mnuPrintList
        '
        Me.mnuPrintList.Index = 0
        Me.mnuPrintList.Text = "List"
        '
        'mnuPrintContactSummary
        '
        Me.mnuPrintContactSummary.Index = 1
        Me.mnuPrintContactSummary.Text = "Contact Summary"
        '
        'mnuPrintStatusExceptions
        '
        Me.mnuPrintStatusExceptions.Index = 2
        Me.mnuPrintStatusExceptions.Text = "Status Exceptions"
        '
        'mnuPrintImportFormat
        '
        Me.mnuPrintImportFormat.Index = 3
        Me.mnuPrintImportFormat.Text = "Import Format"
        '
        'mnuPrintSeparator
        '
        Me.mnuPrintSeparator.Index = 4
        Me.mnuPrintSeparator.Text = "-"
        '
        'mnuPrintTransactionReport
        '
        Me.mnuPrintTransactionReport.Index = 5
        Me.mnuPrintTransactionReport.Text = "Transaction Report"
        '
        'mnuPrintStatements
        '
        Me.mnuPrintStatements.Index = 6
        Me.mnuPrintStatements.Text = "Statements"
        '
        'mnuVoidedTransactionReport
        '
        Me.mnuVoidedTransactionReport.Index = 7
        Me.mnuVoidedTransactionReport.Text = "Voided Transaction Report"
        '
        'mnuAgeingReport
        '
        Me.mnuAgeingReport.Index = 8
        Me.mnuAgeingReport.Text = "Ageing Report"
        '
        'mnuGeneralLedgerDistribution
        '
        Me.mnuGeneralLedgerDistribution.Index = 9
        Me.mnuGeneralLedgerDistribution.Text = "General Ledger Distribution"
        '
        'tmrDoubleClick
        '
        Me.tmrDoubleClick.Interval = 250
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Controls.Add(Me.Button1)
        Me.mnuOptions.Controls.Add(Me.Button2)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(712, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = false
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 66
        Me.mnuOptions.TabStop = false
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = true
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = false
        Me.Button1.Text = "&Options"
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = true
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 20)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = false
        Me.Button2.Text = "&Options"
        '
        'ctxGroupMore
        '
        Me.ctxGroupMore.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWebUser, Me.mnuContactCreateFromGroup, Me.mnuAssignToWebUsers})
        '
        'mnuWebUser
        '
        Me.mnuWebUser.Index = 0
        Me.mnuWebUser.Text = "Create &Everyday User"
        '
        'mnuContactCreateFromGroup
        '
        Me.mnuContactCreateFromGroup.Index = 1
        Me.mnuContactCreateFromGroup.Text = "Create Contact &From Group"
        '
        'mnuAssignToWebUsers
        '
        Me.mnuAssignToWebUsers.Index = 2
        Me.mnuAssignToWebUsers.Text = "&Assign To Everyday Users"
        '
        'ctxContactMore
        '
        Me.ctxContactMore.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuContactWebUser, Me.mnuContactEmail, Me.mnuSetDefault})
        '
        'mnuContactWebUser
        '
        Me.mnuContactWebUser.Index = 0
        Me.mnuContactWebUser.Text = "Create &Everyday User"
        '
        'mnuContactEmail
        '
        Me.mnuContactEmail.Index = 1
        Me.mnuContactEmail.Text = "&Email"
        '
        'mnuSetDefault
        '
        Me.mnuSetDefault.Index = 2
        Me.mnuSetDefault.Text = "&Set As Default"
        '
        'opnImport
        '
        Me.opnImport.Filter = "Text Files|*.txt"
        Me.opnImport.Title = "Open File"
        '
        'ctxReservationWizardTemplates
        '
        Me.ctxReservationWizardTemplates.Name = "ctxReservationWizardTemplates"
        Me.ctxReservationWizardTemplates.Size = New System.Drawing.Size(61, 4)
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 1
        '
        'tabResults
        '
        Me.tabResults.Controls.Add(Me.pnlGroup)
        Me.tabResults.Location = New System.Drawing.Point(4, 22)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.Padding = New System.Windows.Forms.Padding(3)
        Me.tabResults.Size = New System.Drawing.Size(750, 475)
        Me.tabResults.TabIndex = 1
        Me.tabResults.Text = "Results"
        Me.tabResults.UseVisualStyleBackColor = true
        '
        'pnlGroup
        '
        Me.pnlGroup.Controls.Add(Me.pnlGroupItems)
        Me.pnlGroup.Controls.Add(Me.splGroups)
        Me.pnlGroup.Controls.Add(Me.pnlGroups)
        Me.pnlGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGroup.Location = New System.Drawing.Point(3, 3)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(744, 469)
        Me.pnlGroup.TabIndex = 1
        '
        'pnlGroupItems
        '
        Me.pnlGroupItems.Controls.Add(Me.dgvGroupItems)
        Me.pnlGroupItems.Controls.Add(Me.Panel2)
        Me.pnlGroupItems.Controls.Add(Me.lblSplitterSeparator)
        Me.pnlGroupItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGroupItems.Location = New System.Drawing.Point(0, 321)
        Me.pnlGroupItems.Name = "pnlGroupItems"
        Me.pnlGroupItems.Size = New System.Drawing.Size(744, 148)
        Me.pnlGroupItems.TabIndex = 2
        '
        'dgvGroupItems
        '
        Me.dgvGroupItems.AllowUserToAddRows = false
        Me.dgvGroupItems.AllowUserToDeleteRows = false
        Me.dgvGroupItems.AllowUserToOrderColumns = true
        Me.dgvGroupItems.AllowUserToResizeRows = false
        Me.dgvGroupItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgvGroupItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvGroupItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGroupItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGroupItems.CheckBoxes = false
        Me.dgvGroupItems.ColorColumnWidth = 0!
        Me.dgvGroupItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgvGroupItems.ColumnsSaved = false
        Me.dgvGroupItems.ColumnsVisible = 1
        Me.dgvGroupItems.DateColumns = CType(resources.GetObject("dgvGroupItems.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.DateFormat = Nothing
        Me.dgvGroupItems.DecimalColumns = CType(resources.GetObject("dgvGroupItems.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.DecimalPlaces = 2
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupItems.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgvGroupItems.FrozenColumns = CType(resources.GetObject("dgvGroupItems.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.GroupBrowse = true
        Me.dgvGroupItems.HiddenColumns = CType(resources.GetObject("dgvGroupItems.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.IDColumn = 1
        Me.dgvGroupItems.IgnoreSpecialColumns = false
        Me.dgvGroupItems.Location = New System.Drawing.Point(8, 30)
        Me.dgvGroupItems.MoneyColumns = CType(resources.GetObject("dgvGroupItems.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.Name = "dgvGroupItems"
        Me.dgvGroupItems.Navigator = false
        Me.dgvGroupItems.NavigatorNode = Nothing
        Me.dgvGroupItems.Notifications = false
        Me.dgvGroupItems.PercentColumns = CType(resources.GetObject("dgvGroupItems.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.PickerName = Nothing
        Me.dgvGroupItems.ReadOnly = true
        Me.dgvGroupItems.RowHeadersVisible = false
        Me.dgvGroupItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvGroupItems.RowsDefaultCellStyle = DataGridViewCellStyle29
        Me.dgvGroupItems.RowTemplate.Height = 19
        Me.dgvGroupItems.SaveColumns = true
        Me.dgvGroupItems.SelectFirstRow = false
        Me.dgvGroupItems.SelectFirstRowValue = -9999
        Me.dgvGroupItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGroupItems.Size = New System.Drawing.Size(640, 111)
        Me.dgvGroupItems.StandardTab = true
        Me.dgvGroupItems.SubduedColumns = CType(resources.GetObject("dgvGroupItems.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.TabIndex = 69
        Me.dgvGroupItems.TimeColumns = CType(resources.GetObject("dgvGroupItems.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvGroupItems.TimeFormat = Nothing
        Me.dgvGroupItems.WeekdayColumns = CType(resources.GetObject("dgvGroupItems.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlGroupItemsControl)
        Me.Panel2.Controls.Add(Me.tabGroups)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(744, 144)
        Me.Panel2.TabIndex = 3
        '
        'pnlGroupItemsControl
        '
        Me.pnlGroupItemsControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlGroupItemsControl.Controls.Add(Me.btnGroupItemsClose)
        Me.pnlGroupItemsControl.Controls.Add(Me.btnGroupItemNew)
        Me.pnlGroupItemsControl.Controls.Add(Me.btnContactMore)
        Me.pnlGroupItemsControl.Controls.Add(Me.btnGroupItemDelete)
        Me.pnlGroupItemsControl.Controls.Add(Me.btnGroupItemEdit)
        Me.pnlGroupItemsControl.Controls.Add(Me.btnViewAttachment)
        Me.pnlGroupItemsControl.Location = New System.Drawing.Point(648, 26)
        Me.pnlGroupItemsControl.Name = "pnlGroupItemsControl"
        Me.pnlGroupItemsControl.Size = New System.Drawing.Size(92, 111)
        Me.pnlGroupItemsControl.TabIndex = 1
        '
        'btnGroupItemsClose
        '
        Me.btnGroupItemsClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupItemsClose.AutoEllipsis = true
        Me.btnGroupItemsClose.Location = New System.Drawing.Point(13, 88)
        Me.btnGroupItemsClose.Name = "btnGroupItemsClose"
        Me.btnGroupItemsClose.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupItemsClose.TabIndex = 5
        Me.btnGroupItemsClose.Text = "&Close"
        '
        'btnGroupItemNew
        '
        Me.btnGroupItemNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupItemNew.AutoEllipsis = true
        Me.btnGroupItemNew.Location = New System.Drawing.Point(13, 0)
        Me.btnGroupItemNew.Name = "btnGroupItemNew"
        Me.btnGroupItemNew.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupItemNew.TabIndex = 0
        Me.btnGroupItemNew.Text = "&New"
        '
        'btnContactMore
        '
        Me.btnContactMore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnContactMore.AutoEllipsis = true
        Me.btnContactMore.Location = New System.Drawing.Point(13, 72)
        Me.btnContactMore.Name = "btnContactMore"
        Me.btnContactMore.Size = New System.Drawing.Size(75, 23)
        Me.btnContactMore.TabIndex = 3
        Me.btnContactMore.Text = "&More..."
        '
        'btnGroupItemDelete
        '
        Me.btnGroupItemDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupItemDelete.AutoEllipsis = true
        Me.btnGroupItemDelete.Location = New System.Drawing.Point(13, 48)
        Me.btnGroupItemDelete.Name = "btnGroupItemDelete"
        Me.btnGroupItemDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupItemDelete.TabIndex = 2
        Me.btnGroupItemDelete.Text = "&Delete"
        '
        'btnGroupItemEdit
        '
        Me.btnGroupItemEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupItemEdit.AutoEllipsis = true
        Me.btnGroupItemEdit.Location = New System.Drawing.Point(13, 24)
        Me.btnGroupItemEdit.Name = "btnGroupItemEdit"
        Me.btnGroupItemEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupItemEdit.TabIndex = 1
        Me.btnGroupItemEdit.Text = "&Edit"
        '
        'btnViewAttachment
        '
        Me.btnViewAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnViewAttachment.AutoEllipsis = true
        Me.btnViewAttachment.Location = New System.Drawing.Point(13, 72)
        Me.btnViewAttachment.Name = "btnViewAttachment"
        Me.btnViewAttachment.Size = New System.Drawing.Size(75, 23)
        Me.btnViewAttachment.TabIndex = 3
        Me.btnViewAttachment.Text = "&View"
        Me.btnViewAttachment.Visible = false
        '
        'tabGroups
        '
        Me.tabGroups.Controls.Add(Me.tabContacts)
        Me.tabGroups.Controls.Add(Me.tabProperties)
        Me.tabGroups.Controls.Add(Me.tabReminders)
        Me.tabGroups.Controls.Add(Me.tabComments)
        Me.tabGroups.Controls.Add(Me.tabAttachments)
        Me.tabGroups.Controls.Add(Me.tabUserDefinedFields)
        Me.tabGroups.Controls.Add(Me.tabReservations)
        Me.tabGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGroups.ImageList = Me.imgImages
        Me.tabGroups.Location = New System.Drawing.Point(0, 0)
        Me.tabGroups.Name = "tabGroups"
        Me.tabGroups.SelectedIndex = 0
        Me.tabGroups.Size = New System.Drawing.Size(744, 144)
        Me.tabGroups.TabIndex = 2
        '
        'tabContacts
        '
        Me.tabContacts.ImageIndex = 5
        Me.tabContacts.Location = New System.Drawing.Point(4, 23)
        Me.tabContacts.Name = "tabContacts"
        Me.tabContacts.Size = New System.Drawing.Size(736, 117)
        Me.tabContacts.TabIndex = 0
        Me.tabContacts.Text = "Contacts"
        '
        'tabProperties
        '
        Me.tabProperties.ImageIndex = 6
        Me.tabProperties.Location = New System.Drawing.Point(4, 23)
        Me.tabProperties.Name = "tabProperties"
        Me.tabProperties.Size = New System.Drawing.Size(736, 117)
        Me.tabProperties.TabIndex = 1
        Me.tabProperties.Text = "Properties"
        Me.tabProperties.Visible = false
        '
        'tabReminders
        '
        Me.tabReminders.ImageIndex = 9
        Me.tabReminders.Location = New System.Drawing.Point(4, 23)
        Me.tabReminders.Name = "tabReminders"
        Me.tabReminders.Size = New System.Drawing.Size(736, 117)
        Me.tabReminders.TabIndex = 2
        Me.tabReminders.Text = "Reminders"
        Me.tabReminders.Visible = false
        '
        'tabComments
        '
        Me.tabComments.ImageIndex = 10
        Me.tabComments.Location = New System.Drawing.Point(4, 23)
        Me.tabComments.Name = "tabComments"
        Me.tabComments.Size = New System.Drawing.Size(736, 117)
        Me.tabComments.TabIndex = 3
        Me.tabComments.Text = "Comments"
        Me.tabComments.Visible = false
        '
        'tabAttachments
        '
        Me.tabAttachments.ImageIndex = 11
        Me.tabAttachments.Location = New System.Drawing.Point(4, 23)
        Me.tabAttachments.Name = "tabAttachments"
        Me.tabAttachments.Size = New System.Drawing.Size(736, 117)
        Me.tabAttachments.TabIndex = 5
        Me.tabAttachments.Text = "Attachments"
        Me.tabAttachments.Visible = false
        '
        'tabUserDefinedFields
        '
        Me.tabUserDefinedFields.ImageIndex = 12
        Me.tabUserDefinedFields.Location = New System.Drawing.Point(4, 23)
        Me.tabUserDefinedFields.Name = "tabUserDefinedFields"
        Me.tabUserDefinedFields.Size = New System.Drawing.Size(736, 117)
        Me.tabUserDefinedFields.TabIndex = 4
        Me.tabUserDefinedFields.Text = "User Defined Fields"
        Me.tabUserDefinedFields.Visible = false
        '
        'tabReservations
        '
        Me.tabReservations.ImageIndex = 0
        Me.tabReservations.Location = New System.Drawing.Point(4, 23)
        Me.tabReservations.Name = "tabReservations"
        Me.tabReservations.Size = New System.Drawing.Size(736, 117)
        Me.tabReservations.TabIndex = 7
        Me.tabReservations.Text = "Reservations"
        '
        'lblSplitterSeparator
        '
        Me.lblSplitterSeparator.AutoEllipsis = true
        Me.lblSplitterSeparator.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSplitterSeparator.HighlightBorder = false
        Me.lblSplitterSeparator.Location = New System.Drawing.Point(0, 0)
        Me.lblSplitterSeparator.Name = "lblSplitterSeparator"
        Me.lblSplitterSeparator.Size = New System.Drawing.Size(744, 4)
        Me.lblSplitterSeparator.TabIndex = 68
        Me.lblSplitterSeparator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splGroups
        '
        Me.splGroups.BackColor = System.Drawing.SystemColors.Control
        Me.splGroups.Dock = System.Windows.Forms.DockStyle.Top
        Me.splGroups.Location = New System.Drawing.Point(0, 316)
        Me.splGroups.MinExtra = 227
        Me.splGroups.MinSize = 188
        Me.splGroups.Name = "splGroups"
        Me.splGroups.Size = New System.Drawing.Size(744, 5)
        Me.splGroups.TabIndex = 66
        Me.splGroups.TabStop = false
        '
        'pnlGroups
        '
        Me.pnlGroups.Controls.Add(Me.grdResults)
        Me.pnlGroups.Controls.Add(Me.pnlGroupControl)
        Me.pnlGroups.Controls.Add(Me.Panel1)
        Me.pnlGroups.Controls.Add(Me.grdExport)
        Me.pnlGroups.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGroups.Location = New System.Drawing.Point(0, 0)
        Me.pnlGroups.Name = "pnlGroups"
        Me.pnlGroups.Size = New System.Drawing.Size(744, 316)
        Me.pnlGroups.TabIndex = 4
        '
        'grdResults
        '
        Me.grdResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdResults.Location = New System.Drawing.Point(0, 26)
        Me.grdResults.LookAndFeel.UseDefaultLookAndFeel = false
        Me.grdResults.MainView = Me.gvData
        Me.grdResults.Name = "grdResults"
        Me.grdResults.Size = New System.Drawing.Size(648, 290)
        Me.grdResults.TabIndex = 1
        Me.grdResults.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData, Me.GridView1})
        '
        'gvData
        '
        Me.gvData.BestFitMaxRowCount = 25
        Me.gvData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvData.GridControl = Me.grdResults
        Me.gvData.Name = "gvData"
        Me.gvData.OptionsBehavior.Editable = false
        Me.gvData.OptionsCustomization.AllowQuickHideColumns = false
        Me.gvData.OptionsMenu.ShowGroupSummaryEditorItem = true
        Me.gvData.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.gvData.OptionsView.ColumnAutoWidth = false
        Me.gvData.OptionsView.RowAutoHeight = true
        Me.gvData.OptionsView.ShowFooter = true
        Me.gvData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvData.OptionsView.ShowIndicator = false
        Me.gvData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grdResults
        Me.GridView1.Name = "GridView1"
        '
        'pnlGroupControl
        '
        Me.pnlGroupControl.Controls.Add(Me.btnExport)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupImport)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupEmail)
        Me.pnlGroupControl.Controls.Add(Me.btnClose)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupTools)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupSelect)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupDelete)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupOpen)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupNew)
        Me.pnlGroupControl.Controls.Add(Me.btnGroupPrint)
        Me.pnlGroupControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlGroupControl.Location = New System.Drawing.Point(648, 26)
        Me.pnlGroupControl.Name = "pnlGroupControl"
        Me.pnlGroupControl.Size = New System.Drawing.Size(96, 290)
        Me.pnlGroupControl.TabIndex = 2
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = true
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport.Location = New System.Drawing.Point(13, 167)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 6
        Me.btnExport.Text = "&Export"
        '
        'btnGroupImport
        '
        Me.btnGroupImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupImport.AutoEllipsis = true
        Me.btnGroupImport.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGroupImport.Location = New System.Drawing.Point(13, 192)
        Me.btnGroupImport.Name = "btnGroupImport"
        Me.btnGroupImport.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupImport.TabIndex = 7
        Me.btnGroupImport.Text = "&Import"
        '
        'btnGroupEmail
        '
        Me.btnGroupEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupEmail.AutoEllipsis = true
        Me.btnGroupEmail.Location = New System.Drawing.Point(13, 54)
        Me.btnGroupEmail.Name = "btnGroupEmail"
        Me.btnGroupEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupEmail.TabIndex = 2
        Me.btnGroupEmail.Text = "&Email"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = true
        Me.btnClose.Location = New System.Drawing.Point(13, 266)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "&Close"
        '
        'btnGroupTools
        '
        Me.btnGroupTools.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupTools.AutoEllipsis = true
        Me.btnGroupTools.Location = New System.Drawing.Point(13, 217)
        Me.btnGroupTools.Name = "btnGroupTools"
        Me.btnGroupTools.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupTools.TabIndex = 8
        Me.btnGroupTools.Text = "&Tools"
        '
        'btnGroupSelect
        '
        Me.btnGroupSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupSelect.AutoEllipsis = true
        Me.btnGroupSelect.Location = New System.Drawing.Point(13, 25)
        Me.btnGroupSelect.Name = "btnGroupSelect"
        Me.btnGroupSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupSelect.TabIndex = 1
        Me.btnGroupSelect.Text = "&Select"
        '
        'btnGroupDelete
        '
        Me.btnGroupDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupDelete.AutoEllipsis = true
        Me.btnGroupDelete.Location = New System.Drawing.Point(13, 118)
        Me.btnGroupDelete.Name = "btnGroupDelete"
        Me.btnGroupDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupDelete.TabIndex = 4
        Me.btnGroupDelete.Text = "&Delete"
        '
        'btnGroupOpen
        '
        Me.btnGroupOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupOpen.AutoEllipsis = true
        Me.btnGroupOpen.Location = New System.Drawing.Point(13, 0)
        Me.btnGroupOpen.Name = "btnGroupOpen"
        Me.btnGroupOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupOpen.TabIndex = 0
        Me.btnGroupOpen.Text = "&Open"
        '
        'btnGroupNew
        '
        Me.btnGroupNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupNew.AutoEllipsis = true
        Me.btnGroupNew.Location = New System.Drawing.Point(13, 93)
        Me.btnGroupNew.Name = "btnGroupNew"
        Me.btnGroupNew.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupNew.TabIndex = 3
        Me.btnGroupNew.Text = "&New"
        '
        'btnGroupPrint
        '
        Me.btnGroupPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGroupPrint.AutoEllipsis = true
        Me.btnGroupPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGroupPrint.Location = New System.Drawing.Point(13, 142)
        Me.btnGroupPrint.Name = "btnGroupPrint"
        Me.btnGroupPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupPrint.TabIndex = 5
        Me.btnGroupPrint.Text = "&Print"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 26)
        Me.Panel1.TabIndex = 0
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(88, 2)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(151, 20)
        Me.txtSearch.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = true
        Me.Label11.HighlightBorder = false
        Me.Label11.Location = New System.Drawing.Point(5, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 18)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Search:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdExport
        '
        Me.grdExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdExport.Location = New System.Drawing.Point(0, 0)
        Me.grdExport.LookAndFeel.UseDefaultLookAndFeel = false
        Me.grdExport.MainView = Me.gvExportData
        Me.grdExport.Name = "grdExport"
        Me.grdExport.Size = New System.Drawing.Size(744, 316)
        Me.grdExport.TabIndex = 3
        Me.grdExport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvExportData, Me.GridView3})
        Me.grdExport.Visible = false
        '
        'gvExportData
        '
        Me.gvExportData.BestFitMaxRowCount = 25
        Me.gvExportData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvExportData.GridControl = Me.grdExport
        Me.gvExportData.Name = "gvExportData"
        Me.gvExportData.OptionsBehavior.Editable = false
        Me.gvExportData.OptionsCustomization.AllowQuickHideColumns = false
        Me.gvExportData.OptionsMenu.ShowGroupSummaryEditorItem = true
        Me.gvExportData.OptionsSelection.EnableAppearanceFocusedCell = false
        Me.gvExportData.OptionsView.ColumnAutoWidth = false
        Me.gvExportData.OptionsView.RowAutoHeight = true
        Me.gvExportData.OptionsView.ShowFooter = true
        Me.gvExportData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvExportData.OptionsView.ShowIndicator = false
        Me.gvExportData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GridView3
        '
        Me.GridView3.GridControl = Me.grdExport
        Me.GridView3.Name = "GridView3"
        '
        'tabFilter
        '
        Me.tabFilter.Controls.Add(Me.btnFilterClose)
        Me.tabFilter.Controls.Add(Me.gbContact)
        Me.tabFilter.Controls.Add(Me.gbGroup)
        Me.tabFilter.Controls.Add(Me.btnGetData)
        Me.tabFilter.Controls.Add(Me.pnlSearchFields)
        Me.tabFilter.Controls.Add(Me.gbDisplay)
        Me.tabFilter.Location = New System.Drawing.Point(4, 22)
        Me.tabFilter.Name = "tabFilter"
        Me.tabFilter.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFilter.Size = New System.Drawing.Size(750, 475)
        Me.tabFilter.TabIndex = 0
        Me.tabFilter.Text = "Filter"
        Me.tabFilter.UseVisualStyleBackColor = true
        '
        'btnFilterClose
        '
        Me.btnFilterClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnFilterClose.AutoEllipsis = true
        Me.btnFilterClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFilterClose.Location = New System.Drawing.Point(5, 446)
        Me.btnFilterClose.Name = "btnFilterClose"
        Me.btnFilterClose.Size = New System.Drawing.Size(75, 23)
        Me.btnFilterClose.TabIndex = 5
        Me.btnFilterClose.Text = "&Close"
        Me.btnFilterClose.UseVisualStyleBackColor = true
        '
        'gbContact
        '
        Me.gbContact.Controls.Add(Me.chkContactInactive)
        Me.gbContact.Controls.Add(Me.chkContactActive)
        Me.gbContact.Controls.Add(Me.txtContactState)
        Me.gbContact.Controls.Add(Me.Label8)
        Me.gbContact.Controls.Add(Me.txtContactCity)
        Me.gbContact.Controls.Add(Me.Label9)
        Me.gbContact.Controls.Add(Me.txtContactPhone)
        Me.gbContact.Controls.Add(Me.lblContactPhoneLabel)
        Me.gbContact.Controls.Add(Me.txtContactEmailAddress)
        Me.gbContact.Controls.Add(Me.Label1)
        Me.gbContact.Controls.Add(Me.txtContactName)
        Me.gbContact.Controls.Add(Me.Label2)
        Me.gbContact.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbContact.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbContact.Location = New System.Drawing.Point(3, 264)
        Me.gbContact.Name = "gbContact"
        Me.gbContact.Size = New System.Drawing.Size(744, 154)
        Me.gbContact.TabIndex = 2
        Me.gbContact.TabStop = false
        Me.gbContact.Text = "Contact"
        '
        'chkContactInactive
        '
        Me.chkContactInactive.AutoEllipsis = true
        Me.chkContactInactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkContactInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkContactInactive.Location = New System.Drawing.Point(385, 42)
        Me.chkContactInactive.Name = "chkContactInactive"
        Me.chkContactInactive.Size = New System.Drawing.Size(181, 24)
        Me.chkContactInactive.TabIndex = 6
        Me.chkContactInactive.Text = "Show Inactive:"
        Me.chkContactInactive.UseVisualStyleBackColor = true
        '
        'chkContactActive
        '
        Me.chkContactActive.AutoEllipsis = true
        Me.chkContactActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkContactActive.Checked = true
        Me.chkContactActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkContactActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkContactActive.Location = New System.Drawing.Point(385, 17)
        Me.chkContactActive.Name = "chkContactActive"
        Me.chkContactActive.Size = New System.Drawing.Size(181, 24)
        Me.chkContactActive.TabIndex = 5
        Me.chkContactActive.Text = "Show Active:"
        Me.chkContactActive.UseVisualStyleBackColor = true
        '
        'txtContactState
        '
        Me.txtContactState.Location = New System.Drawing.Point(174, 97)
        Me.txtContactState.Name = "txtContactState"
        Me.txtContactState.Size = New System.Drawing.Size(187, 20)
        Me.txtContactState.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = true
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.HighlightBorder = false
        Me.Label8.Location = New System.Drawing.Point(9, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(159, 23)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "State:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactCity
        '
        Me.txtContactCity.Location = New System.Drawing.Point(174, 71)
        Me.txtContactCity.Name = "txtContactCity"
        Me.txtContactCity.Size = New System.Drawing.Size(187, 20)
        Me.txtContactCity.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = true
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.HighlightBorder = false
        Me.Label9.Location = New System.Drawing.Point(9, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 23)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "City:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(174, 123)
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(187, 20)
        Me.txtContactPhone.TabIndex = 4
        '
        'lblContactPhoneLabel
        '
        Me.lblContactPhoneLabel.AutoEllipsis = true
        Me.lblContactPhoneLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContactPhoneLabel.HighlightBorder = false
        Me.lblContactPhoneLabel.Location = New System.Drawing.Point(9, 121)
        Me.lblContactPhoneLabel.Name = "lblContactPhoneLabel"
        Me.lblContactPhoneLabel.Size = New System.Drawing.Size(159, 23)
        Me.lblContactPhoneLabel.TabIndex = 21
        Me.lblContactPhoneLabel.Text = "Phone 1:"
        Me.lblContactPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactEmailAddress
        '
        Me.txtContactEmailAddress.Location = New System.Drawing.Point(174, 45)
        Me.txtContactEmailAddress.Name = "txtContactEmailAddress"
        Me.txtContactEmailAddress.Size = New System.Drawing.Size(187, 20)
        Me.txtContactEmailAddress.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = true
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = false
        Me.Label1.Location = New System.Drawing.Point(9, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Email Address:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(174, 19)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(187, 20)
        Me.txtContactName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = true
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = false
        Me.Label2.Location = New System.Drawing.Point(9, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 23)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Contact Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbGroup
        '
        Me.gbGroup.Controls.Add(Me.chkGroupInactive)
        Me.gbGroup.Controls.Add(Me.chkGroupActive)
        Me.gbGroup.Controls.Add(Me.txtGroupPhone)
        Me.gbGroup.Controls.Add(Me.lblGroupPhoneLabel)
        Me.gbGroup.Controls.Add(Me.cboEventCoordinator)
        Me.gbGroup.Controls.Add(Me.lblEventCoordinator)
        Me.gbGroup.Controls.Add(Me.cboSalesperson)
        Me.gbGroup.Controls.Add(Me.lblSalesperson)
        Me.gbGroup.Controls.Add(Me.txtGroupState)
        Me.gbGroup.Controls.Add(Me.Label7)
        Me.gbGroup.Controls.Add(Me.txtGroupCity)
        Me.gbGroup.Controls.Add(Me.Label5)
        Me.gbGroup.Controls.Add(Me.txtGroupExternalReference)
        Me.gbGroup.Controls.Add(Me.lblExternalReference)
        Me.gbGroup.Controls.Add(Me.cboGroupType)
        Me.gbGroup.Controls.Add(Me.lblGroupType)
        Me.gbGroup.Controls.Add(Me.txtGroupEmailAddress)
        Me.gbGroup.Controls.Add(Me.Label3)
        Me.gbGroup.Controls.Add(Me.txtGroupName)
        Me.gbGroup.Controls.Add(Me.lblGroupName)
        Me.gbGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbGroup.Location = New System.Drawing.Point(3, 55)
        Me.gbGroup.Name = "gbGroup"
        Me.gbGroup.Size = New System.Drawing.Size(744, 209)
        Me.gbGroup.TabIndex = 1
        Me.gbGroup.TabStop = false
        Me.gbGroup.Text = "Group"
        '
        'chkGroupInactive
        '
        Me.chkGroupInactive.AutoEllipsis = true
        Me.chkGroupInactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGroupInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGroupInactive.Location = New System.Drawing.Point(385, 97)
        Me.chkGroupInactive.Name = "chkGroupInactive"
        Me.chkGroupInactive.Size = New System.Drawing.Size(181, 24)
        Me.chkGroupInactive.TabIndex = 10
        Me.chkGroupInactive.Text = "Show Inactive:"
        Me.chkGroupInactive.UseVisualStyleBackColor = true
        '
        'chkGroupActive
        '
        Me.chkGroupActive.AutoEllipsis = true
        Me.chkGroupActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGroupActive.Checked = true
        Me.chkGroupActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGroupActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGroupActive.Location = New System.Drawing.Point(385, 72)
        Me.chkGroupActive.Name = "chkGroupActive"
        Me.chkGroupActive.Size = New System.Drawing.Size(181, 24)
        Me.chkGroupActive.TabIndex = 9
        Me.chkGroupActive.Text = "Show Active:"
        Me.chkGroupActive.UseVisualStyleBackColor = true
        '
        'txtGroupPhone
        '
        Me.txtGroupPhone.Location = New System.Drawing.Point(174, 176)
        Me.txtGroupPhone.Name = "txtGroupPhone"
        Me.txtGroupPhone.Size = New System.Drawing.Size(187, 20)
        Me.txtGroupPhone.TabIndex = 6
        '
        'lblGroupPhoneLabel
        '
        Me.lblGroupPhoneLabel.AutoEllipsis = true
        Me.lblGroupPhoneLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroupPhoneLabel.HighlightBorder = false
        Me.lblGroupPhoneLabel.Location = New System.Drawing.Point(9, 174)
        Me.lblGroupPhoneLabel.Name = "lblGroupPhoneLabel"
        Me.lblGroupPhoneLabel.Size = New System.Drawing.Size(159, 23)
        Me.lblGroupPhoneLabel.TabIndex = 19
        Me.lblGroupPhoneLabel.Text = "Phone 1:"
        Me.lblGroupPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventCoordinator
        '
        Me.cboEventCoordinator.DisplayMember = "Description"
        Me.cboEventCoordinator.FormattingEnabled = true
        Me.cboEventCoordinator.InitialValueIsNothing = false
        Me.cboEventCoordinator.Location = New System.Drawing.Point(551, 46)
        Me.cboEventCoordinator.Name = "cboEventCoordinator"
        Me.cboEventCoordinator.PreventDropDown = false
        Me.cboEventCoordinator.SelectNothingFlag = false
        Me.cboEventCoordinator.Size = New System.Drawing.Size(187, 21)
        Me.cboEventCoordinator.TabIndex = 8
        Me.cboEventCoordinator.ValueMember = "ID"
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = true
        Me.lblEventCoordinator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEventCoordinator.HighlightBorder = false
        Me.lblEventCoordinator.Location = New System.Drawing.Point(386, 46)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(159, 23)
        Me.lblEventCoordinator.TabIndex = 17
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSalesperson
        '
        Me.cboSalesperson.DisplayMember = "Description"
        Me.cboSalesperson.FormattingEnabled = true
        Me.cboSalesperson.InitialValueIsNothing = false
        Me.cboSalesperson.Location = New System.Drawing.Point(551, 19)
        Me.cboSalesperson.Name = "cboSalesperson"
        Me.cboSalesperson.PreventDropDown = false
        Me.cboSalesperson.SelectNothingFlag = false
        Me.cboSalesperson.Size = New System.Drawing.Size(187, 21)
        Me.cboSalesperson.TabIndex = 7
        Me.cboSalesperson.ValueMember = "ID"
        '
        'lblSalesperson
        '
        Me.lblSalesperson.AutoEllipsis = true
        Me.lblSalesperson.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalesperson.HighlightBorder = false
        Me.lblSalesperson.Location = New System.Drawing.Point(386, 19)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(159, 23)
        Me.lblSalesperson.TabIndex = 15
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupState
        '
        Me.txtGroupState.Location = New System.Drawing.Point(174, 150)
        Me.txtGroupState.Name = "txtGroupState"
        Me.txtGroupState.Size = New System.Drawing.Size(187, 20)
        Me.txtGroupState.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = true
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.HighlightBorder = false
        Me.Label7.Location = New System.Drawing.Point(9, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(159, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "State:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupCity
        '
        Me.txtGroupCity.Location = New System.Drawing.Point(174, 124)
        Me.txtGroupCity.Name = "txtGroupCity"
        Me.txtGroupCity.Size = New System.Drawing.Size(187, 20)
        Me.txtGroupCity.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = true
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.HighlightBorder = false
        Me.Label5.Location = New System.Drawing.Point(9, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 23)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "City:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupExternalReference
        '
        Me.txtGroupExternalReference.Location = New System.Drawing.Point(174, 71)
        Me.txtGroupExternalReference.Name = "txtGroupExternalReference"
        Me.txtGroupExternalReference.Size = New System.Drawing.Size(187, 20)
        Me.txtGroupExternalReference.TabIndex = 2
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = true
        Me.lblExternalReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExternalReference.HighlightBorder = false
        Me.lblExternalReference.Location = New System.Drawing.Point(9, 69)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(159, 23)
        Me.lblExternalReference.TabIndex = 9
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroupType
        '
        Me.cboGroupType.DisplayMember = "Description"
        Me.cboGroupType.FormattingEnabled = true
        Me.cboGroupType.InitialValueIsNothing = false
        Me.cboGroupType.Location = New System.Drawing.Point(174, 97)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = false
        Me.cboGroupType.SelectNothingFlag = false
        Me.cboGroupType.Size = New System.Drawing.Size(187, 21)
        Me.cboGroupType.TabIndex = 3
        Me.cboGroupType.ValueMember = "ID"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = true
        Me.lblGroupType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroupType.HighlightBorder = false
        Me.lblGroupType.Location = New System.Drawing.Point(9, 97)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(159, 23)
        Me.lblGroupType.TabIndex = 3
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupEmailAddress
        '
        Me.txtGroupEmailAddress.Location = New System.Drawing.Point(174, 45)
        Me.txtGroupEmailAddress.Name = "txtGroupEmailAddress"
        Me.txtGroupEmailAddress.Size = New System.Drawing.Size(187, 20)
        Me.txtGroupEmailAddress.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = true
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.HighlightBorder = false
        Me.Label3.Location = New System.Drawing.Point(9, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 23)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Email Address:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupName
        '
        Me.txtGroupName.Location = New System.Drawing.Point(174, 19)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(187, 20)
        Me.txtGroupName.TabIndex = 0
        '
        'lblGroupName
        '
        Me.lblGroupName.AutoEllipsis = true
        Me.lblGroupName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroupName.HighlightBorder = false
        Me.lblGroupName.Location = New System.Drawing.Point(9, 17)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(159, 23)
        Me.lblGroupName.TabIndex = 5
        Me.lblGroupName.Text = "Group Name:"
        Me.lblGroupName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGetData
        '
        Me.btnGetData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGetData.AutoEllipsis = true
        Me.btnGetData.Location = New System.Drawing.Point(669, 446)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 23)
        Me.btnGetData.TabIndex = 3
        Me.btnGetData.Text = "&Get Data"
        Me.btnGetData.UseVisualStyleBackColor = true
        '
        'pnlSearchFields
        '
        Me.pnlSearchFields.Controls.Add(Me.Label10)
        Me.pnlSearchFields.Controls.Add(Me.rdoGroupContains)
        Me.pnlSearchFields.Controls.Add(Me.rdoGroupStartsWith)
        Me.pnlSearchFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchFields.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlSearchFields.Location = New System.Drawing.Point(3, 29)
        Me.pnlSearchFields.Name = "pnlSearchFields"
        Me.pnlSearchFields.Size = New System.Drawing.Size(744, 26)
        Me.pnlSearchFields.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = true
        Me.Label10.AutoSize = true
        Me.Label10.HighlightBorder = false
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Search Fields:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoGroupContains
        '
        Me.rdoGroupContains.AutoSize = true
        Me.rdoGroupContains.Location = New System.Drawing.Point(232, 3)
        Me.rdoGroupContains.Name = "rdoGroupContains"
        Me.rdoGroupContains.Size = New System.Drawing.Size(66, 17)
        Me.rdoGroupContains.TabIndex = 1
        Me.rdoGroupContains.Text = "Contains"
        Me.rdoGroupContains.UseVisualStyleBackColor = true
        '
        'rdoGroupStartsWith
        '
        Me.rdoGroupStartsWith.AutoSize = true
        Me.rdoGroupStartsWith.Checked = true
        Me.rdoGroupStartsWith.Location = New System.Drawing.Point(91, 3)
        Me.rdoGroupStartsWith.Name = "rdoGroupStartsWith"
        Me.rdoGroupStartsWith.Size = New System.Drawing.Size(77, 17)
        Me.rdoGroupStartsWith.TabIndex = 0
        Me.rdoGroupStartsWith.TabStop = true
        Me.rdoGroupStartsWith.Text = "Starts With"
        Me.rdoGroupStartsWith.UseVisualStyleBackColor = true
        '
        'gbDisplay
        '
        Me.gbDisplay.Controls.Add(Me.lblCount)
        Me.gbDisplay.Controls.Add(Me.btnCount)
        Me.gbDisplay.Controls.Add(Me.Label4)
        Me.gbDisplay.Controls.Add(Me.rdoContacts)
        Me.gbDisplay.Controls.Add(Me.rdoGroups)
        Me.gbDisplay.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDisplay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbDisplay.Location = New System.Drawing.Point(3, 3)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(744, 26)
        Me.gbDisplay.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = true
        Me.Label4.AutoSize = true
        Me.Label4.HighlightBorder = false
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Display:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoContacts
        '
        Me.rdoContacts.AutoSize = true
        Me.rdoContacts.Location = New System.Drawing.Point(232, 3)
        Me.rdoContacts.Name = "rdoContacts"
        Me.rdoContacts.Size = New System.Drawing.Size(67, 17)
        Me.rdoContacts.TabIndex = 1
        Me.rdoContacts.Text = "Contacts"
        Me.rdoContacts.UseVisualStyleBackColor = true
        '
        'rdoGroups
        '
        Me.rdoGroups.Checked = true
        Me.rdoGroups.Location = New System.Drawing.Point(91, 3)
        Me.rdoGroups.Name = "rdoGroups"
        Me.rdoGroups.Size = New System.Drawing.Size(135, 17)
        Me.rdoGroups.TabIndex = 0
        Me.rdoGroups.TabStop = true
        Me.rdoGroups.Text = "Groups"
        Me.rdoGroups.UseVisualStyleBackColor = true
        '
        'tabGroupsBase
        '
        Me.tabGroupsBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tabGroupsBase.Controls.Add(Me.tabFilter)
        Me.tabGroupsBase.Controls.Add(Me.tabResults)
        Me.tabGroupsBase.Location = New System.Drawing.Point(4, 25)
        Me.tabGroupsBase.Name = "tabGroupsBase"
        Me.tabGroupsBase.SelectedIndex = 0
        Me.tabGroupsBase.Size = New System.Drawing.Size(758, 501)
        Me.tabGroupsBase.TabIndex = 0
        '
        'mnuResetFilter
        '
        Me.mnuResetFilter.Image = Nothing
        Me.mnuResetFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuResetFilter.Location = New System.Drawing.Point(4, 0)
        Me.mnuResetFilter.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuResetFilter.MenuText = "Reset Filter"
        Me.mnuResetFilter.Name = "mnuResetFilter"
        Me.mnuResetFilter.ShowMenuOnMouseMove = false
        Me.mnuResetFilter.Size = New System.Drawing.Size(64, 19)
        Me.mnuResetFilter.TabIndex = 68
        Me.mnuResetFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCount
        '
        Me.btnCount.AutoEllipsis = true
        Me.btnCount.Location = New System.Drawing.Point(320, 0)
        Me.btnCount.Name = "btnCount"
        Me.btnCount.Size = New System.Drawing.Size(58, 22)
        Me.btnCount.TabIndex = 4
        Me.btnCount.Text = "&Count"
        Me.btnCount.UseVisualStyleBackColor = true
        '
        'lblCount
        '
        Me.lblCount.AutoEllipsis = true
        Me.lblCount.AutoSize = true
        Me.lblCount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCount.HighlightBorder = false
        Me.lblCount.Location = New System.Drawing.Point(384, 5)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(83, 13)
        Me.lblCount.TabIndex = 73
        Me.lblCount.Text = "350,000 Groups"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCount.Visible = false
        '
        'frmGroupBrowse
        '
        Me.AcceptButton = Me.btnGetData
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.CancelButton = Me.btnFilterClose
        Me.ClientSize = New System.Drawing.Size(764, 527)
        Me.Controls.Add(Me.mnuResetFilter)
        Me.Controls.Add(Me.tabGroupsBase)
        Me.Controls.Add(Me.mnuOptions)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.mnuNewReservation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(780, 565)
        Me.Name = "frmGroupBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Text = "Groups"
        Me.mnuOptions.ResumeLayout(false)
        Me.tabResults.ResumeLayout(false)
        Me.pnlGroup.ResumeLayout(false)
        Me.pnlGroupItems.ResumeLayout(false)
        CType(Me.dgvGroupItems,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.pnlGroupItemsControl.ResumeLayout(false)
        Me.tabGroups.ResumeLayout(false)
        Me.pnlGroups.ResumeLayout(false)
        CType(Me.grdResults,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.gvData,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView1,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlGroupControl.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        CType(Me.grdExport,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.gvExportData,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView3,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabFilter.ResumeLayout(false)
        Me.gbContact.ResumeLayout(false)
        Me.gbContact.PerformLayout
        Me.gbGroup.ResumeLayout(false)
        Me.gbGroup.PerformLayout
        Me.pnlSearchFields.ResumeLayout(false)
        Me.pnlSearchFields.PerformLayout
        Me.gbDisplay.ResumeLayout(false)
        Me.gbDisplay.PerformLayout
        Me.tabGroupsBase.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
