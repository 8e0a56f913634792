<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewEdit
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
    Friend WithEvents txtDescription As Common.Controls.RichTextBox
    Friend WithEvents txtNotes As Common.Controls.RichTextBox
    Friend WithEvents lblNotes As Common.Controls.Label
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents tabBuilding As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As Common.Controls.RoomPicker
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisplayOnWeb As Common.Controls.CheckBox
    Friend WithEvents pikBuildings As TELLERA.Common.Controls.Picker
    Friend WithEvents lblDescription As TELLERA.Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.gbVirtual = New System.Windows.Forms.GroupBox
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblNotes = New TELLERA.Common.Controls.Label
        Me.lblDescription = New TELLERA.Common.Controls.Label
        Me.tabRooms = New System.Windows.Forms.TabPage
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker
        Me.tabBuilding = New System.Windows.Forms.TabPage
        Me.pikBuildings = New TELLERA.Common.Controls.Picker
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabBuilding.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Controls.Add(Me.tabBuilding)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(754, 411)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 427)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 427)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(672, 423)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 427)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 427)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.lblNotes)
        Me.tabDescription.Controls.Add(Me.lblDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 385)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "View"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 325)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(740, 56)
        Me.gbVirtual.TabIndex = 2
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(4, 19)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(169, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Available to Everyday Users:"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(120, 32)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(618, 287)
        Me.txtNotes.TabIndex = 1
        Me.txtNotes.Tag = "Notes"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(120, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(618, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(4, 32)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(100, 20)
        Me.lblNotes.TabIndex = 9
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescription
        '
        Me.lblDescription.AutoEllipsis = True
        Me.lblDescription.HighlightBorder = False
        Me.lblDescription.Location = New System.Drawing.Point(4, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(100, 20)
        Me.lblDescription.TabIndex = 7
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Size = New System.Drawing.Size(746, 385)
        Me.tabRooms.TabIndex = 3
        Me.tabRooms.Text = "Rooms"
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
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.BuildingArea
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 385)
        Me.rpRooms.TabIndex = 3
        Me.rpRooms.Tag = "Rooms"
        '
        'tabBuilding
        '
        Me.tabBuilding.Controls.Add(Me.pikBuildings)
        Me.tabBuilding.Location = New System.Drawing.Point(4, 22)
        Me.tabBuilding.Name = "tabBuilding"
        Me.tabBuilding.Size = New System.Drawing.Size(746, 385)
        Me.tabBuilding.TabIndex = 4
        Me.tabBuilding.Text = "Buildings"
        '
        'pikBuildings
        '
        Me.pikBuildings.AllowAddAll = False
        Me.pikBuildings.AllowRemoveAll = True
        Me.pikBuildings.AvailableColumnsVisible = 1
        Me.pikBuildings.AvailableIDColumn = -9999
        Me.pikBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikBuildings.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikBuildings.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikBuildings.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikBuildings.FilterSelected = "Selected = 1"
        Me.pikBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikBuildings.Items = Nothing
        Me.pikBuildings.Location = New System.Drawing.Point(0, 0)
        Me.pikBuildings.LockSelection = False
        Me.pikBuildings.Name = "pikBuildings"
        Me.pikBuildings.NonNumericIDColumn = False
        Me.pikBuildings.PreSelectedHeaderText = Nothing
        Me.pikBuildings.PreSelectedItemsSelectable = False
        Me.pikBuildings.PreSelectedItemsUnselectableOnly = False
        Me.pikBuildings.RoomFeatures = False
        Me.pikBuildings.SelectedColumnsVisible = 1
        Me.pikBuildings.SelectedHeaderText = "Selected"
        Me.pikBuildings.SelectedIDColumn = -9999
        Me.pikBuildings.SequenceSelectedItems = False
        Me.pikBuildings.ShowInactive = False
        Me.pikBuildings.Size = New System.Drawing.Size(746, 385)
        Me.pikBuildings.TabIndex = 0
        '
        'frmViewEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 453)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 489)
        Me.Name = "frmViewEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "View"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.tabRooms.ResumeLayout(False)
        Me.tabBuilding.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
