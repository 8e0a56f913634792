Partial Class frmGroupTypeEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents tabCalculations As System.Windows.Forms.TabPage
    Friend WithEvents chkAvailableOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents pikCalculations As TELLERA.Common.Controls.Picker
    Friend WithEvents gbHoteling As System.Windows.Forms.GroupBox
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents cboFeature As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents cboPricingPlan As TELLERA.Common.Controls.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbHoteling = New System.Windows.Forms.GroupBox()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.cboFeature = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboPricingPlan = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.chkAvailableOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblGroupType = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabCalculations = New System.Windows.Forms.TabPage()
        Me.pikCalculations = New TELLERA.Common.Controls.Picker()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbHoteling.SuspendLayout()
        Me.tabCalculations.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabCalculations)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(483, 237)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(416, 253)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(333, 253)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'tabAudit
        '
        Me.tabAudit.Size = New System.Drawing.Size(488, 206)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 253)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(261, 253)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.gbHoteling)
        Me.tabDescription.Controls.Add(Me.cboPricingPlan)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.lblGroupType)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(475, 211)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Group Type"
        '
        'gbHoteling
        '
        Me.gbHoteling.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbHoteling.Controls.Add(Me.cboRoomType)
        Me.gbHoteling.Controls.Add(Me.lblRoomType)
        Me.gbHoteling.Controls.Add(Me.cboFeature)
        Me.gbHoteling.Controls.Add(Me.Label2)
        Me.gbHoteling.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbHoteling.Location = New System.Drawing.Point(3, 128)
        Me.gbHoteling.Name = "gbHoteling"
        Me.gbHoteling.Size = New System.Drawing.Size(469, 79)
        Me.gbHoteling.TabIndex = 3
        Me.gbHoteling.TabStop = False
        Me.gbHoteling.Text = "Hoteling"
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(117, 46)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(172, 21)
        Me.cboRoomType.TabIndex = 1
        Me.cboRoomType.Tag = ""
        Me.cboRoomType.ValueMember = "ID"
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoomType.Location = New System.Drawing.Point(5, 46)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(112, 20)
        Me.lblRoomType.TabIndex = 26
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFeature
        '
        Me.cboFeature.DisplayMember = "Description"
        Me.cboFeature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboFeature.InitialValueIsNothing = False
        Me.cboFeature.Location = New System.Drawing.Point(117, 19)
        Me.cboFeature.Name = "cboFeature"
        Me.cboFeature.PreventDropDown = False
        Me.cboFeature.SelectNothingFlag = False
        Me.cboFeature.Size = New System.Drawing.Size(172, 21)
        Me.cboFeature.TabIndex = 0
        Me.cboFeature.Tag = ""
        Me.cboFeature.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 20)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Feature:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPricingPlan
        '
        Me.cboPricingPlan.DisplayMember = "Description"
        Me.cboPricingPlan.InitialValueIsNothing = False
        Me.cboPricingPlan.Location = New System.Drawing.Point(120, 44)
        Me.cboPricingPlan.Name = "cboPricingPlan"
        Me.cboPricingPlan.PreventDropDown = False
        Me.cboPricingPlan.SelectNothingFlag = False
        Me.cboPricingPlan.Size = New System.Drawing.Size(172, 21)
        Me.cboPricingPlan.TabIndex = 1
        Me.cboPricingPlan.Tag = "DefaultPricingPlanID"
        Me.cboPricingPlan.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(8, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Default Pricing Plan:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAvailableOnWeb
        '
        Me.chkAvailableOnWeb.AutoEllipsis = True
        Me.chkAvailableOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAvailableOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAvailableOnWeb.Location = New System.Drawing.Point(6, 19)
        Me.chkAvailableOnWeb.Name = "chkAvailableOnWeb"
        Me.chkAvailableOnWeb.Size = New System.Drawing.Size(170, 24)
        Me.chkAvailableOnWeb.TabIndex = 0
        Me.chkAvailableOnWeb.Text = "Available to Everyday Users:"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.Location = New System.Drawing.Point(8, 16)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(112, 20)
        Me.lblGroupType.TabIndex = 10
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(120, 16)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(347, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabCalculations
        '
        Me.tabCalculations.Controls.Add(Me.pikCalculations)
        Me.tabCalculations.Location = New System.Drawing.Point(4, 22)
        Me.tabCalculations.Name = "tabCalculations"
        Me.tabCalculations.Size = New System.Drawing.Size(475, 216)
        Me.tabCalculations.TabIndex = 3
        Me.tabCalculations.Text = "Calculations"
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = False
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.AvailableColumnsVisible = CType(1, Short)
        Me.pikCalculations.AvailableIDColumn = -9999
        Me.pikCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCalculations.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCalculations.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCalculations.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCalculations.FilterSelected = "Selected = 1"
        Me.pikCalculations.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCalculations.Items = Nothing
        Me.pikCalculations.Location = New System.Drawing.Point(0, 0)
        Me.pikCalculations.LockSelection = False
        Me.pikCalculations.Name = "pikCalculations"
        Me.pikCalculations.PreSelectedHeaderText = Nothing
        Me.pikCalculations.PreSelectedItemsSelectable = False
        Me.pikCalculations.SelectedColumnsVisible = CType(1, Short)
        Me.pikCalculations.SelectedHeaderText = "Selected"
        Me.pikCalculations.SelectedIDColumn = -9999
        Me.pikCalculations.SequenceSelectedItems = False
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(475, 216)
        Me.pikCalculations.TabIndex = 0
        '
        'gbVirtual
        '
        Me.gbVirtual.Controls.Add(Me.chkAvailableOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 71)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(554, 51)
        Me.gbVirtual.TabIndex = 2
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'frmGroupTypeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(491, 280)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(507, 316)
        Me.Name = "frmGroupTypeEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Group Type"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbHoteling.ResumeLayout(False)
        Me.tabCalculations.ResumeLayout(False)
        Me.gbVirtual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
