Partial Class frmResourceBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResourceBrowse))
        Me.btnGrouping = New TELLERA.Common.Controls.Button()
        Me.btnServices = New TELLERA.Common.Controls.Button()
        Me.btnPricing = New TELLERA.Common.Controls.Button()
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuList = New System.Windows.Forms.MenuItem()
        Me.mnuPricing = New System.Windows.Forms.MenuItem()
        Me.mnuCalculations = New System.Windows.Forms.MenuItem()
        Me.mnuExchangeMailboxes = New System.Windows.Forms.MenuItem()
        Me.mnuServiceTypes = New System.Windows.Forms.MenuItem()
        Me.mnuGroupings = New System.Windows.Forms.MenuItem()
        Me.mnuProductionAreas = New System.Windows.Forms.MenuItem()
        Me.mnuImportFormat = New System.Windows.Forms.MenuItem()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.btnProductionItems = New TELLERA.Common.Controls.Button()
        Me.btnImport = New TELLERA.Common.Controls.Button()
        Me.btnSubItems = New TELLERA.Common.Controls.Button()
        Me.btnCopy = New TELLERA.Common.Controls.Button()
        Me.btnWizard = New TELLERA.Common.Controls.Button()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 5
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 40)
        Me.dgvBrowse.Size = New System.Drawing.Size(360, 310)
        Me.dgvBrowse.TabIndex = 1
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(554, 8)
        Me.btnNew.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(554, 33)
        Me.btnEdit.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(554, 58)
        Me.btnDelete.TabIndex = 4
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ContextMenu = Me.ctxPrint
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(554, 83)
        Me.btnPrint.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(554, 574)
        Me.btnClose.TabIndex = 16
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(554, 376)
        Me.gbShow.TabIndex = 15
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnGrouping
        '
        Me.btnGrouping.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGrouping.AutoEllipsis = True
        Me.btnGrouping.Location = New System.Drawing.Point(554, 255)
        Me.btnGrouping.Name = "btnGrouping"
        Me.btnGrouping.Size = New System.Drawing.Size(75, 23)
        Me.btnGrouping.TabIndex = 10
        Me.btnGrouping.Text = "&Groupings"
        '
        'btnServices
        '
        Me.btnServices.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnServices.AutoEllipsis = True
        Me.btnServices.Location = New System.Drawing.Point(554, 280)
        Me.btnServices.Name = "btnServices"
        Me.btnServices.Size = New System.Drawing.Size(75, 23)
        Me.btnServices.TabIndex = 11
        Me.btnServices.Text = "&Services"
        '
        'btnPricing
        '
        Me.btnPricing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPricing.AutoEllipsis = True
        Me.btnPricing.Location = New System.Drawing.Point(554, 230)
        Me.btnPricing.Name = "btnPricing"
        Me.btnPricing.Size = New System.Drawing.Size(75, 23)
        Me.btnPricing.TabIndex = 9
        Me.btnPricing.Text = "P&ricing"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuPricing, Me.mnuCalculations, Me.mnuServiceTypes, Me.mnuGroupings, Me.mnuProductionAreas, Me.mnuExchangeMailboxes, Me.mnuImportFormat})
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
        'mnuServiceTypes
        '
        Me.mnuServiceTypes.Index = 3
        Me.mnuServiceTypes.Text = "Service Types"
        '
        'mnuGroupings
        '
        Me.mnuGroupings.Index = 4
        Me.mnuGroupings.Text = "Groupings"
        '
        'mnuProductionAreas
        '
        Me.mnuProductionAreas.Index = 5
        Me.mnuProductionAreas.Text = "Production Areas"
        '
        'mnuExchangeMailboxes
        '
        Me.mnuExchangeMailboxes.Index = 6
        Me.mnuExchangeMailboxes.Text = "Exchange Mailboxes"
        '
        'mnuImportFormat
        '
        Me.mnuImportFormat.Index = 7
        Me.mnuImportFormat.Text = "Import Format"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(109, 8)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(211, 20)
        Me.txtSearch.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(9, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Filter:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnProductionItems
        '
        Me.btnProductionItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProductionItems.AutoEllipsis = True
        Me.btnProductionItems.Location = New System.Drawing.Point(554, 305)
        Me.btnProductionItems.Name = "btnProductionItems"
        Me.btnProductionItems.Size = New System.Drawing.Size(75, 23)
        Me.btnProductionItems.TabIndex = 12
        Me.btnProductionItems.Text = "Pr&od. Items"
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.Location = New System.Drawing.Point(554, 334)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 14
        Me.btnImport.Text = "&Import"
        '
        'btnSubItems
        '
        Me.btnSubItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubItems.AutoEllipsis = True
        Me.btnSubItems.Location = New System.Drawing.Point(554, 205)
        Me.btnSubItems.Name = "btnSubItems"
        Me.btnSubItems.Size = New System.Drawing.Size(75, 23)
        Me.btnSubItems.TabIndex = 8
        Me.btnSubItems.Text = "Se&lections"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.AutoEllipsis = True
        Me.btnCopy.Location = New System.Drawing.Point(554, 147)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 6
        Me.btnCopy.Text = "C&opy"
        '
        'btnWizard
        '
        Me.btnWizard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWizard.AutoEllipsis = True
        Me.btnWizard.Location = New System.Drawing.Point(554, 172)
        Me.btnWizard.Name = "btnWizard"
        Me.btnWizard.Size = New System.Drawing.Size(75, 23)
        Me.btnWizard.TabIndex = 7
        Me.btnWizard.Text = "&Wizard"
        '
        'frmResourceBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 602)
        Me.Controls.Add(Me.btnWizard)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnSubItems)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnProductionItems)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnPricing)
        Me.Controls.Add(Me.btnGrouping)
        Me.Controls.Add(Me.btnServices)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(650, 640)
        Me.Name = "frmResourceBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Resources"
        Me.Controls.SetChildIndex(Me.btnServices, 0)
        Me.Controls.SetChildIndex(Me.btnGrouping, 0)
        Me.Controls.SetChildIndex(Me.btnPricing, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.txtSearch, 0)
        Me.Controls.SetChildIndex(Me.btnProductionItems, 0)
        Me.Controls.SetChildIndex(Me.btnImport, 0)
        Me.Controls.SetChildIndex(Me.btnSubItems, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.btnWizard, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnServices As TELLERA.Common.Controls.Button
    Friend WithEvents btnGrouping As TELLERA.Common.Controls.Button
    Friend WithEvents btnPricing As TELLERA.Common.Controls.Button
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPricing As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCalculations As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExchangeMailboxes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceTypes As System.Windows.Forms.MenuItem
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnProductionItems As TELLERA.Common.Controls.Button
    Friend WithEvents mnuProductionAreas As System.Windows.Forms.MenuItem
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents btnSubItems As TELLERA.Common.Controls.Button
    Friend WithEvents mnuImportFormat As System.Windows.Forms.MenuItem
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button
    Friend WithEvents btnWizard As TELLERA.Common.Controls.Button
    Friend WithEvents mnuGroupings As System.Windows.Forms.MenuItem
End Class
