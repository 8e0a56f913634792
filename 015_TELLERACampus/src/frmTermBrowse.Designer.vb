<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTermBrowse))
        Me.btnSync = New TELLERA.Common.Controls.Button()
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnUpdateSIS = New TELLERA.Common.Controls.Button()
        Me.btnPublish = New TELLERA.Common.Controls.Button()
        Me.btnCopyPreferences = New TELLERA.Common.Controls.Button()
        Me.btnUnpublish = New TELLERA.Common.Controls.Button()
        Me.btnEmail = New TELLERA.Common.Controls.Button()
        Me.btnAdmin = New TELLERA.Common.Controls.Button()
        Me.ctxAdmin = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ResetSharedSpaceSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnsyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctxPrint = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MissedSISChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblSimulateAutoSync = New System.Windows.Forms.LinkLabel()
        Me.gbShow.SuspendLayout()
        Me.ctxAdmin.SuspendLayout()
        Me.ctxPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.ColumnsVisible = 5
        Me.dgvBrowse.DateColumns.Add(4)
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 33)
        Me.dgvBrowse.Size = New System.Drawing.Size(394, 346)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(410, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(410, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(410, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.ContextMenuStrip = Me.ctxPrint
        Me.btnPrint.Location = New System.Drawing.Point(410, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(410, 465)
        Me.btnClose.TabIndex = 13
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(410, 310)
        Me.gbShow.TabIndex = 12
        '
        'lblSimulateAutoSync
        '
        Me.lblSimulateAutoSync.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblSimulateAutoSync.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSimulateAutoSync.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSimulateAutoSync.LinkColor = System.Drawing.SystemColors.HotTrack
        Me.lblSimulateAutoSync.Location = New System.Drawing.Point(357, 8)
        Me.lblSimulateAutoSync.Name = "lblSimulateAutoSync"
        Me.lblSimulateAutoSync.Size = New System.Drawing.Size(128, 16)
        Me.lblSimulateAutoSync.TabIndex = 24
        Me.lblSimulateAutoSync.TabStop = True
        Me.lblSimulateAutoSync.Text = "Simulate Auto Sync"
        Me.lblSimulateAutoSync.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSimulateAutoSync.VisitedLinkColor = System.Drawing.SystemColors.HotTrack
        Me.lblSimulateAutoSync.Visible = False
        '
        'btnSync
        '
        Me.btnSync.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSync.AutoEllipsis = True
        Me.btnSync.Location = New System.Drawing.Point(410, 112)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(75, 23)
        Me.btnSync.TabIndex = 5
        Me.btnSync.Text = "&Sync"
        Me.btnSync.UseVisualStyleBackColor = True
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(5, 6)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(70, 18)
        Me.lblDomain.TabIndex = 8
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(81, 6)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(206, 21)
        Me.cboDomain.TabIndex = 14
        Me.cboDomain.ValueMember = "ID"
        '
        'btnUpdateSIS
        '
        Me.btnUpdateSIS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateSIS.AutoEllipsis = True
        Me.btnUpdateSIS.Location = New System.Drawing.Point(410, 220)
        Me.btnUpdateSIS.Name = "btnUpdateSIS"
        Me.btnUpdateSIS.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdateSIS.TabIndex = 9
        Me.btnUpdateSIS.Text = "&Update SIS"
        Me.btnUpdateSIS.UseVisualStyleBackColor = True
        '
        'btnPublish
        '
        Me.btnPublish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPublish.AutoEllipsis = True
        Me.btnPublish.Location = New System.Drawing.Point(410, 166)
        Me.btnPublish.Name = "btnPublish"
        Me.btnPublish.Size = New System.Drawing.Size(75, 23)
        Me.btnPublish.TabIndex = 7
        Me.btnPublish.Text = "Pu&blish"
        Me.btnPublish.UseVisualStyleBackColor = True
        '
        'btnCopyPreferences
        '
        Me.btnCopyPreferences.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyPreferences.AutoEllipsis = True
        Me.btnCopyPreferences.Location = New System.Drawing.Point(410, 245)
        Me.btnCopyPreferences.Name = "btnCopyPreferences"
        Me.btnCopyPreferences.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyPreferences.TabIndex = 10
        Me.btnCopyPreferences.Text = "Cop&y Prefs."
        Me.btnCopyPreferences.UseVisualStyleBackColor = True
        '
        'btnUnpublish
        '
        Me.btnUnpublish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnpublish.AutoEllipsis = True
        Me.btnUnpublish.Location = New System.Drawing.Point(410, 191)
        Me.btnUnpublish.Name = "btnUnpublish"
        Me.btnUnpublish.Size = New System.Drawing.Size(75, 23)
        Me.btnUnpublish.TabIndex = 8
        Me.btnUnpublish.Text = "&Unpublish"
        Me.btnUnpublish.UseVisualStyleBackColor = True
        '
        'btnEmail
        '
        Me.btnEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmail.AutoEllipsis = True
        Me.btnEmail.Location = New System.Drawing.Point(410, 270)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnEmail.TabIndex = 11
        Me.btnEmail.Text = "E&mail"
        Me.btnEmail.UseVisualStyleBackColor = True
        '
        'btnAdmin
        '
        Me.btnAdmin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdmin.AutoEllipsis = True
        Me.btnAdmin.ContextMenuStrip = Me.ctxAdmin
        Me.btnAdmin.Location = New System.Drawing.Point(410, 137)
        Me.btnAdmin.Name = "btnAdmin"
        Me.btnAdmin.Size = New System.Drawing.Size(75, 23)
        Me.btnAdmin.TabIndex = 6
        Me.btnAdmin.Text = "&Admin"
        Me.btnAdmin.UseVisualStyleBackColor = True
        '
        'ctxAdmin
        '
        Me.ctxAdmin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetSharedSpaceSettingsToolStripMenuItem, Me.UnsyncToolStripMenuItem})
        Me.ctxAdmin.Name = "ctxAdmin"
        Me.ctxAdmin.Size = New System.Drawing.Size(292, 70)
        '
        'ResetSharedSpaceSettingsToolStripMenuItem
        '
        Me.ResetSharedSpaceSettingsToolStripMenuItem.Name = "ResetSharedSpaceSettingsToolStripMenuItem"
        Me.ResetSharedSpaceSettingsToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.ResetSharedSpaceSettingsToolStripMenuItem.Text = "Reset Shared Space Settings And Re-Sync"
        '
        'UnsyncToolStripMenuItem
        '
        Me.UnsyncToolStripMenuItem.Name = "UnsyncToolStripMenuItem"
        Me.UnsyncToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.UnsyncToolStripMenuItem.Text = "Unsync"
        '
        'ctxPrint
        '
        Me.ctxPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.MissedSISChangesToolStripMenuItem})
        Me.ctxPrint.Name = "ctxPrint"
        Me.ctxPrint.Size = New System.Drawing.Size(179, 48)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'MissedSISChangesToolStripMenuItem
        '
        Me.MissedSISChangesToolStripMenuItem.Name = "MissedSISChangesToolStripMenuItem"
        Me.MissedSISChangesToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.MissedSISChangesToolStripMenuItem.Text = "Missed SIS Changes"
        '
        'frmTermBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(490, 493)
        Me.Controls.Add(Me.lblSimulateAutoSync)
        Me.Controls.Add(Me.btnAdmin)
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.btnUnpublish)
        Me.Controls.Add(Me.btnCopyPreferences)
        Me.Controls.Add(Me.btnPublish)
        Me.Controls.Add(Me.btnUpdateSIS)
        Me.Controls.Add(Me.cboDomain)
        Me.Controls.Add(Me.btnSync)
        Me.Controls.Add(Me.lblDomain)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(506, 529)
        Me.Name = "frmTermBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Terms"
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.lblDomain, 0)
        Me.Controls.SetChildIndex(Me.btnSync, 0)
        Me.Controls.SetChildIndex(Me.cboDomain, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.btnUpdateSIS, 0)
        Me.Controls.SetChildIndex(Me.btnPublish, 0)
        Me.Controls.SetChildIndex(Me.btnCopyPreferences, 0)
        Me.Controls.SetChildIndex(Me.btnUnpublish, 0)
        Me.Controls.SetChildIndex(Me.btnEmail, 0)
        Me.Controls.SetChildIndex(Me.btnAdmin, 0)
        Me.Controls.SetChildIndex(Me.lblSimulateAutoSync, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ctxAdmin.ResumeLayout(False)
        Me.ctxPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSync As TELLERA.Common.Controls.Button
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnUpdateSIS As TELLERA.Common.Controls.Button
    Friend WithEvents btnPublish As TELLERA.Common.Controls.Button
    Friend WithEvents btnCopyPreferences As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnpublish As TELLERA.Common.Controls.Button
    Friend WithEvents btnEmail As TELLERA.Common.Controls.Button
    Friend WithEvents btnAdmin As TELLERA.Common.Controls.Button
    Friend WithEvents ctxAdmin As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ResetSharedSpaceSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnsyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MissedSISChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSimulateAutoSync As System.Windows.Forms.LinkLabel
End Class
