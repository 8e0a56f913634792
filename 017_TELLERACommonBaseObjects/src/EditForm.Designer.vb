Partial Class EditForm
    Inherits GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Protected WithEvents tabItem As System.Windows.Forms.TabControl
    Private WithEvents Label7 As TELLERA.Common.Controls.Label
    Private WithEvents Label9 As TELLERA.Common.Controls.Label
    Private WithEvents Label5 As TELLERA.Common.Controls.Label
    Private WithEvents Label3 As TELLERA.Common.Controls.Label
    Protected WithEvents btnCancel As TELLERA.Common.Controls.Button
    Protected WithEvents btnOK As TELLERA.Common.Controls.Button
    Protected WithEvents tabAudit As System.Windows.Forms.TabPage
    Private WithEvents lblAuditLine As TELLERA.Common.Controls.Label
    Private WithEvents lblChangedBy As TELLERA.Common.Controls.Label
    Private WithEvents lblDateChanged As TELLERA.Common.Controls.Label
    Private WithEvents lblAddedBy As TELLERA.Common.Controls.Label
    Private WithEvents lblDateAdded As TELLERA.Common.Controls.Label
    Protected WithEvents chkInactive As TELLERA.Common.Controls.CheckBox
    Protected WithEvents mnuCheckSpelling As TELLERA.Common.Controls.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditForm))
        Me.tabItem = New System.Windows.Forms.TabControl()
        Me.tabAudit = New System.Windows.Forms.TabPage()
        Me.lblChangedBy = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.lblDateChanged = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.lblAuditLine = New TELLERA.Common.Controls.Label()
        Me.lblAddedBy = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.lblDateAdded = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.chkInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.mnuCheckSpelling = New TELLERA.Common.Controls.MenuItem()
        Me.tabAudit.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'tabItem
        '
        Me.tabItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabItem.Location = New System.Drawing.Point(8, 8)
        Me.tabItem.Name = "tabItem"
        Me.tabItem.SelectedIndex = 0
        Me.tabItem.Size = New System.Drawing.Size(568, 296)
        Me.tabItem.TabIndex = 0
        Me.tabItem.TabStop = False
        '
        'tabAudit
        '
        Me.tabAudit.Controls.Add(Me.lblChangedBy)
        Me.tabAudit.Controls.Add(Me.Label7)
        Me.tabAudit.Controls.Add(Me.lblDateChanged)
        Me.tabAudit.Controls.Add(Me.Label9)
        Me.tabAudit.Controls.Add(Me.lblAuditLine)
        Me.tabAudit.Controls.Add(Me.lblAddedBy)
        Me.tabAudit.Controls.Add(Me.Label5)
        Me.tabAudit.Controls.Add(Me.lblDateAdded)
        Me.tabAudit.Controls.Add(Me.Label3)
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabAudit.Location = New System.Drawing.Point(4, 22)
        Me.tabAudit.Name = "tabAudit"
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(752, 438)
        Me.tabAudit.TabIndex = 1
        Me.tabAudit.Text = "Audit"
        Me.tabAudit.Visible = False
        '
        'lblChangedBy
        '
        Me.lblChangedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChangedBy.AutoEllipsis = True
        Me.lblChangedBy.HighlightBorder = False
        Me.lblChangedBy.Location = New System.Drawing.Point(120, 112)
        Me.lblChangedBy.Name = "lblChangedBy"
        Me.lblChangedBy.Size = New System.Drawing.Size(624, 23)
        Me.lblChangedBy.TabIndex = 9
        Me.lblChangedBy.Text = "ChangedBy"
        Me.lblChangedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(16, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Changed By:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateChanged
        '
        Me.lblDateChanged.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateChanged.AutoEllipsis = True
        Me.lblDateChanged.HighlightBorder = False
        Me.lblDateChanged.Location = New System.Drawing.Point(120, 88)
        Me.lblDateChanged.Name = "lblDateChanged"
        Me.lblDateChanged.Size = New System.Drawing.Size(624, 23)
        Me.lblDateChanged.TabIndex = 7
        Me.lblDateChanged.Text = "DateChanged"
        Me.lblDateChanged.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(16, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Date Changed:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAuditLine
        '
        Me.lblAuditLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAuditLine.AutoEllipsis = True
        Me.lblAuditLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAuditLine.HighlightBorder = False
        Me.lblAuditLine.Location = New System.Drawing.Point(8, 72)
        Me.lblAuditLine.Name = "lblAuditLine"
        Me.lblAuditLine.Size = New System.Drawing.Size(736, 2)
        Me.lblAuditLine.TabIndex = 5
        Me.lblAuditLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddedBy
        '
        Me.lblAddedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAddedBy.AutoEllipsis = True
        Me.lblAddedBy.HighlightBorder = False
        Me.lblAddedBy.Location = New System.Drawing.Point(120, 40)
        Me.lblAddedBy.Name = "lblAddedBy"
        Me.lblAddedBy.Size = New System.Drawing.Size(624, 23)
        Me.lblAddedBy.TabIndex = 4
        Me.lblAddedBy.Text = "AddedBy"
        Me.lblAddedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Added By:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateAdded
        '
        Me.lblDateAdded.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateAdded.AutoEllipsis = True
        Me.lblDateAdded.HighlightBorder = False
        Me.lblDateAdded.Location = New System.Drawing.Point(120, 16)
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Size = New System.Drawing.Size(624, 23)
        Me.lblDateAdded.TabIndex = 2
        Me.lblDateAdded.Text = "DateAdded"
        Me.lblDateAdded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Date Added:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(501, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(416, 312)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'chkInactive
        '
        Me.chkInactive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInactive.AutoEllipsis = True
        Me.chkInactive.Location = New System.Drawing.Point(8, 312)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(72, 24)
        Me.chkInactive.TabIndex = 3
        Me.chkInactive.Text = "Inactive"
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuCheckSpelling.Image = CType(resources.GetObject("mnuCheckSpelling.Image"), System.Drawing.Image)
        Me.mnuCheckSpelling.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(348, 312)
        Me.mnuCheckSpelling.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuCheckSpelling.MenuText = "Spelling"
        Me.mnuCheckSpelling.Name = "mnuCheckSpelling"
        Me.mnuCheckSpelling.ShowMenuOnMouseMove = False
        Me.mnuCheckSpelling.Size = New System.Drawing.Size(64, 20)
        Me.mnuCheckSpelling.TabIndex = 4
        Me.mnuCheckSpelling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuCheckSpelling.Visible = False
        '
        'EditForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 341)
        Me.Controls.Add(Me.mnuCheckSpelling)
        Me.Controls.Add(Me.chkInactive)
        Me.Controls.Add(Me.tabItem)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(592, 375)
        Me.Name = "EditForm"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "EditForm"
        Me.tabAudit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
