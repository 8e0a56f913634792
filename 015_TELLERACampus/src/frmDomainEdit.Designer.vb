<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDomainEdit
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbPostPublishSettings = New System.Windows.Forms.GroupBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.cboCancelReason = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboCancelStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabRooms = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.tabSubjects = New System.Windows.Forms.TabPage()
        Me.pikSubjects = New TELLERA.Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbPostPublishSettings.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabSubjects.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Controls.Add(Me.tabSubjects)
        Me.tabItem.Size = New System.Drawing.Size(754, 368)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 384)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 384)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 384)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 384)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbPostPublishSettings)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 342)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Campus Domain"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'gbPostPublishSettings
        '
        Me.gbPostPublishSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPostPublishSettings.Controls.Add(Me.Label3)
        Me.gbPostPublishSettings.Controls.Add(Me.cboCancelReason)
        Me.gbPostPublishSettings.Controls.Add(Me.Label2)
        Me.gbPostPublishSettings.Controls.Add(Me.cboCancelStatus)
        Me.gbPostPublishSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbPostPublishSettings.Location = New System.Drawing.Point(3, 38)
        Me.gbPostPublishSettings.Name = "gbPostPublishSettings"
        Me.gbPostPublishSettings.Size = New System.Drawing.Size(740, 81)
        Me.gbPostPublishSettings.TabIndex = 1
        Me.gbPostPublishSettings.TabStop = False
        Me.gbPostPublishSettings.Text = "Post Publish Settings"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(9, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "Cancel Reason:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCancelReason
        '
        Me.cboCancelReason.DisplayMember = "Description"
        Me.cboCancelReason.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCancelReason.InitialValueIsNothing = False
        Me.cboCancelReason.Location = New System.Drawing.Point(229, 46)
        Me.cboCancelReason.Name = "cboCancelReason"
        Me.cboCancelReason.PreventDropDown = False
        Me.cboCancelReason.SelectNothingFlag = False
        Me.cboCancelReason.Size = New System.Drawing.Size(196, 21)
        Me.cboCancelReason.TabIndex = 1
        Me.cboCancelReason.Tag = "CancelReasonID"
        Me.cboCancelReason.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(9, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 162
        Me.Label2.Text = "Cancel Status:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCancelStatus
        '
        Me.cboCancelStatus.DisplayMember = "Description"
        Me.cboCancelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCancelStatus.InitialValueIsNothing = False
        Me.cboCancelStatus.Location = New System.Drawing.Point(229, 19)
        Me.cboCancelStatus.Name = "cboCancelStatus"
        Me.cboCancelStatus.PreventDropDown = False
        Me.cboCancelStatus.SelectNothingFlag = False
        Me.cboCancelStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboCancelStatus.TabIndex = 0
        Me.cboCancelStatus.Tag = "CancelStatusID"
        Me.cboCancelStatus.ValueMember = "ID"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(232, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(501, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Size = New System.Drawing.Size(746, 342)
        Me.tabRooms.TabIndex = 1
        Me.tabRooms.Text = "Rooms"
        Me.tabRooms.UseVisualStyleBackColor = True
        '
        'rpRooms
        '
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.CampusDomain
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 340)
        Me.rpRooms.TabIndex = 0
        '
        'tabSubjects
        '
        Me.tabSubjects.Controls.Add(Me.pikSubjects)
        Me.tabSubjects.Location = New System.Drawing.Point(4, 22)
        Me.tabSubjects.Name = "tabSubjects"
        Me.tabSubjects.Size = New System.Drawing.Size(746, 342)
        Me.tabSubjects.TabIndex = 8
        Me.tabSubjects.Text = "Subjects"
        '
        'pikSubjects
        '
        Me.pikSubjects.AllowAddAll = True
        Me.pikSubjects.AllowRemoveAll = True
        Me.pikSubjects.AvailableColumnsVisible = 8
        Me.pikSubjects.AvailableIDColumn = -9999
        Me.pikSubjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikSubjects.FilterAddAll = "Selected <> 2"
        Me.pikSubjects.FilterAvailable = "Selected = 0"
        Me.pikSubjects.FilterPreselected = "Selected = 2"
        Me.pikSubjects.FilterRemoveAll = "Selected <> 2"
        Me.pikSubjects.FilterSelected = "Selected = 1"
        Me.pikSubjects.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.CampusDomain
        Me.pikSubjects.Items = Nothing
        Me.pikSubjects.Location = New System.Drawing.Point(0, 0)
        Me.pikSubjects.LockSelection = False
        Me.pikSubjects.Name = "pikSubjects"
        Me.pikSubjects.NonNumericIDColumn = False
        Me.pikSubjects.PreSelectedHeaderText = Nothing
        Me.pikSubjects.PreSelectedItemsSelectable = False
        Me.pikSubjects.PreSelectedItemsUnselectableOnly = False
        Me.pikSubjects.RoomFeatures = False
        Me.pikSubjects.SelectedColumnsVisible = 8
        Me.pikSubjects.SelectedHeaderText = "Selected"
        Me.pikSubjects.SelectedIDColumn = -9999
        Me.pikSubjects.SequenceSelectedItems = False
        Me.pikSubjects.ShowInactive = False
        Me.pikSubjects.Size = New System.Drawing.Size(746, 342)
        Me.pikSubjects.TabIndex = 0
        '
        'frmDomainEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 411)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 447)
        Me.Name = "frmDomainEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Campus Domain"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbPostPublishSettings.ResumeLayout(False)
        Me.gbPostPublishSettings.PerformLayout()
        Me.tabRooms.ResumeLayout(False)
        Me.tabSubjects.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents tabSubjects As System.Windows.Forms.TabPage
    Friend WithEvents pikSubjects As TELLERA.Common.Controls.Picker
    Friend WithEvents gbPostPublishSettings As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCancelReason As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCancelStatus As TELLERA.Common.Controls.ComboBox
End Class
