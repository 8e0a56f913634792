<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEventTypeEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents chkAllowWebRequest As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkInternal As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnEventColor As TELLERA.Common.Controls.Button
    Friend WithEvents btnReservationColor As TELLERA.Common.Controls.Button
    Friend WithEvents lblEventColor As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventColorLabel As TELLERA.Common.Controls.Label
    Friend WithEvents lblReserationColor As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservationColorLabel As TELLERA.Common.Controls.Label
    Friend WithEvents clrEventType As System.Windows.Forms.ColorDialog
    Friend WithEvents tabCommentTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCommentTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents tabReminderTypes As System.Windows.Forms.TabPage
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents pnlColors As System.Windows.Forms.Panel
    Friend WithEvents chkAvailableToAllTemplates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pikReminderTypes As TELLERA.Common.Controls.Picker


    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlColors = New System.Windows.Forms.Panel()
        Me.lblReservationColorLabel = New TELLERA.Common.Controls.Label()
        Me.lblReserationColor = New TELLERA.Common.Controls.Label()
        Me.btnEventColor = New TELLERA.Common.Controls.Button()
        Me.lblEventColorLabel = New TELLERA.Common.Controls.Label()
        Me.btnReservationColor = New TELLERA.Common.Controls.Button()
        Me.lblEventColor = New TELLERA.Common.Controls.Label()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.chkAvailableToAllTemplates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAllowWebRequest = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkInternal = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.clrEventType = New System.Windows.Forms.ColorDialog()
        Me.tabCommentTypes = New System.Windows.Forms.TabPage()
        Me.pikCommentTypes = New TELLERA.Common.Controls.Picker()
        Me.tabReminderTypes = New System.Windows.Forms.TabPage()
        Me.pikReminderTypes = New TELLERA.Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlColors.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.tabCommentTypes.SuspendLayout()
        Me.tabReminderTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabCommentTypes)
        Me.tabItem.Controls.Add(Me.tabReminderTypes)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(560, 290)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 306)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 306)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 174)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 306)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 306)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlColors)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.chkInternal)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 264)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Event Type"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'pnlColors
        '
        Me.pnlColors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlColors.Controls.Add(Me.lblReservationColorLabel)
        Me.pnlColors.Controls.Add(Me.lblReserationColor)
        Me.pnlColors.Controls.Add(Me.btnEventColor)
        Me.pnlColors.Controls.Add(Me.lblEventColorLabel)
        Me.pnlColors.Controls.Add(Me.btnReservationColor)
        Me.pnlColors.Controls.Add(Me.lblEventColor)
        Me.pnlColors.Location = New System.Drawing.Point(8, 60)
        Me.pnlColors.Name = "pnlColors"
        Me.pnlColors.Size = New System.Drawing.Size(541, 51)
        Me.pnlColors.TabIndex = 2
        '
        'lblReservationColorLabel
        '
        Me.lblReservationColorLabel.AutoEllipsis = True
        Me.lblReservationColorLabel.HighlightBorder = False
        Me.lblReservationColorLabel.Location = New System.Drawing.Point(0, 0)
        Me.lblReservationColorLabel.Name = "lblReservationColorLabel"
        Me.lblReservationColorLabel.Size = New System.Drawing.Size(148, 20)
        Me.lblReservationColorLabel.TabIndex = 24
        Me.lblReservationColorLabel.Text = "Reserved Color:"
        Me.lblReservationColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReserationColor
        '
        Me.lblReserationColor.AutoEllipsis = True
        Me.lblReserationColor.BackColor = System.Drawing.Color.Black
        Me.lblReserationColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReserationColor.HighlightBorder = False
        Me.lblReserationColor.Location = New System.Drawing.Point(216, 0)
        Me.lblReserationColor.Name = "lblReserationColor"
        Me.lblReserationColor.Size = New System.Drawing.Size(100, 20)
        Me.lblReserationColor.TabIndex = 20
        Me.lblReserationColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEventColor
        '
        Me.btnEventColor.AutoEllipsis = True
        Me.btnEventColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventColor.Location = New System.Drawing.Point(320, 28)
        Me.btnEventColor.Name = "btnEventColor"
        Me.btnEventColor.Size = New System.Drawing.Size(24, 20)
        Me.btnEventColor.TabIndex = 1
        Me.btnEventColor.Text = "..."
        '
        'lblEventColorLabel
        '
        Me.lblEventColorLabel.AutoEllipsis = True
        Me.lblEventColorLabel.HighlightBorder = False
        Me.lblEventColorLabel.Location = New System.Drawing.Point(0, 28)
        Me.lblEventColorLabel.Name = "lblEventColorLabel"
        Me.lblEventColorLabel.Size = New System.Drawing.Size(148, 20)
        Me.lblEventColorLabel.TabIndex = 25
        Me.lblEventColorLabel.Text = "Event Color:"
        Me.lblEventColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReservationColor
        '
        Me.btnReservationColor.AutoEllipsis = True
        Me.btnReservationColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReservationColor.Location = New System.Drawing.Point(320, 0)
        Me.btnReservationColor.Name = "btnReservationColor"
        Me.btnReservationColor.Size = New System.Drawing.Size(24, 20)
        Me.btnReservationColor.TabIndex = 0
        Me.btnReservationColor.Text = "..."
        '
        'lblEventColor
        '
        Me.lblEventColor.AutoEllipsis = True
        Me.lblEventColor.BackColor = System.Drawing.Color.Black
        Me.lblEventColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEventColor.HighlightBorder = False
        Me.lblEventColor.Location = New System.Drawing.Point(216, 28)
        Me.lblEventColor.Name = "lblEventColor"
        Me.lblEventColor.Size = New System.Drawing.Size(100, 20)
        Me.lblEventColor.TabIndex = 22
        Me.lblEventColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkAvailableToAllTemplates)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.Controls.Add(Me.chkAllowWebRequest)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 117)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(546, 102)
        Me.gbVirtual.TabIndex = 3
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkAvailableToAllTemplates
        '
        Me.chkAvailableToAllTemplates.AutoEllipsis = True
        Me.chkAvailableToAllTemplates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAvailableToAllTemplates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAvailableToAllTemplates.Location = New System.Drawing.Point(6, 68)
        Me.chkAvailableToAllTemplates.Name = "chkAvailableToAllTemplates"
        Me.chkAvailableToAllTemplates.Size = New System.Drawing.Size(230, 24)
        Me.chkAvailableToAllTemplates.TabIndex = 2
        Me.chkAvailableToAllTemplates.Text = "Available To All Process Templates:"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(6, 19)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(230, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'chkAllowWebRequest
        '
        Me.chkAllowWebRequest.AutoEllipsis = True
        Me.chkAllowWebRequest.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowWebRequest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowWebRequest.Location = New System.Drawing.Point(6, 43)
        Me.chkAllowWebRequest.Name = "chkAllowWebRequest"
        Me.chkAllowWebRequest.Size = New System.Drawing.Size(230, 24)
        Me.chkAllowWebRequest.TabIndex = 1
        Me.chkAllowWebRequest.Text = "Allow Everyday User Request:"
        '
        'chkInternal
        '
        Me.chkInternal.AutoEllipsis = True
        Me.chkInternal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternal.Location = New System.Drawing.Point(8, 36)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(231, 24)
        Me.chkInternal.TabIndex = 1
        Me.chkInternal.Text = "Internal:"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Event Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(224, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(314, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabCommentTypes
        '
        Me.tabCommentTypes.Controls.Add(Me.pikCommentTypes)
        Me.tabCommentTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCommentTypes.Name = "tabCommentTypes"
        Me.tabCommentTypes.Size = New System.Drawing.Size(552, 268)
        Me.tabCommentTypes.TabIndex = 3
        Me.tabCommentTypes.Text = "Comment Types"
        Me.tabCommentTypes.UseVisualStyleBackColor = True
        '
        'pikCommentTypes
        '
        Me.pikCommentTypes.AllowAddAll = True
        Me.pikCommentTypes.AllowRemoveAll = True
        Me.pikCommentTypes.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCommentTypes.AvailableIDColumn = -9999
        Me.pikCommentTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCommentTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCommentTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCommentTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCommentTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikCommentTypes.FilterSelected = "Selected = 1"
        Me.pikCommentTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCommentTypes.Items = Nothing
        Me.pikCommentTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikCommentTypes.LockSelection = False
        Me.pikCommentTypes.Name = "pikCommentTypes"
        Me.pikCommentTypes.NonNumericIDColumn = False
        Me.pikCommentTypes.PreSelectedHeaderText = Nothing
        Me.pikCommentTypes.PreSelectedItemsSelectable = False
        Me.pikCommentTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikCommentTypes.RoomFeatures = False
        Me.pikCommentTypes.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCommentTypes.SelectedHeaderText = "Selected"
        Me.pikCommentTypes.SelectedIDColumn = -9999
        Me.pikCommentTypes.SequenceSelectedItems = False
        Me.pikCommentTypes.ShowInactive = False
        Me.pikCommentTypes.Size = New System.Drawing.Size(552, 268)
        Me.pikCommentTypes.TabIndex = 0
        '
        'tabReminderTypes
        '
        Me.tabReminderTypes.Controls.Add(Me.pikReminderTypes)
        Me.tabReminderTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabReminderTypes.Name = "tabReminderTypes"
        Me.tabReminderTypes.Size = New System.Drawing.Size(552, 268)
        Me.tabReminderTypes.TabIndex = 4
        Me.tabReminderTypes.Text = "Reminder Types"
        Me.tabReminderTypes.UseVisualStyleBackColor = True
        '
        'pikReminderTypes
        '
        Me.pikReminderTypes.AllowAddAll = True
        Me.pikReminderTypes.AllowRemoveAll = True
        Me.pikReminderTypes.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikReminderTypes.AvailableIDColumn = -9999
        Me.pikReminderTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikReminderTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikReminderTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikReminderTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikReminderTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikReminderTypes.FilterSelected = "Selected = 1"
        Me.pikReminderTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikReminderTypes.Items = Nothing
        Me.pikReminderTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikReminderTypes.LockSelection = False
        Me.pikReminderTypes.Name = "pikReminderTypes"
        Me.pikReminderTypes.NonNumericIDColumn = False
        Me.pikReminderTypes.PreSelectedHeaderText = Nothing
        Me.pikReminderTypes.PreSelectedItemsSelectable = False
        Me.pikReminderTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikReminderTypes.RoomFeatures = False
        Me.pikReminderTypes.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikReminderTypes.SelectedHeaderText = "Selected"
        Me.pikReminderTypes.SelectedIDColumn = -9999
        Me.pikReminderTypes.SequenceSelectedItems = False
        Me.pikReminderTypes.ShowInactive = False
        Me.pikReminderTypes.Size = New System.Drawing.Size(552, 268)
        Me.pikReminderTypes.TabIndex = 1
        '
        'frmEventTypeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 332)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(592, 313)
        Me.Name = "frmEventTypeEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Event Type"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlColors.ResumeLayout(False)
        Me.gbVirtual.ResumeLayout(False)
        Me.tabCommentTypes.ResumeLayout(False)
        Me.tabReminderTypes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
