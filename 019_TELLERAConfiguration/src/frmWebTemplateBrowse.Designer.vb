Partial Class frmWebTemplateBrowse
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnAssign As TELLERA.Common.Controls.Button
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button
    Friend WithEvents mnuDefaults As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRooms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCategories As System.Windows.Forms.MenuItem
    Friend WithEvents btnConfirmation As TELLERA.Common.Controls.Button
    Friend WithEvents lblMode As TELLERA.Common.Controls.Label
    Friend WithEvents cboMode As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblFilter As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents mnuBookingRules As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebTemplateBrowse))
        Me.btnAssign = New TELLERA.Common.Controls.Button
        Me.ctxPrint = New System.Windows.Forms.ContextMenu
        Me.mnuList = New System.Windows.Forms.MenuItem
        Me.mnuBookingRules = New System.Windows.Forms.MenuItem
        Me.mnuDefaults = New System.Windows.Forms.MenuItem
        Me.mnuRooms = New System.Windows.Forms.MenuItem
        Me.mnuCategories = New System.Windows.Forms.MenuItem
        Me.btnCopy = New TELLERA.Common.Controls.Button
        Me.btnConfirmation = New TELLERA.Common.Controls.Button
        Me.lblMode = New TELLERA.Common.Controls.Label
        Me.cboMode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblFilter = New TELLERA.Common.Controls.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.pnlSearch = New System.Windows.Forms.Panel
        Me.gbShow.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.TabIndex = 1
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(315, 8)
        Me.btnNew.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(315, 33)
        Me.btnEdit.TabIndex = 3
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(315, 58)
        Me.btnDelete.TabIndex = 4
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ImageList = Nothing
        Me.btnPrint.Location = New System.Drawing.Point(315, 83)
        Me.btnPrint.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(315, 393)
        Me.btnClose.TabIndex = 10
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(315, 278)
        Me.gbShow.TabIndex = 9
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnAssign
        '
        Me.btnAssign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssign.AutoEllipsis = True
        Me.btnAssign.Location = New System.Drawing.Point(315, 162)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.Size = New System.Drawing.Size(75, 23)
        Me.btnAssign.TabIndex = 8
        Me.btnAssign.Text = "&Assign"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuBookingRules, Me.mnuDefaults, Me.mnuRooms, Me.mnuCategories})
        '
        'mnuList
        '
        Me.mnuList.Index = 0
        Me.mnuList.Text = "List"
        '
        'mnuBookingRules
        '
        Me.mnuBookingRules.Index = 1
        Me.mnuBookingRules.Text = "Booking Rules"
        '
        'mnuDefaults
        '
        Me.mnuDefaults.Index = 2
        Me.mnuDefaults.Text = "Defaults"
        '
        'mnuRooms
        '
        Me.mnuRooms.Index = 3
        Me.mnuRooms.Text = "Rooms"
        '
        'mnuCategories
        '
        Me.mnuCategories.Index = 4
        Me.mnuCategories.Text = "Categories"
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.AutoEllipsis = True
        Me.btnCopy.Location = New System.Drawing.Point(315, 137)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 7
        Me.btnCopy.Text = "Cop&y"
        '
        'btnConfirmation
        '
        Me.btnConfirmation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfirmation.AutoEllipsis = True
        Me.btnConfirmation.Location = New System.Drawing.Point(315, 112)
        Me.btnConfirmation.Name = "btnConfirmation"
        Me.btnConfirmation.Size = New System.Drawing.Size(75, 23)
        Me.btnConfirmation.TabIndex = 6
        Me.btnConfirmation.Text = "C&onfirmation"
        '
        'lblMode
        '
        Me.lblMode.AutoEllipsis = True
        Me.lblMode.AutoSize = True
        Me.lblMode.HighlightBorder = False
        Me.lblMode.Location = New System.Drawing.Point(158, 3)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(37, 13)
        Me.lblMode.TabIndex = 12
        Me.lblMode.Text = "Mode:"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMode
        '
        Me.cboMode.DisplayMember = "Description"
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.InitialValueIsNothing = False
        Me.cboMode.Location = New System.Drawing.Point(198, 0)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.PreventDropDown = False
        Me.cboMode.SelectNothingFlag = False
        Me.cboMode.Size = New System.Drawing.Size(158, 21)
        Me.cboMode.TabIndex = 1
        Me.cboMode.ValueMember = "ID"
        '
        'lblFilter
        '
        Me.lblFilter.AutoEllipsis = True
        Me.lblFilter.AutoSize = True
        Me.lblFilter.HighlightBorder = False
        Me.lblFilter.Location = New System.Drawing.Point(-1, 3)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(32, 13)
        Me.lblFilter.TabIndex = 14
        Me.lblFilter.Text = "Filter:"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(37, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 20)
        Me.txtSearch.TabIndex = 0
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.txtSearch)
        Me.pnlSearch.Controls.Add(Me.lblMode)
        Me.pnlSearch.Controls.Add(Me.lblFilter)
        Me.pnlSearch.Controls.Add(Me.cboMode)
        Me.pnlSearch.Location = New System.Drawing.Point(8, 8)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(382, 28)
        Me.pnlSearch.TabIndex = 0
        Me.pnlSearch.Visible = False
        '
        'frmWebTemplateBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(395, 421)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.btnConfirmation)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnAssign)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(411, 457)
        Me.Name = "frmWebTemplateBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Everyday User Process Templates"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnAssign, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.btnConfirmation, 0)
        Me.Controls.SetChildIndex(Me.pnlSearch, 0)
        Me.gbShow.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
