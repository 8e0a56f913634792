<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebSecurityTemplateEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents tabRoles As System.Windows.Forms.TabPage
    Friend WithEvents lblDescription As Common.Controls.Label
    Friend WithEvents chkAllowAddGroups As Common.Controls.CheckBox
    Friend WithEvents chkAllowContacts As Common.Controls.CheckBox
    Friend WithEvents chkAllowSetDefaultContact As Common.Controls.CheckBox
    Friend WithEvents tabToolTipFields As System.Windows.Forms.TabPage
    Friend WithEvents pikToolTipFields As Common.Controls.Picker
    Friend WithEvents pikRoles As Common.Controls.Picker

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkAllowSetDefaultContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAllowContacts = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAllowAddGroups = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDescription = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabRoles = New System.Windows.Forms.TabPage()
        Me.pikRoles = New TELLERA.Common.Controls.Picker()
        Me.tabToolTipFields = New System.Windows.Forms.TabPage()
        Me.pikToolTipFields = New TELLERA.Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabRoles.SuspendLayout()
        Me.tabToolTipFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRoles)
        Me.tabItem.Controls.Add(Me.tabToolTipFields)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(560, 297)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 313)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 313)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(688, 495)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 313)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 313)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkAllowSetDefaultContact)
        Me.tabDescription.Controls.Add(Me.chkAllowContacts)
        Me.tabDescription.Controls.Add(Me.chkAllowAddGroups)
        Me.tabDescription.Controls.Add(Me.lblDescription)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 271)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Security Template"
        '
        'chkAllowSetDefaultContact
        '
        Me.chkAllowSetDefaultContact.AutoEllipsis = True
        Me.chkAllowSetDefaultContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowSetDefaultContact.Location = New System.Drawing.Point(5, 94)
        Me.chkAllowSetDefaultContact.Name = "chkAllowSetDefaultContact"
        Me.chkAllowSetDefaultContact.Size = New System.Drawing.Size(197, 24)
        Me.chkAllowSetDefaultContact.TabIndex = 3
        Me.chkAllowSetDefaultContact.Text = "Allow User To Set Default Contact:"
        Me.chkAllowSetDefaultContact.UseVisualStyleBackColor = True
        '
        'chkAllowContacts
        '
        Me.chkAllowContacts.AutoEllipsis = True
        Me.chkAllowContacts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowContacts.Location = New System.Drawing.Point(5, 64)
        Me.chkAllowContacts.Name = "chkAllowContacts"
        Me.chkAllowContacts.Size = New System.Drawing.Size(197, 24)
        Me.chkAllowContacts.TabIndex = 2
        Me.chkAllowContacts.Text = "Allow User To Add Contacts:"
        Me.chkAllowContacts.UseVisualStyleBackColor = True
        '
        'chkAllowAddGroups
        '
        Me.chkAllowAddGroups.AutoEllipsis = True
        Me.chkAllowAddGroups.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowAddGroups.Location = New System.Drawing.Point(5, 34)
        Me.chkAllowAddGroups.Name = "chkAllowAddGroups"
        Me.chkAllowAddGroups.Size = New System.Drawing.Size(197, 24)
        Me.chkAllowAddGroups.TabIndex = 1
        Me.chkAllowAddGroups.Text = "Allow User To Add Groups:"
        Me.chkAllowAddGroups.UseVisualStyleBackColor = True
        '
        'lblDescription
        '
        Me.lblDescription.AutoEllipsis = True
        Me.lblDescription.HighlightBorder = False
        Me.lblDescription.Location = New System.Drawing.Point(4, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(89, 20)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(185, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(354, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabRoles
        '
        Me.tabRoles.Controls.Add(Me.pikRoles)
        Me.tabRoles.Location = New System.Drawing.Point(4, 22)
        Me.tabRoles.Name = "tabRoles"
        Me.tabRoles.Size = New System.Drawing.Size(552, 271)
        Me.tabRoles.TabIndex = 6
        Me.tabRoles.Text = "Roles"
        '
        'pikRoles
        '
        Me.pikRoles.AllowAddAll = True
        Me.pikRoles.AllowRemoveAll = True
        Me.pikRoles.AvailableColumnsVisible = CType(1, Short)
        Me.pikRoles.AvailableIDColumn = -9999
        Me.pikRoles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikRoles.FilterAddAll = "Selected <> 2"
        Me.pikRoles.FilterAvailable = "Selected = 0"
        Me.pikRoles.FilterPreselected = "Selected = 2"
        Me.pikRoles.FilterRemoveAll = "Selected <> 2"
        Me.pikRoles.FilterSelected = "Selected = 1"
        Me.pikRoles.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikRoles.Items = Nothing
        Me.pikRoles.Location = New System.Drawing.Point(0, 0)
        Me.pikRoles.LockSelection = False
        Me.pikRoles.Name = "pikRoles"
        Me.pikRoles.NonNumericIDColumn = False
        Me.pikRoles.PreSelectedHeaderText = Nothing
        Me.pikRoles.PreSelectedItemsSelectable = False
        Me.pikRoles.PreSelectedItemsUnselectableOnly = False
        Me.pikRoles.RoomFeatures = False
        Me.pikRoles.SelectedColumnsVisible = CType(1, Short)
        Me.pikRoles.SelectedHeaderText = "Selected"
        Me.pikRoles.SelectedIDColumn = -9999
        Me.pikRoles.SequenceSelectedItems = False
        Me.pikRoles.ShowInactive = False
        Me.pikRoles.Size = New System.Drawing.Size(552, 271)
        Me.pikRoles.TabIndex = 0
        '
        'tabToolTipFields
        '
        Me.tabToolTipFields.Controls.Add(Me.pikToolTipFields)
        Me.tabToolTipFields.Location = New System.Drawing.Point(4, 22)
        Me.tabToolTipFields.Name = "tabToolTipFields"
        Me.tabToolTipFields.Size = New System.Drawing.Size(552, 271)
        Me.tabToolTipFields.TabIndex = 9
        Me.tabToolTipFields.Text = "Booking Details Display Fields"
        '
        'pikToolTipFields
        '
        Me.pikToolTipFields.AllowAddAll = False
        Me.pikToolTipFields.AllowRemoveAll = True
        Me.pikToolTipFields.AvailableColumnsVisible = CType(1, Short)
        Me.pikToolTipFields.AvailableIDColumn = -9999
        Me.pikToolTipFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikToolTipFields.FilterAddAll = "Selected <> 2"
        Me.pikToolTipFields.FilterAvailable = "Selected = 0"
        Me.pikToolTipFields.FilterPreselected = "Selected = 2"
        Me.pikToolTipFields.FilterRemoveAll = "Selected <> 2"
        Me.pikToolTipFields.FilterSelected = "Selected = 1"
        Me.pikToolTipFields.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikToolTipFields.Items = Nothing
        Me.pikToolTipFields.Location = New System.Drawing.Point(0, 0)
        Me.pikToolTipFields.LockSelection = False
        Me.pikToolTipFields.Name = "pikToolTipFields"
        Me.pikToolTipFields.NonNumericIDColumn = True
        Me.pikToolTipFields.PreSelectedHeaderText = Nothing
        Me.pikToolTipFields.PreSelectedItemsSelectable = False
        Me.pikToolTipFields.PreSelectedItemsUnselectableOnly = False
        Me.pikToolTipFields.RoomFeatures = False
        Me.pikToolTipFields.SelectedColumnsVisible = CType(1, Short)
        Me.pikToolTipFields.SelectedHeaderText = "Selected"
        Me.pikToolTipFields.SelectedIDColumn = -9999
        Me.pikToolTipFields.SequenceSelectedItems = False
        Me.pikToolTipFields.ShowInactive = False
        Me.pikToolTipFields.Size = New System.Drawing.Size(552, 271)
        Me.pikToolTipFields.TabIndex = 0
        '
        'frmWebSecurityTemplateEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 339)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(514, 349)
        Me.Name = "frmWebSecurityTemplateEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Security Template"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabRoles.ResumeLayout(False)
        Me.tabToolTipFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
