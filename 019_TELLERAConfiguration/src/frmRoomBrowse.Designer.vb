Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.IconConstants
Partial Class frmRoomBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoomBrowse))
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.lblRoomClassification = New TELLERA.Common.Controls.Label()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.cboClassification = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnPricing = New TELLERA.Common.Controls.Button()
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuList = New System.Windows.Forms.MenuItem()
        Me.mnuPricing = New System.Windows.Forms.MenuItem()
        Me.mnuCalculations = New System.Windows.Forms.MenuItem()
        Me.mnuSetups = New System.Windows.Forms.MenuItem()
        Me.mnuFeatures = New System.Windows.Forms.MenuItem()
        Me.mnuExchangeMailboxes = New System.Windows.Forms.MenuItem()
        Me.mnuExcludedResources = New System.Windows.Forms.MenuItem()
        Me.mnuImportFormat = New System.Windows.Forms.MenuItem()
        Me.btnConfigurationWizard = New TELLERA.Common.Controls.Button()
        Me.btnImport = New TELLERA.Common.Controls.Button()
        Me.opnImport = New System.Windows.Forms.OpenFileDialog()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblFilter = New TELLERA.Common.Controls.Label()
        Me.btnCopy = New TELLERA.Common.Controls.Button()
        Me.mnuAcademicRoomInventory = New System.Windows.Forms.MenuItem()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 8
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 40)
        Me.dgvBrowse.Size = New System.Drawing.Size(919, 305)
        Me.dgvBrowse.TabIndex = 4
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(935, 8)
        Me.btnNew.TabIndex = 5
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Location = New System.Drawing.Point(935, 33)
        Me.btnEdit.TabIndex = 6
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.Location = New System.Drawing.Point(935, 58)
        Me.btnDelete.TabIndex = 7
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ContextMenu = Me.ctxPrint
        Me.btnPrint.Enabled = False
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(935, 83)
        Me.btnPrint.TabIndex = 8
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(935, 375)
        Me.btnClose.TabIndex = 14
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(935, 268)
        Me.gbShow.TabIndex = 13
        '
        'hlp
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(8, 8)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(104, 20)
        Me.lblBuilding.TabIndex = 16
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomClassification
        '
        Me.lblRoomClassification.AutoEllipsis = True
        Me.lblRoomClassification.HighlightBorder = False
        Me.lblRoomClassification.Location = New System.Drawing.Point(324, 8)
        Me.lblRoomClassification.Name = "lblRoomClassification"
        Me.lblRoomClassification.Size = New System.Drawing.Size(80, 20)
        Me.lblRoomClassification.TabIndex = 18
        Me.lblRoomClassification.Text = "Classification:"
        Me.lblRoomClassification.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(116, 8)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(200, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'cboClassification
        '
        Me.cboClassification.DisplayMember = "Description"
        Me.cboClassification.InitialValueIsNothing = False
        Me.cboClassification.Location = New System.Drawing.Point(408, 8)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.PreventDropDown = False
        Me.cboClassification.SelectNothingFlag = False
        Me.cboClassification.Size = New System.Drawing.Size(120, 21)
        Me.cboClassification.TabIndex = 1
        Me.cboClassification.ValueMember = "ID"
        '
        'btnPricing
        '
        Me.btnPricing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPricing.AutoEllipsis = True
        Me.btnPricing.ContextMenu = Me.ctxPrint
        Me.btnPricing.Enabled = False
        Me.btnPricing.Location = New System.Drawing.Point(935, 171)
        Me.btnPricing.Name = "btnPricing"
        Me.btnPricing.Size = New System.Drawing.Size(75, 23)
        Me.btnPricing.TabIndex = 10
        Me.btnPricing.Text = "P&ricing"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuPricing, Me.mnuCalculations, Me.mnuSetups, Me.mnuFeatures, Me.mnuExcludedResources, Me.mnuExchangeMailboxes, Me.mnuAcademicRoomInventory, Me.mnuImportFormat})
        '
        'mnuList
        '
        Me.mnuList.Index = 0
        Me.mnuList.Text = "List"
        '
        'mnuPricing
        '
        Me.mnuPricing.Index = 1
        Me.mnuPricing.Text = "Pricing"
        '
        'mnuCalculations
        '
        Me.mnuCalculations.Index = 2
        Me.mnuCalculations.Text = "Calculations"
        '
        'mnuSetups
        '
        Me.mnuSetups.Index = 3
        Me.mnuSetups.Text = "Setups"
        '
        'mnuFeatures
        '
        Me.mnuFeatures.Index = 4
        Me.mnuFeatures.Text = "Features"
        '
        'mnuExcludedResources
        '
        Me.mnuExcludedResources.Index = 5
        Me.mnuExcludedResources.Text = "Excluded Resources"
        '
        'mnuExchangeMailboxes
        '
        Me.mnuExchangeMailboxes.Index = 6
        Me.mnuExchangeMailboxes.Text = "Exchange Mailboxes"
        '
        'mnuImportFormat
        '
        Me.mnuImportFormat.Index = 8
        Me.mnuImportFormat.Text = "Import Format"
        '
        'btnConfigurationWizard
        '
        Me.btnConfigurationWizard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfigurationWizard.AutoEllipsis = True
        Me.btnConfigurationWizard.ContextMenu = Me.ctxPrint
        Me.btnConfigurationWizard.Location = New System.Drawing.Point(935, 196)
        Me.btnConfigurationWizard.Name = "btnConfigurationWizard"
        Me.btnConfigurationWizard.Size = New System.Drawing.Size(75, 23)
        Me.btnConfigurationWizard.TabIndex = 11
        Me.btnConfigurationWizard.Text = "&Wizard"
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.ContextMenu = Me.ctxPrint
        Me.btnImport.Location = New System.Drawing.Point(935, 221)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 12
        Me.btnImport.Text = "&Import"
        '
        'opnImport
        '
        Me.opnImport.Filter = "Text Files|*.txt"
        Me.opnImport.Title = "Open File"
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(648, 9)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(145, 21)
        Me.cboRoomType.TabIndex = 2
        Me.cboRoomType.ValueMember = "ID"
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(538, 9)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(104, 20)
        Me.lblRoomType.TabIndex = 20
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(840, 9)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(87, 20)
        Me.txtSearch.TabIndex = 3
        '
        'lblFilter
        '
        Me.lblFilter.AutoEllipsis = True
        Me.lblFilter.HighlightBorder = False
        Me.lblFilter.Location = New System.Drawing.Point(799, 9)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(35, 20)
        Me.lblFilter.TabIndex = 22
        Me.lblFilter.Text = "Filter:"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.AutoEllipsis = True
        Me.btnCopy.ContextMenu = Me.ctxPrint
        Me.btnCopy.Location = New System.Drawing.Point(935, 142)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 9
        Me.btnCopy.Text = "C&opy"
        '
        'mnuAcademicRoomInventory
        '
        Me.mnuAcademicRoomInventory.Index = 7
        Me.mnuAcademicRoomInventory.Text = "Academic Room Inventory"
        '
        'frmRoomBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(1015, 382)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cboRoomType)
        Me.Controls.Add(Me.lblRoomType)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnConfigurationWizard)
        Me.Controls.Add(Me.btnPricing)
        Me.Controls.Add(Me.cboClassification)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.lblRoomClassification)
        Me.Controls.Add(Me.lblBuilding)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(1031, 420)
        Me.Name = "frmRoomBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Rooms"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.lblBuilding, 0)
        Me.Controls.SetChildIndex(Me.lblRoomClassification, 0)
        Me.Controls.SetChildIndex(Me.cboBuilding, 0)
        Me.Controls.SetChildIndex(Me.cboClassification, 0)
        Me.Controls.SetChildIndex(Me.btnPricing, 0)
        Me.Controls.SetChildIndex(Me.btnConfigurationWizard, 0)
        Me.Controls.SetChildIndex(Me.btnImport, 0)
        Me.Controls.SetChildIndex(Me.lblRoomType, 0)
        Me.Controls.SetChildIndex(Me.cboRoomType, 0)
        Me.Controls.SetChildIndex(Me.txtSearch, 0)
        Me.Controls.SetChildIndex(Me.lblFilter, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomClassification As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents cboClassification As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnPricing As TELLERA.Common.Controls.Button
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPricing As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCalculations As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSetups As System.Windows.Forms.MenuItem
    Friend WithEvents btnConfigurationWizard As TELLERA.Common.Controls.Button
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents mnuExcludedResources As System.Windows.Forms.MenuItem
    Friend WithEvents opnImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblFilter As TELLERA.Common.Controls.Label
    Friend WithEvents mnuImportFormat As System.Windows.Forms.MenuItem
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button
    Friend WithEvents mnuAcademicRoomInventory As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFeatures As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExchangeMailboxes As System.Windows.Forms.MenuItem

End Class
