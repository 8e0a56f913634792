Partial Class frmGroupNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGroupNavigator))
        Me.splNavigator = New System.Windows.Forms.SplitContainer
        Me.treNavigator = New System.Windows.Forms.TreeView
        Me.ctxTree = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DefaultSelectionOnOpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.imgNavigator = New System.Windows.Forms.ImageList(Me.components)
        Me.splDetails = New System.Windows.Forms.SplitContainer
        Me.pnlParent = New System.Windows.Forms.Panel
        Me.pnlGroup = New System.Windows.Forms.Panel
        Me.tabGroup = New System.Windows.Forms.TabControl
        Me.tabGroupSummary = New System.Windows.Forms.TabPage
        Me.lblGroupActive = New TELLERA.Common.Controls.Label
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.lblGroupVIP = New TELLERA.Common.Controls.Label
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.lblGroupRequireContacts = New TELLERA.Common.Controls.Label
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.lblGroupDefaultContact = New TELLERA.Common.Controls.Label
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.lblGroupURL = New TELLERA.Common.Controls.Label
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.lblGroupEmailAddress = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.lblGroupFax = New TELLERA.Common.Controls.Label
        Me.lblGroupFaxLabel = New TELLERA.Common.Controls.Label
        Me.lblGroupPhone = New TELLERA.Common.Controls.Label
        Me.lblGroupPhoneLabel = New TELLERA.Common.Controls.Label
        Me.lblGroupGroupType = New TELLERA.Common.Controls.Label
        Me.lblGroupType = New TELLERA.Common.Controls.Label
        Me.lblGroupInternational = New TELLERA.Common.Controls.Label
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.lblGroupCountry = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.lblGroupCityStateZip = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.lblGroupAddress2 = New TELLERA.Common.Controls.Label
        Me.lblGroupAddress1 = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.lblGroupName = New TELLERA.Common.Controls.Label
        Me.lblGroup = New TELLERA.Common.Controls.Label
        Me.tabGroupBillingInformation = New System.Windows.Forms.TabPage
        Me.lblGroupSalesCategory = New TELLERA.Common.Controls.Label
        Me.lblSalesCategory = New TELLERA.Common.Controls.Label
        Me.lblGroupExternalReference = New TELLERA.Common.Controls.Label
        Me.lblExternalReference = New TELLERA.Common.Controls.Label
        Me.lblGroupPONumber = New TELLERA.Common.Controls.Label
        Me.lblPONumber = New TELLERA.Common.Controls.Label
        Me.lblGroupBillingReference = New TELLERA.Common.Controls.Label
        Me.lblBillingReference = New TELLERA.Common.Controls.Label
        Me.lblGroupStatus = New TELLERA.Common.Controls.Label
        Me.Label14 = New TELLERA.Common.Controls.Label
        Me.lblGroupEventCoordinator = New TELLERA.Common.Controls.Label
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label
        Me.lblGroupSalesperson = New TELLERA.Common.Controls.Label
        Me.lblSalesperson = New TELLERA.Common.Controls.Label
        Me.lblGroupPaymentType = New TELLERA.Common.Controls.Label
        Me.lblPaymentType = New TELLERA.Common.Controls.Label
        Me.lblGroupPricingPlan = New TELLERA.Common.Controls.Label
        Me.Label12 = New TELLERA.Common.Controls.Label
        Me.tabGroupOther = New System.Windows.Forms.TabPage
        Me.lblGroupOtherID = New TELLERA.Common.Controls.Label
        Me.Label18 = New TELLERA.Common.Controls.Label
        Me.lblGroupBadgeNumber = New TELLERA.Common.Controls.Label
        Me.Label17 = New TELLERA.Common.Controls.Label
        Me.lblGroupPersonnelNumber = New TELLERA.Common.Controls.Label
        Me.Label16 = New TELLERA.Common.Controls.Label
        Me.lblGroupNetworkID = New TELLERA.Common.Controls.Label
        Me.Label15 = New TELLERA.Common.Controls.Label
        Me.tabGroupAudit = New System.Windows.Forms.TabPage
        Me.lblGroupChangedBy = New TELLERA.Common.Controls.Label
        Me.Label22 = New TELLERA.Common.Controls.Label
        Me.lblGroupDateChanged = New TELLERA.Common.Controls.Label
        Me.Label24 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.lblGroupAddedBy = New TELLERA.Common.Controls.Label
        Me.Label20 = New TELLERA.Common.Controls.Label
        Me.lblGroupDateAdded = New TELLERA.Common.Controls.Label
        Me.Label19 = New TELLERA.Common.Controls.Label
        Me.grdParentList = New DevExpress.XtraGrid.GridControl
        Me.gvParentList = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.pnlParentFilter = New System.Windows.Forms.Panel
        Me.chkShowOldReservations = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlParentControls = New System.Windows.Forms.Panel
        Me.pnlGroupControls = New System.Windows.Forms.Panel
        Me.btnGroupEmail = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.btnTools = New TELLERA.Common.Controls.Button
        Me.pnlContactControls = New System.Windows.Forms.Panel
        Me.btnSetDefault = New TELLERA.Common.Controls.Button
        Me.btnContactEmail = New TELLERA.Common.Controls.Button
        Me.pnlAttachmentControls = New System.Windows.Forms.Panel
        Me.btnViewAttachment = New TELLERA.Common.Controls.Button
        Me.btnParentDelete = New TELLERA.Common.Controls.Button
        Me.btnParentEdit = New TELLERA.Common.Controls.Button
        Me.btnParentNew = New TELLERA.Common.Controls.Button
        Me.pnlReservationControls = New System.Windows.Forms.Panel
        Me.btnReassignReservations = New TELLERA.Common.Controls.Button
        Me.btnOpenReservation = New TELLERA.Common.Controls.Button
        Me.pnlChild = New System.Windows.Forms.Panel
        Me.tabChild = New System.Windows.Forms.TabControl
        Me.tabSummary = New System.Windows.Forms.TabPage
        Me.tabAudit = New System.Windows.Forms.TabPage
        Me.pnlChildControls = New System.Windows.Forms.Panel
        Me.ctxTools = New System.Windows.Forms.ContextMenu
        Me.mnuCreateWebUserFromGroup = New System.Windows.Forms.MenuItem
        Me.mnuCreateContactFromGroup = New System.Windows.Forms.MenuItem
        Me.mnuCreateWebUserFromContact = New System.Windows.Forms.MenuItem
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.lblGroupID = New TELLERA.Common.Controls.Label
        Me.splNavigator.Panel1.SuspendLayout()
        Me.splNavigator.Panel2.SuspendLayout()
        Me.splNavigator.SuspendLayout()
        Me.ctxTree.SuspendLayout()
        Me.splDetails.Panel1.SuspendLayout()
        Me.splDetails.Panel2.SuspendLayout()
        Me.splDetails.SuspendLayout()
        Me.pnlParent.SuspendLayout()
        Me.pnlGroup.SuspendLayout()
        Me.tabGroup.SuspendLayout()
        Me.tabGroupSummary.SuspendLayout()
        Me.tabGroupBillingInformation.SuspendLayout()
        Me.tabGroupOther.SuspendLayout()
        Me.tabGroupAudit.SuspendLayout()
        CType(Me.grdParentList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvParentList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlParentFilter.SuspendLayout()
        Me.pnlParentControls.SuspendLayout()
        Me.pnlGroupControls.SuspendLayout()
        Me.pnlContactControls.SuspendLayout()
        Me.pnlAttachmentControls.SuspendLayout()
        Me.pnlReservationControls.SuspendLayout()
        Me.pnlChild.SuspendLayout()
        Me.tabChild.SuspendLayout()
        Me.SuspendLayout()
        '
        'splNavigator
        '
        Me.splNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splNavigator.Location = New System.Drawing.Point(0, 0)
        Me.splNavigator.Name = "splNavigator"
        '
        'splNavigator.Panel1
        '
        Me.splNavigator.Panel1.Controls.Add(Me.treNavigator)
        Me.splNavigator.Panel1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        '
        'splNavigator.Panel2
        '
        Me.splNavigator.Panel2.Controls.Add(Me.splDetails)
        Me.splNavigator.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.splNavigator.Size = New System.Drawing.Size(895, 576)
        Me.splNavigator.SplitterDistance = 203
        Me.splNavigator.TabIndex = 0
        '
        'treNavigator
        '
        Me.treNavigator.ContextMenuStrip = Me.ctxTree
        Me.treNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treNavigator.HideSelection = False
        Me.treNavigator.HotTracking = True
        Me.treNavigator.ImageIndex = 0
        Me.treNavigator.ImageList = Me.imgNavigator
        Me.treNavigator.Location = New System.Drawing.Point(4, 4)
        Me.treNavigator.Name = "treNavigator"
        Me.treNavigator.Scrollable = False
        Me.treNavigator.SelectedImageIndex = 0
        Me.treNavigator.Size = New System.Drawing.Size(199, 568)
        Me.treNavigator.TabIndex = 1
        '
        'ctxTree
        '
        Me.ctxTree.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultSelectionOnOpenToolStripMenuItem})
        Me.ctxTree.Name = "ctxTree"
        Me.ctxTree.Size = New System.Drawing.Size(250, 26)
        '
        'DefaultSelectionOnOpenToolStripMenuItem
        '
        Me.DefaultSelectionOnOpenToolStripMenuItem.Name = "DefaultSelectionOnOpenToolStripMenuItem"
        Me.DefaultSelectionOnOpenToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DefaultSelectionOnOpenToolStripMenuItem.Text = "Set As Default Selection On Open"
        '
        'imgNavigator
        '
        Me.imgNavigator.ImageStream = CType(resources.GetObject("imgNavigator.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNavigator.TransparentColor = System.Drawing.Color.Transparent
        Me.imgNavigator.Images.SetKeyName(0, "Group_16.gif")
        Me.imgNavigator.Images.SetKeyName(1, "groupbad16.gif")
        Me.imgNavigator.Images.SetKeyName(2, "groupwarning16.gif")
        Me.imgNavigator.Images.SetKeyName(3, "contact16.gif")
        Me.imgNavigator.Images.SetKeyName(4, "reminder16.gif")
        Me.imgNavigator.Images.SetKeyName(5, "comment16.gif")
        Me.imgNavigator.Images.SetKeyName(6, "attach16.gif")
        Me.imgNavigator.Images.SetKeyName(7, "userdefined16.gif")
        Me.imgNavigator.Images.SetKeyName(8, "folderclosed16.gif")
        Me.imgNavigator.Images.SetKeyName(9, "billingreference16.gif")
        Me.imgNavigator.Images.SetKeyName(10, "ponumber16.gif")
        Me.imgNavigator.Images.SetKeyName(11, "calculation16.gif")
        Me.imgNavigator.Images.SetKeyName(12, "webuser16.gif")
        '
        'splDetails
        '
        Me.splDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splDetails.Location = New System.Drawing.Point(0, 4)
        Me.splDetails.Name = "splDetails"
        Me.splDetails.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splDetails.Panel1
        '
        Me.splDetails.Panel1.Controls.Add(Me.pnlParent)
        Me.splDetails.Panel1.Controls.Add(Me.pnlParentControls)
        '
        'splDetails.Panel2
        '
        Me.splDetails.Panel2.Controls.Add(Me.pnlChild)
        Me.splDetails.Panel2.Controls.Add(Me.pnlChildControls)
        Me.splDetails.Size = New System.Drawing.Size(684, 568)
        Me.splDetails.SplitterDistance = 334
        Me.splDetails.TabIndex = 0
        '
        'pnlParent
        '
        Me.pnlParent.Controls.Add(Me.pnlGroup)
        Me.pnlParent.Controls.Add(Me.grdParentList)
        Me.pnlParent.Controls.Add(Me.pnlParentFilter)
        Me.pnlParent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlParent.Location = New System.Drawing.Point(0, 0)
        Me.pnlParent.Name = "pnlParent"
        Me.pnlParent.Size = New System.Drawing.Size(597, 334)
        Me.pnlParent.TabIndex = 1
        '
        'pnlGroup
        '
        Me.pnlGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroup.Controls.Add(Me.tabGroup)
        Me.pnlGroup.Location = New System.Drawing.Point(0, 0)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(597, 334)
        Me.pnlGroup.TabIndex = 1
        '
        'tabGroup
        '
        Me.tabGroup.Controls.Add(Me.tabGroupSummary)
        Me.tabGroup.Controls.Add(Me.tabGroupBillingInformation)
        Me.tabGroup.Controls.Add(Me.tabGroupOther)
        Me.tabGroup.Controls.Add(Me.tabGroupAudit)
        Me.tabGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGroup.Location = New System.Drawing.Point(0, 0)
        Me.tabGroup.Name = "tabGroup"
        Me.tabGroup.SelectedIndex = 0
        Me.tabGroup.Size = New System.Drawing.Size(597, 334)
        Me.tabGroup.TabIndex = 0
        '
        'tabGroupSummary
        '
        Me.tabGroupSummary.Controls.Add(Me.lblGroupActive)
        Me.tabGroupSummary.Controls.Add(Me.Label11)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupVIP)
        Me.tabGroupSummary.Controls.Add(Me.Label10)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupRequireContacts)
        Me.tabGroupSummary.Controls.Add(Me.Label9)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupDefaultContact)
        Me.tabGroupSummary.Controls.Add(Me.Label8)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupURL)
        Me.tabGroupSummary.Controls.Add(Me.Label7)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupEmailAddress)
        Me.tabGroupSummary.Controls.Add(Me.Label6)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupFax)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupFaxLabel)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupPhone)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupPhoneLabel)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupGroupType)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupType)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupInternational)
        Me.tabGroupSummary.Controls.Add(Me.Label5)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupCountry)
        Me.tabGroupSummary.Controls.Add(Me.Label4)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupCityStateZip)
        Me.tabGroupSummary.Controls.Add(Me.Label3)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupAddress2)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupAddress1)
        Me.tabGroupSummary.Controls.Add(Me.Label2)
        Me.tabGroupSummary.Controls.Add(Me.lblGroupName)
        Me.tabGroupSummary.Controls.Add(Me.lblGroup)
        Me.tabGroupSummary.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupSummary.Name = "tabGroupSummary"
        Me.tabGroupSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGroupSummary.Size = New System.Drawing.Size(589, 308)
        Me.tabGroupSummary.TabIndex = 0
        Me.tabGroupSummary.Text = "Summary"
        Me.tabGroupSummary.UseVisualStyleBackColor = True
        '
        'lblGroupActive
        '
        Me.lblGroupActive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupActive.AutoEllipsis = True
        Me.lblGroupActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupActive.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupActive.HighlightBorder = False
        Me.lblGroupActive.Location = New System.Drawing.Point(129, 283)
        Me.lblGroupActive.Name = "lblGroupActive"
        Me.lblGroupActive.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupActive.TabIndex = 28
        Me.lblGroupActive.Text = "Active"
        Me.lblGroupActive.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(6, 283)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 20)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Active:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupVIP
        '
        Me.lblGroupVIP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupVIP.AutoEllipsis = True
        Me.lblGroupVIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupVIP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupVIP.HighlightBorder = False
        Me.lblGroupVIP.Location = New System.Drawing.Point(129, 263)
        Me.lblGroupVIP.Name = "lblGroupVIP"
        Me.lblGroupVIP.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupVIP.TabIndex = 26
        Me.lblGroupVIP.Text = "VIP"
        Me.lblGroupVIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(6, 263)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 20)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "VIP:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupRequireContacts
        '
        Me.lblGroupRequireContacts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupRequireContacts.AutoEllipsis = True
        Me.lblGroupRequireContacts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupRequireContacts.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupRequireContacts.HighlightBorder = False
        Me.lblGroupRequireContacts.Location = New System.Drawing.Point(129, 243)
        Me.lblGroupRequireContacts.Name = "lblGroupRequireContacts"
        Me.lblGroupRequireContacts.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupRequireContacts.TabIndex = 24
        Me.lblGroupRequireContacts.Text = "RequireContacts"
        Me.lblGroupRequireContacts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(6, 243)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 20)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Require Contacts:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupDefaultContact
        '
        Me.lblGroupDefaultContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupDefaultContact.AutoEllipsis = True
        Me.lblGroupDefaultContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupDefaultContact.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupDefaultContact.HighlightBorder = False
        Me.lblGroupDefaultContact.Location = New System.Drawing.Point(129, 223)
        Me.lblGroupDefaultContact.Name = "lblGroupDefaultContact"
        Me.lblGroupDefaultContact.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupDefaultContact.TabIndex = 22
        Me.lblGroupDefaultContact.Text = "DefaultContact"
        Me.lblGroupDefaultContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(6, 223)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 20)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Default Contact:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupURL
        '
        Me.lblGroupURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupURL.AutoEllipsis = True
        Me.lblGroupURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupURL.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupURL.HighlightBorder = False
        Me.lblGroupURL.Location = New System.Drawing.Point(129, 203)
        Me.lblGroupURL.Name = "lblGroupURL"
        Me.lblGroupURL.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupURL.TabIndex = 20
        Me.lblGroupURL.Text = "URL"
        Me.lblGroupURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(6, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 20)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "URL:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupEmailAddress
        '
        Me.lblGroupEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupEmailAddress.AutoEllipsis = True
        Me.lblGroupEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupEmailAddress.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupEmailAddress.HighlightBorder = False
        Me.lblGroupEmailAddress.Location = New System.Drawing.Point(129, 183)
        Me.lblGroupEmailAddress.Name = "lblGroupEmailAddress"
        Me.lblGroupEmailAddress.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupEmailAddress.TabIndex = 18
        Me.lblGroupEmailAddress.Text = "EmailAddress"
        Me.lblGroupEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(6, 183)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 20)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Email Address:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupFax
        '
        Me.lblGroupFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupFax.AutoEllipsis = True
        Me.lblGroupFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupFax.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupFax.HighlightBorder = False
        Me.lblGroupFax.Location = New System.Drawing.Point(129, 163)
        Me.lblGroupFax.Name = "lblGroupFax"
        Me.lblGroupFax.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupFax.TabIndex = 16
        Me.lblGroupFax.Text = "Fax"
        Me.lblGroupFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupFaxLabel
        '
        Me.lblGroupFaxLabel.AutoEllipsis = True
        Me.lblGroupFaxLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupFaxLabel.HighlightBorder = False
        Me.lblGroupFaxLabel.Location = New System.Drawing.Point(6, 163)
        Me.lblGroupFaxLabel.Name = "lblGroupFaxLabel"
        Me.lblGroupFaxLabel.Size = New System.Drawing.Size(117, 20)
        Me.lblGroupFaxLabel.TabIndex = 15
        Me.lblGroupFaxLabel.Text = "Fax:"
        Me.lblGroupFaxLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupPhone
        '
        Me.lblGroupPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupPhone.AutoEllipsis = True
        Me.lblGroupPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupPhone.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupPhone.HighlightBorder = False
        Me.lblGroupPhone.Location = New System.Drawing.Point(129, 143)
        Me.lblGroupPhone.Name = "lblGroupPhone"
        Me.lblGroupPhone.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupPhone.TabIndex = 14
        Me.lblGroupPhone.Text = "Phone"
        Me.lblGroupPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupPhoneLabel
        '
        Me.lblGroupPhoneLabel.AutoEllipsis = True
        Me.lblGroupPhoneLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupPhoneLabel.HighlightBorder = False
        Me.lblGroupPhoneLabel.Location = New System.Drawing.Point(6, 143)
        Me.lblGroupPhoneLabel.Name = "lblGroupPhoneLabel"
        Me.lblGroupPhoneLabel.Size = New System.Drawing.Size(117, 20)
        Me.lblGroupPhoneLabel.TabIndex = 13
        Me.lblGroupPhoneLabel.Text = "Phone:"
        Me.lblGroupPhoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupGroupType
        '
        Me.lblGroupGroupType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupGroupType.AutoEllipsis = True
        Me.lblGroupGroupType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupGroupType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupGroupType.HighlightBorder = False
        Me.lblGroupGroupType.Location = New System.Drawing.Point(129, 123)
        Me.lblGroupGroupType.Name = "lblGroupGroupType"
        Me.lblGroupGroupType.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupGroupType.TabIndex = 12
        Me.lblGroupGroupType.Text = "GroupType"
        Me.lblGroupGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupType.HighlightBorder = False
        Me.lblGroupType.Location = New System.Drawing.Point(6, 123)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(117, 20)
        Me.lblGroupType.TabIndex = 11
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupInternational
        '
        Me.lblGroupInternational.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupInternational.AutoEllipsis = True
        Me.lblGroupInternational.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupInternational.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupInternational.HighlightBorder = False
        Me.lblGroupInternational.Location = New System.Drawing.Point(129, 103)
        Me.lblGroupInternational.Name = "lblGroupInternational"
        Me.lblGroupInternational.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupInternational.TabIndex = 10
        Me.lblGroupInternational.Text = "International"
        Me.lblGroupInternational.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(6, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "International:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupCountry
        '
        Me.lblGroupCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupCountry.AutoEllipsis = True
        Me.lblGroupCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupCountry.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupCountry.HighlightBorder = False
        Me.lblGroupCountry.Location = New System.Drawing.Point(129, 83)
        Me.lblGroupCountry.Name = "lblGroupCountry"
        Me.lblGroupCountry.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupCountry.TabIndex = 8
        Me.lblGroupCountry.Text = "Country"
        Me.lblGroupCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(6, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Country:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupCityStateZip
        '
        Me.lblGroupCityStateZip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupCityStateZip.AutoEllipsis = True
        Me.lblGroupCityStateZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupCityStateZip.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupCityStateZip.HighlightBorder = False
        Me.lblGroupCityStateZip.Location = New System.Drawing.Point(129, 63)
        Me.lblGroupCityStateZip.Name = "lblGroupCityStateZip"
        Me.lblGroupCityStateZip.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupCityStateZip.TabIndex = 6
        Me.lblGroupCityStateZip.Text = "CityStateZip"
        Me.lblGroupCityStateZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(6, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "City ST Zip:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupAddress2
        '
        Me.lblGroupAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupAddress2.AutoEllipsis = True
        Me.lblGroupAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupAddress2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupAddress2.HighlightBorder = False
        Me.lblGroupAddress2.Location = New System.Drawing.Point(129, 43)
        Me.lblGroupAddress2.Name = "lblGroupAddress2"
        Me.lblGroupAddress2.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupAddress2.TabIndex = 4
        Me.lblGroupAddress2.Text = "Address2"
        Me.lblGroupAddress2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupAddress1
        '
        Me.lblGroupAddress1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupAddress1.AutoEllipsis = True
        Me.lblGroupAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupAddress1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupAddress1.HighlightBorder = False
        Me.lblGroupAddress1.Location = New System.Drawing.Point(129, 23)
        Me.lblGroupAddress1.Name = "lblGroupAddress1"
        Me.lblGroupAddress1.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupAddress1.TabIndex = 3
        Me.lblGroupAddress1.Text = "Address1"
        Me.lblGroupAddress1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(6, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupName
        '
        Me.lblGroupName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupName.AutoEllipsis = True
        Me.lblGroupName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupName.HighlightBorder = False
        Me.lblGroupName.Location = New System.Drawing.Point(129, 3)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupName.TabIndex = 1
        Me.lblGroupName.Text = "GroupName"
        Me.lblGroupName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(6, 3)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(117, 20)
        Me.lblGroup.TabIndex = 0
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabGroupBillingInformation
        '
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupSalesCategory)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblSalesCategory)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupExternalReference)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblExternalReference)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupPONumber)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblPONumber)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupBillingReference)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblBillingReference)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupStatus)
        Me.tabGroupBillingInformation.Controls.Add(Me.Label14)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupEventCoordinator)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblEventCoordinator)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupSalesperson)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblSalesperson)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupPaymentType)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblPaymentType)
        Me.tabGroupBillingInformation.Controls.Add(Me.lblGroupPricingPlan)
        Me.tabGroupBillingInformation.Controls.Add(Me.Label12)
        Me.tabGroupBillingInformation.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupBillingInformation.Name = "tabGroupBillingInformation"
        Me.tabGroupBillingInformation.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGroupBillingInformation.Size = New System.Drawing.Size(589, 308)
        Me.tabGroupBillingInformation.TabIndex = 1
        Me.tabGroupBillingInformation.Text = "Billing Information"
        Me.tabGroupBillingInformation.UseVisualStyleBackColor = True
        '
        'lblGroupSalesCategory
        '
        Me.lblGroupSalesCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupSalesCategory.AutoEllipsis = True
        Me.lblGroupSalesCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupSalesCategory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupSalesCategory.HighlightBorder = False
        Me.lblGroupSalesCategory.Location = New System.Drawing.Point(129, 83)
        Me.lblGroupSalesCategory.Name = "lblGroupSalesCategory"
        Me.lblGroupSalesCategory.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupSalesCategory.TabIndex = 21
        Me.lblGroupSalesCategory.Text = "SalesCategory"
        Me.lblGroupSalesCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalesCategory
        '
        Me.lblSalesCategory.AutoEllipsis = True
        Me.lblSalesCategory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesCategory.HighlightBorder = False
        Me.lblSalesCategory.Location = New System.Drawing.Point(6, 83)
        Me.lblSalesCategory.Name = "lblSalesCategory"
        Me.lblSalesCategory.Size = New System.Drawing.Size(117, 20)
        Me.lblSalesCategory.TabIndex = 20
        Me.lblSalesCategory.Text = "Sales Category:"
        Me.lblSalesCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupExternalReference
        '
        Me.lblGroupExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupExternalReference.AutoEllipsis = True
        Me.lblGroupExternalReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupExternalReference.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupExternalReference.HighlightBorder = False
        Me.lblGroupExternalReference.Location = New System.Drawing.Point(129, 163)
        Me.lblGroupExternalReference.Name = "lblGroupExternalReference"
        Me.lblGroupExternalReference.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupExternalReference.TabIndex = 19
        Me.lblGroupExternalReference.Text = "ExternalReference"
        Me.lblGroupExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = True
        Me.lblExternalReference.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblExternalReference.HighlightBorder = False
        Me.lblExternalReference.Location = New System.Drawing.Point(6, 163)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(117, 20)
        Me.lblExternalReference.TabIndex = 18
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupPONumber
        '
        Me.lblGroupPONumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupPONumber.AutoEllipsis = True
        Me.lblGroupPONumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupPONumber.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupPONumber.HighlightBorder = False
        Me.lblGroupPONumber.Location = New System.Drawing.Point(129, 143)
        Me.lblGroupPONumber.Name = "lblGroupPONumber"
        Me.lblGroupPONumber.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupPONumber.TabIndex = 17
        Me.lblGroupPONumber.Text = "PONumber"
        Me.lblGroupPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPONumber
        '
        Me.lblPONumber.AutoEllipsis = True
        Me.lblPONumber.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPONumber.HighlightBorder = False
        Me.lblPONumber.Location = New System.Drawing.Point(6, 143)
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Size = New System.Drawing.Size(117, 20)
        Me.lblPONumber.TabIndex = 16
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupBillingReference
        '
        Me.lblGroupBillingReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupBillingReference.AutoEllipsis = True
        Me.lblGroupBillingReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupBillingReference.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupBillingReference.HighlightBorder = False
        Me.lblGroupBillingReference.Location = New System.Drawing.Point(129, 123)
        Me.lblGroupBillingReference.Name = "lblGroupBillingReference"
        Me.lblGroupBillingReference.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupBillingReference.TabIndex = 15
        Me.lblGroupBillingReference.Text = "BillingReference"
        Me.lblGroupBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBillingReference
        '
        Me.lblBillingReference.AutoEllipsis = True
        Me.lblBillingReference.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBillingReference.HighlightBorder = False
        Me.lblBillingReference.Location = New System.Drawing.Point(6, 123)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.Size(117, 20)
        Me.lblBillingReference.TabIndex = 14
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupStatus
        '
        Me.lblGroupStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupStatus.AutoEllipsis = True
        Me.lblGroupStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupStatus.HighlightBorder = False
        Me.lblGroupStatus.Location = New System.Drawing.Point(129, 103)
        Me.lblGroupStatus.Name = "lblGroupStatus"
        Me.lblGroupStatus.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupStatus.TabIndex = 13
        Me.lblGroupStatus.Text = "Status"
        Me.lblGroupStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(6, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 20)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Status:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupEventCoordinator
        '
        Me.lblGroupEventCoordinator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupEventCoordinator.AutoEllipsis = True
        Me.lblGroupEventCoordinator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupEventCoordinator.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupEventCoordinator.HighlightBorder = False
        Me.lblGroupEventCoordinator.Location = New System.Drawing.Point(129, 63)
        Me.lblGroupEventCoordinator.Name = "lblGroupEventCoordinator"
        Me.lblGroupEventCoordinator.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupEventCoordinator.TabIndex = 11
        Me.lblGroupEventCoordinator.Text = "EventCoordinator"
        Me.lblGroupEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = True
        Me.lblEventCoordinator.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEventCoordinator.HighlightBorder = False
        Me.lblEventCoordinator.Location = New System.Drawing.Point(6, 63)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(117, 20)
        Me.lblEventCoordinator.TabIndex = 10
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupSalesperson
        '
        Me.lblGroupSalesperson.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupSalesperson.AutoEllipsis = True
        Me.lblGroupSalesperson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupSalesperson.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupSalesperson.HighlightBorder = False
        Me.lblGroupSalesperson.Location = New System.Drawing.Point(129, 43)
        Me.lblGroupSalesperson.Name = "lblGroupSalesperson"
        Me.lblGroupSalesperson.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupSalesperson.TabIndex = 9
        Me.lblGroupSalesperson.Text = "Salesperson"
        Me.lblGroupSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalesperson
        '
        Me.lblSalesperson.AutoEllipsis = True
        Me.lblSalesperson.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesperson.HighlightBorder = False
        Me.lblSalesperson.Location = New System.Drawing.Point(6, 43)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(117, 20)
        Me.lblSalesperson.TabIndex = 8
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupPaymentType
        '
        Me.lblGroupPaymentType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupPaymentType.AutoEllipsis = True
        Me.lblGroupPaymentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupPaymentType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupPaymentType.HighlightBorder = False
        Me.lblGroupPaymentType.Location = New System.Drawing.Point(129, 23)
        Me.lblGroupPaymentType.Name = "lblGroupPaymentType"
        Me.lblGroupPaymentType.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupPaymentType.TabIndex = 7
        Me.lblGroupPaymentType.Text = "PaymentType"
        Me.lblGroupPaymentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoEllipsis = True
        Me.lblPaymentType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPaymentType.HighlightBorder = False
        Me.lblPaymentType.Location = New System.Drawing.Point(6, 23)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(117, 20)
        Me.lblPaymentType.TabIndex = 6
        Me.lblPaymentType.Text = "Payment Type:"
        Me.lblPaymentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupPricingPlan
        '
        Me.lblGroupPricingPlan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupPricingPlan.AutoEllipsis = True
        Me.lblGroupPricingPlan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupPricingPlan.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupPricingPlan.HighlightBorder = False
        Me.lblGroupPricingPlan.Location = New System.Drawing.Point(129, 3)
        Me.lblGroupPricingPlan.Name = "lblGroupPricingPlan"
        Me.lblGroupPricingPlan.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupPricingPlan.TabIndex = 3
        Me.lblGroupPricingPlan.Text = "PricingPlan"
        Me.lblGroupPricingPlan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(6, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 20)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Pricing Plan:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabGroupOther
        '
        Me.tabGroupOther.Controls.Add(Me.lblGroupOtherID)
        Me.tabGroupOther.Controls.Add(Me.Label18)
        Me.tabGroupOther.Controls.Add(Me.lblGroupBadgeNumber)
        Me.tabGroupOther.Controls.Add(Me.Label17)
        Me.tabGroupOther.Controls.Add(Me.lblGroupPersonnelNumber)
        Me.tabGroupOther.Controls.Add(Me.Label16)
        Me.tabGroupOther.Controls.Add(Me.lblGroupNetworkID)
        Me.tabGroupOther.Controls.Add(Me.Label15)
        Me.tabGroupOther.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupOther.Name = "tabGroupOther"
        Me.tabGroupOther.Size = New System.Drawing.Size(589, 308)
        Me.tabGroupOther.TabIndex = 2
        Me.tabGroupOther.Text = "Other"
        Me.tabGroupOther.UseVisualStyleBackColor = True
        '
        'lblGroupOtherID
        '
        Me.lblGroupOtherID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupOtherID.AutoEllipsis = True
        Me.lblGroupOtherID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupOtherID.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupOtherID.HighlightBorder = False
        Me.lblGroupOtherID.Location = New System.Drawing.Point(129, 63)
        Me.lblGroupOtherID.Name = "lblGroupOtherID"
        Me.lblGroupOtherID.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupOtherID.TabIndex = 11
        Me.lblGroupOtherID.Text = "OtherID"
        Me.lblGroupOtherID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(6, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(117, 20)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "Other ID:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupBadgeNumber
        '
        Me.lblGroupBadgeNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupBadgeNumber.AutoEllipsis = True
        Me.lblGroupBadgeNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupBadgeNumber.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupBadgeNumber.HighlightBorder = False
        Me.lblGroupBadgeNumber.Location = New System.Drawing.Point(129, 43)
        Me.lblGroupBadgeNumber.Name = "lblGroupBadgeNumber"
        Me.lblGroupBadgeNumber.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupBadgeNumber.TabIndex = 9
        Me.lblGroupBadgeNumber.Text = "BadgeNumber"
        Me.lblGroupBadgeNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(6, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 20)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Badge Number:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupPersonnelNumber
        '
        Me.lblGroupPersonnelNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupPersonnelNumber.AutoEllipsis = True
        Me.lblGroupPersonnelNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupPersonnelNumber.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupPersonnelNumber.HighlightBorder = False
        Me.lblGroupPersonnelNumber.Location = New System.Drawing.Point(129, 23)
        Me.lblGroupPersonnelNumber.Name = "lblGroupPersonnelNumber"
        Me.lblGroupPersonnelNumber.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupPersonnelNumber.TabIndex = 7
        Me.lblGroupPersonnelNumber.Text = "PersonnelNumber"
        Me.lblGroupPersonnelNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(6, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 20)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Personnel Number:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupNetworkID
        '
        Me.lblGroupNetworkID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupNetworkID.AutoEllipsis = True
        Me.lblGroupNetworkID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupNetworkID.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupNetworkID.HighlightBorder = False
        Me.lblGroupNetworkID.Location = New System.Drawing.Point(129, 3)
        Me.lblGroupNetworkID.Name = "lblGroupNetworkID"
        Me.lblGroupNetworkID.Size = New System.Drawing.Size(454, 20)
        Me.lblGroupNetworkID.TabIndex = 5
        Me.lblGroupNetworkID.Text = "NetworkID"
        Me.lblGroupNetworkID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(6, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(117, 20)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Network ID:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabGroupAudit
        '
        Me.tabGroupAudit.Controls.Add(Me.lblGroupID)
        Me.tabGroupAudit.Controls.Add(Me.Label13)
        Me.tabGroupAudit.Controls.Add(Me.lblGroupChangedBy)
        Me.tabGroupAudit.Controls.Add(Me.Label22)
        Me.tabGroupAudit.Controls.Add(Me.lblGroupDateChanged)
        Me.tabGroupAudit.Controls.Add(Me.Label24)
        Me.tabGroupAudit.Controls.Add(Me.Label1)
        Me.tabGroupAudit.Controls.Add(Me.lblGroupAddedBy)
        Me.tabGroupAudit.Controls.Add(Me.Label20)
        Me.tabGroupAudit.Controls.Add(Me.lblGroupDateAdded)
        Me.tabGroupAudit.Controls.Add(Me.Label19)
        Me.tabGroupAudit.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupAudit.Name = "tabGroupAudit"
        Me.tabGroupAudit.Size = New System.Drawing.Size(589, 308)
        Me.tabGroupAudit.TabIndex = 3
        Me.tabGroupAudit.Text = "Audit"
        Me.tabGroupAudit.UseVisualStyleBackColor = True
        '
        'lblGroupChangedBy
        '
        Me.lblGroupChangedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupChangedBy.AutoEllipsis = True
        Me.lblGroupChangedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupChangedBy.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupChangedBy.HighlightBorder = False
        Me.lblGroupChangedBy.Location = New System.Drawing.Point(129, 89)
        Me.lblGroupChangedBy.Name = "lblGroupChangedBy"
        Me.lblGroupChangedBy.Size = New System.Drawing.Size(418, 20)
        Me.lblGroupChangedBy.TabIndex = 10
        Me.lblGroupChangedBy.Text = "ChangedBy"
        Me.lblGroupChangedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(6, 89)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 20)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Changed By:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupDateChanged
        '
        Me.lblGroupDateChanged.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupDateChanged.AutoEllipsis = True
        Me.lblGroupDateChanged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupDateChanged.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupDateChanged.HighlightBorder = False
        Me.lblGroupDateChanged.Location = New System.Drawing.Point(129, 69)
        Me.lblGroupDateChanged.Name = "lblGroupDateChanged"
        Me.lblGroupDateChanged.Size = New System.Drawing.Size(418, 20)
        Me.lblGroupDateChanged.TabIndex = 8
        Me.lblGroupDateChanged.Text = "DateChanged"
        Me.lblGroupDateChanged.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(6, 69)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Date Changed:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(6, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(580, 2)
        Me.Label1.TabIndex = 6
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupAddedBy
        '
        Me.lblGroupAddedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupAddedBy.AutoEllipsis = True
        Me.lblGroupAddedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupAddedBy.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupAddedBy.HighlightBorder = False
        Me.lblGroupAddedBy.Location = New System.Drawing.Point(129, 23)
        Me.lblGroupAddedBy.Name = "lblGroupAddedBy"
        Me.lblGroupAddedBy.Size = New System.Drawing.Size(418, 20)
        Me.lblGroupAddedBy.TabIndex = 5
        Me.lblGroupAddedBy.Text = "AddedBy"
        Me.lblGroupAddedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(6, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 20)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Added By:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupDateAdded
        '
        Me.lblGroupDateAdded.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupDateAdded.AutoEllipsis = True
        Me.lblGroupDateAdded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupDateAdded.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupDateAdded.HighlightBorder = False
        Me.lblGroupDateAdded.Location = New System.Drawing.Point(129, 3)
        Me.lblGroupDateAdded.Name = "lblGroupDateAdded"
        Me.lblGroupDateAdded.Size = New System.Drawing.Size(418, 20)
        Me.lblGroupDateAdded.TabIndex = 3
        Me.lblGroupDateAdded.Text = "DateAdded"
        Me.lblGroupDateAdded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(6, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 20)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Date Added:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdParentList
        '
        Me.grdParentList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdParentList.Location = New System.Drawing.Point(0, 24)
        Me.grdParentList.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdParentList.MainView = Me.gvParentList
        Me.grdParentList.Name = "grdParentList"
        Me.grdParentList.Size = New System.Drawing.Size(597, 310)
        Me.grdParentList.TabIndex = 3
        Me.grdParentList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvParentList})
        '
        'gvParentList
        '
        Me.gvParentList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvParentList.GridControl = Me.grdParentList
        Me.gvParentList.Name = "gvParentList"
        Me.gvParentList.OptionsBehavior.Editable = False
        Me.gvParentList.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvParentList.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvParentList.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvParentList.OptionsView.ColumnAutoWidth = False
        Me.gvParentList.OptionsView.RowAutoHeight = True
        Me.gvParentList.OptionsView.ShowFooter = True
        Me.gvParentList.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvParentList.OptionsView.ShowIndicator = False
        Me.gvParentList.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'pnlParentFilter
        '
        Me.pnlParentFilter.Controls.Add(Me.chkShowOldReservations)
        Me.pnlParentFilter.Controls.Add(Me.chkShowInactive)
        Me.pnlParentFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParentFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlParentFilter.Name = "pnlParentFilter"
        Me.pnlParentFilter.Size = New System.Drawing.Size(597, 24)
        Me.pnlParentFilter.TabIndex = 2
        '
        'chkShowOldReservations
        '
        Me.chkShowOldReservations.AutoSize = True
        Me.chkShowOldReservations.Location = New System.Drawing.Point(104, 4)
        Me.chkShowOldReservations.Name = "chkShowOldReservations"
        Me.chkShowOldReservations.Size = New System.Drawing.Size(72, 17)
        Me.chkShowOldReservations.TabIndex = 1
        Me.chkShowOldReservations.Text = "Show Old"
        Me.chkShowOldReservations.UseVisualStyleBackColor = True
        '
        'chkShowInactive
        '
        Me.chkShowInactive.AutoSize = True
        Me.chkShowInactive.Location = New System.Drawing.Point(4, 4)
        Me.chkShowInactive.Name = "chkShowInactive"
        Me.chkShowInactive.Size = New System.Drawing.Size(94, 17)
        Me.chkShowInactive.TabIndex = 0
        Me.chkShowInactive.Text = "Show Inactive"
        Me.chkShowInactive.UseVisualStyleBackColor = True
        '
        'pnlParentControls
        '
        Me.pnlParentControls.Controls.Add(Me.pnlGroupControls)
        Me.pnlParentControls.Controls.Add(Me.btnClose)
        Me.pnlParentControls.Controls.Add(Me.btnTools)
        Me.pnlParentControls.Controls.Add(Me.pnlContactControls)
        Me.pnlParentControls.Controls.Add(Me.pnlAttachmentControls)
        Me.pnlParentControls.Controls.Add(Me.btnParentDelete)
        Me.pnlParentControls.Controls.Add(Me.btnParentEdit)
        Me.pnlParentControls.Controls.Add(Me.btnParentNew)
        Me.pnlParentControls.Controls.Add(Me.pnlReservationControls)
        Me.pnlParentControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlParentControls.Location = New System.Drawing.Point(597, 0)
        Me.pnlParentControls.Name = "pnlParentControls"
        Me.pnlParentControls.Size = New System.Drawing.Size(87, 334)
        Me.pnlParentControls.TabIndex = 0
        '
        'pnlGroupControls
        '
        Me.pnlGroupControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroupControls.Controls.Add(Me.btnGroupEmail)
        Me.pnlGroupControls.Location = New System.Drawing.Point(0, 73)
        Me.pnlGroupControls.Name = "pnlGroupControls"
        Me.pnlGroupControls.Size = New System.Drawing.Size(87, 232)
        Me.pnlGroupControls.TabIndex = 3
        Me.pnlGroupControls.Visible = False
        '
        'btnGroupEmail
        '
        Me.btnGroupEmail.AutoEllipsis = True
        Me.btnGroupEmail.Location = New System.Drawing.Point(6, 3)
        Me.btnGroupEmail.Name = "btnGroupEmail"
        Me.btnGroupEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnGroupEmail.TabIndex = 3
        Me.btnGroupEmail.Text = "&Email"
        Me.btnGroupEmail.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(6, 309)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnTools
        '
        Me.btnTools.AutoEllipsis = True
        Me.btnTools.Location = New System.Drawing.Point(6, 75)
        Me.btnTools.Name = "btnTools"
        Me.btnTools.Size = New System.Drawing.Size(75, 23)
        Me.btnTools.TabIndex = 7
        Me.btnTools.Text = "&Tools"
        Me.btnTools.UseVisualStyleBackColor = True
        '
        'pnlContactControls
        '
        Me.pnlContactControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContactControls.Controls.Add(Me.btnSetDefault)
        Me.pnlContactControls.Controls.Add(Me.btnContactEmail)
        Me.pnlContactControls.Location = New System.Drawing.Point(0, 103)
        Me.pnlContactControls.Name = "pnlContactControls"
        Me.pnlContactControls.Size = New System.Drawing.Size(87, 202)
        Me.pnlContactControls.TabIndex = 4
        Me.pnlContactControls.Visible = False
        '
        'btnSetDefault
        '
        Me.btnSetDefault.AutoEllipsis = True
        Me.btnSetDefault.Location = New System.Drawing.Point(6, 32)
        Me.btnSetDefault.Name = "btnSetDefault"
        Me.btnSetDefault.Size = New System.Drawing.Size(75, 23)
        Me.btnSetDefault.TabIndex = 4
        Me.btnSetDefault.Text = "Set Default"
        Me.btnSetDefault.UseVisualStyleBackColor = True
        '
        'btnContactEmail
        '
        Me.btnContactEmail.AutoEllipsis = True
        Me.btnContactEmail.Location = New System.Drawing.Point(6, 3)
        Me.btnContactEmail.Name = "btnContactEmail"
        Me.btnContactEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnContactEmail.TabIndex = 3
        Me.btnContactEmail.Text = "&Email"
        Me.btnContactEmail.UseVisualStyleBackColor = True
        '
        'pnlAttachmentControls
        '
        Me.pnlAttachmentControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAttachmentControls.Controls.Add(Me.btnViewAttachment)
        Me.pnlAttachmentControls.Location = New System.Drawing.Point(0, 73)
        Me.pnlAttachmentControls.Name = "pnlAttachmentControls"
        Me.pnlAttachmentControls.Size = New System.Drawing.Size(87, 230)
        Me.pnlAttachmentControls.TabIndex = 6
        Me.pnlAttachmentControls.Visible = False
        '
        'btnViewAttachment
        '
        Me.btnViewAttachment.AutoEllipsis = True
        Me.btnViewAttachment.Location = New System.Drawing.Point(6, 3)
        Me.btnViewAttachment.Name = "btnViewAttachment"
        Me.btnViewAttachment.Size = New System.Drawing.Size(75, 23)
        Me.btnViewAttachment.TabIndex = 3
        Me.btnViewAttachment.Text = "&View"
        Me.btnViewAttachment.UseVisualStyleBackColor = True
        '
        'btnParentDelete
        '
        Me.btnParentDelete.AutoEllipsis = True
        Me.btnParentDelete.Location = New System.Drawing.Point(6, 50)
        Me.btnParentDelete.Name = "btnParentDelete"
        Me.btnParentDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnParentDelete.TabIndex = 2
        Me.btnParentDelete.Text = "&Delete"
        Me.btnParentDelete.UseVisualStyleBackColor = True
        '
        'btnParentEdit
        '
        Me.btnParentEdit.AutoEllipsis = True
        Me.btnParentEdit.Location = New System.Drawing.Point(6, 25)
        Me.btnParentEdit.Name = "btnParentEdit"
        Me.btnParentEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnParentEdit.TabIndex = 1
        Me.btnParentEdit.Text = "&Edit"
        Me.btnParentEdit.UseVisualStyleBackColor = True
        '
        'btnParentNew
        '
        Me.btnParentNew.AutoEllipsis = True
        Me.btnParentNew.Location = New System.Drawing.Point(6, 0)
        Me.btnParentNew.Name = "btnParentNew"
        Me.btnParentNew.Size = New System.Drawing.Size(75, 23)
        Me.btnParentNew.TabIndex = 0
        Me.btnParentNew.Text = "&New"
        Me.btnParentNew.UseVisualStyleBackColor = True
        '
        'pnlReservationControls
        '
        Me.pnlReservationControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReservationControls.Controls.Add(Me.btnReassignReservations)
        Me.pnlReservationControls.Controls.Add(Me.btnOpenReservation)
        Me.pnlReservationControls.Location = New System.Drawing.Point(0, 22)
        Me.pnlReservationControls.Name = "pnlReservationControls"
        Me.pnlReservationControls.Size = New System.Drawing.Size(87, 283)
        Me.pnlReservationControls.TabIndex = 5
        Me.pnlReservationControls.Visible = False
        '
        'btnReassignReservations
        '
        Me.btnReassignReservations.AutoEllipsis = True
        Me.btnReassignReservations.Location = New System.Drawing.Point(6, 28)
        Me.btnReassignReservations.Name = "btnReassignReservations"
        Me.btnReassignReservations.Size = New System.Drawing.Size(75, 23)
        Me.btnReassignReservations.TabIndex = 4
        Me.btnReassignReservations.Text = "Rea&ssign"
        Me.btnReassignReservations.UseVisualStyleBackColor = True
        '
        'btnOpenReservation
        '
        Me.btnOpenReservation.AutoEllipsis = True
        Me.btnOpenReservation.Location = New System.Drawing.Point(6, 3)
        Me.btnOpenReservation.Name = "btnOpenReservation"
        Me.btnOpenReservation.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenReservation.TabIndex = 3
        Me.btnOpenReservation.Text = "&Open"
        Me.btnOpenReservation.UseVisualStyleBackColor = True
        '
        'pnlChild
        '
        Me.pnlChild.Controls.Add(Me.tabChild)
        Me.pnlChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlChild.Location = New System.Drawing.Point(0, 0)
        Me.pnlChild.Name = "pnlChild"
        Me.pnlChild.Size = New System.Drawing.Size(597, 230)
        Me.pnlChild.TabIndex = 2
        '
        'tabChild
        '
        Me.tabChild.Controls.Add(Me.tabSummary)
        Me.tabChild.Controls.Add(Me.tabAudit)
        Me.tabChild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabChild.Location = New System.Drawing.Point(0, 0)
        Me.tabChild.Name = "tabChild"
        Me.tabChild.SelectedIndex = 0
        Me.tabChild.Size = New System.Drawing.Size(597, 230)
        Me.tabChild.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Location = New System.Drawing.Point(4, 22)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSummary.Size = New System.Drawing.Size(589, 204)
        Me.tabSummary.TabIndex = 0
        Me.tabSummary.Text = "Summary"
        Me.tabSummary.UseVisualStyleBackColor = True
        '
        'tabAudit
        '
        Me.tabAudit.Location = New System.Drawing.Point(4, 22)
        Me.tabAudit.Name = "tabAudit"
        Me.tabAudit.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAudit.Size = New System.Drawing.Size(589, 204)
        Me.tabAudit.TabIndex = 1
        Me.tabAudit.Text = "Audit"
        Me.tabAudit.UseVisualStyleBackColor = True
        '
        'pnlChildControls
        '
        Me.pnlChildControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlChildControls.Location = New System.Drawing.Point(597, 0)
        Me.pnlChildControls.Name = "pnlChildControls"
        Me.pnlChildControls.Size = New System.Drawing.Size(87, 230)
        Me.pnlChildControls.TabIndex = 1
        '
        'ctxTools
        '
        Me.ctxTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCreateWebUserFromGroup, Me.mnuCreateContactFromGroup, Me.mnuCreateWebUserFromContact})
        '
        'mnuCreateWebUserFromGroup
        '
        Me.mnuCreateWebUserFromGroup.Index = 0
        Me.mnuCreateWebUserFromGroup.Text = "Create Everyday User From Group"
        '
        'mnuCreateContactFromGroup
        '
        Me.mnuCreateContactFromGroup.Index = 1
        Me.mnuCreateContactFromGroup.Text = "Create Contact From Group"
        '
        'mnuCreateWebUserFromContact
        '
        Me.mnuCreateWebUserFromContact.Index = 2
        Me.mnuCreateWebUserFromContact.Text = "Create Everyday User From Contact"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(6, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(117, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "ID:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupID
        '
        Me.lblGroupID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGroupID.AutoEllipsis = True
        Me.lblGroupID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupID.HighlightBorder = False
        Me.lblGroupID.Location = New System.Drawing.Point(129, 116)
        Me.lblGroupID.Name = "lblGroupID"
        Me.lblGroupID.Size = New System.Drawing.Size(418, 20)
        Me.lblGroupID.TabIndex = 12
        Me.lblGroupID.Text = "ID"
        Me.lblGroupID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGroupNavigator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(895, 576)
        Me.Controls.Add(Me.splNavigator)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(911, 614)
        Me.Name = "frmGroupNavigator"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Group"
        Me.splNavigator.Panel1.ResumeLayout(False)
        Me.splNavigator.Panel2.ResumeLayout(False)
        Me.splNavigator.ResumeLayout(False)
        Me.ctxTree.ResumeLayout(False)
        Me.splDetails.Panel1.ResumeLayout(False)
        Me.splDetails.Panel2.ResumeLayout(False)
        Me.splDetails.ResumeLayout(False)
        Me.pnlParent.ResumeLayout(False)
        Me.pnlGroup.ResumeLayout(False)
        Me.tabGroup.ResumeLayout(False)
        Me.tabGroupSummary.ResumeLayout(False)
        Me.tabGroupBillingInformation.ResumeLayout(False)
        Me.tabGroupOther.ResumeLayout(False)
        Me.tabGroupAudit.ResumeLayout(False)
        CType(Me.grdParentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvParentList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlParentFilter.ResumeLayout(False)
        Me.pnlParentFilter.PerformLayout()
        Me.pnlParentControls.ResumeLayout(False)
        Me.pnlGroupControls.ResumeLayout(False)
        Me.pnlContactControls.ResumeLayout(False)
        Me.pnlAttachmentControls.ResumeLayout(False)
        Me.pnlReservationControls.ResumeLayout(False)
        Me.pnlChild.ResumeLayout(False)
        Me.tabChild.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
