<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScenarioBrowse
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScenarioBrowse))
        Me.lblDomain = New TELLERA.Common.Controls.Label
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnOptimize = New TELLERA.Common.Controls.Button
        Me.mnuList = New System.Windows.Forms.MenuItem
        Me.mnuScenario = New System.Windows.Forms.MenuItem
        Me.mnuExceptions = New System.Windows.Forms.MenuItem
        Me.ctxPrint = New System.Windows.Forms.ContextMenu
        Me.mnuUnaddressedPreferences = New System.Windows.Forms.MenuItem
        Me.btnResolve = New TELLERA.Common.Controls.Button
        Me.btnCopy = New TELLERA.Common.Controls.Button
        Me.btnPreassign = New TELLERA.Common.Controls.Button
        Me.mnuPreferencesSummary = New System.Windows.Forms.MenuItem
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvBrowse
        '
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 60)
        Me.dgvBrowse.Size = New System.Drawing.Size(300, 292)
        Me.dgvBrowse.TabIndex = 2
        Me.dgvBrowse.ColumnsVisible = 2
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(316, 8)
        Me.btnNew.TabIndex = 3
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(316, 33)
        Me.btnEdit.TabIndex = 4
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(316, 58)
        Me.btnDelete.TabIndex = 5
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(316, 83)
        Me.btnPrint.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(316, 348)
        Me.btnClose.TabIndex = 12
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(316, 232)
        Me.gbShow.TabIndex = 11
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(5, 9)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(90, 18)
        Me.lblDomain.TabIndex = 7
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(101, 6)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(207, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(5, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Term:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(101, 33)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(207, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "ID"
        '
        'btnOptimize
        '
        Me.btnOptimize.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOptimize.AutoEllipsis = True
        Me.btnOptimize.Location = New System.Drawing.Point(316, 137)
        Me.btnOptimize.Name = "btnOptimize"
        Me.btnOptimize.Size = New System.Drawing.Size(75, 23)
        Me.btnOptimize.TabIndex = 8
        Me.btnOptimize.Text = "Op&timize"
        Me.btnOptimize.UseVisualStyleBackColor = True
        '
        'mnuList
        '
        Me.mnuList.Index = 0
        Me.mnuList.Text = "List"
        '
        'mnuScenario
        '
        Me.mnuScenario.Index = 1
        Me.mnuScenario.Text = "Scenario Results"
        '
        'mnuExceptions
        '
        Me.mnuExceptions.Index = 2
        Me.mnuExceptions.Text = "Scenario Exceptions"
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuList, Me.mnuScenario, Me.mnuExceptions, Me.mnuUnaddressedPreferences, Me.mnuPreferencesSummary})
        '
        'mnuUnaddressedPreferences
        '
        Me.mnuUnaddressedPreferences.Index = 3
        Me.mnuUnaddressedPreferences.Text = "Unmet Preferences"
        '
        'btnResolve
        '
        Me.btnResolve.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResolve.AutoEllipsis = True
        Me.btnResolve.Location = New System.Drawing.Point(316, 187)
        Me.btnResolve.Name = "btnResolve"
        Me.btnResolve.Size = New System.Drawing.Size(75, 23)
        Me.btnResolve.TabIndex = 10
        Me.btnResolve.Text = "&Resolve"
        Me.btnResolve.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.AutoEllipsis = True
        Me.btnCopy.Location = New System.Drawing.Point(316, 112)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 7
        Me.btnCopy.Text = "C&opy"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnPreassign
        '
        Me.btnPreassign.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreassign.AutoEllipsis = True
        Me.btnPreassign.Location = New System.Drawing.Point(316, 162)
        Me.btnPreassign.Name = "btnPreassign"
        Me.btnPreassign.Size = New System.Drawing.Size(75, 23)
        Me.btnPreassign.TabIndex = 9
        Me.btnPreassign.Text = "Pre&assign"
        Me.btnPreassign.UseVisualStyleBackColor = True
        '
        'mnuPreferencesSummary
        '
        Me.mnuPreferencesSummary.Index = 4
        Me.mnuPreferencesSummary.Text = "Preferences Summary"
        '
        'frmScenarioBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(396, 357)
        Me.Controls.Add(Me.btnPreassign)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnResolve)
        Me.Controls.Add(Me.btnOptimize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboTerm)
        Me.Controls.Add(Me.lblDomain)
        Me.Controls.Add(Me.cboDomain)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmScenarioBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Optimization Scenarios"
        Me.Controls.SetChildIndex(Me.cboDomain, 0)
        Me.Controls.SetChildIndex(Me.lblDomain, 0)
        Me.Controls.SetChildIndex(Me.btnDelete, 0)
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.gbShow, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnNew, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.cboTerm, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.btnOptimize, 0)
        Me.Controls.SetChildIndex(Me.btnResolve, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.btnPreassign, 0)
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnOptimize As TELLERA.Common.Controls.Button
    Friend WithEvents mnuList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuScenario As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExceptions As System.Windows.Forms.MenuItem
    Friend WithEvents ctxPrint As System.Windows.Forms.ContextMenu
    Friend WithEvents btnResolve As TELLERA.Common.Controls.Button
    Friend WithEvents btnCopy As TELLERA.Common.Controls.Button
    Friend WithEvents mnuUnaddressedPreferences As System.Windows.Forms.MenuItem
    Friend WithEvents btnPreassign As TELLERA.Common.Controls.Button
    Friend WithEvents mnuPreferencesSummary As System.Windows.Forms.MenuItem
End Class
