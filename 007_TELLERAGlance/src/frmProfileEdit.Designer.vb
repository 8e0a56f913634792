<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileEdit
    Inherits EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfileEdit))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabRooms = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Glance.RoomPicker()
        Me.tabSettings = New System.Windows.Forms.TabPage()
        Me.dgvSettings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.tmrSetDisplayValues = New System.Windows.Forms.Timer(Me.components)
        Me.tabEventTypes = New System.Windows.Forms.TabPage()
        Me.pikEventTypes = New TELLERA.Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        CType(Me.dgvSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Controls.Add(Me.tabEventTypes)
        Me.tabItem.Controls.Add(Me.tabSettings)
        Me.tabItem.Size = New System.Drawing.Size(639, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(572, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(489, 310)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(417, 310)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(631, 268)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Profile"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(126, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(502, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Profile:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRooms.Size = New System.Drawing.Size(631, 268)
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
        Me.rpRooms.Location = New System.Drawing.Point(3, 3)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = False
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(625, 262)
        Me.rpRooms.TabIndex = 0
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.dgvSettings)
        Me.tabSettings.Controls.Add(Me.Panel1)
        Me.tabSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Size = New System.Drawing.Size(631, 268)
        Me.tabSettings.TabIndex = 2
        Me.tabSettings.Text = "Settings"
        Me.tabSettings.UseVisualStyleBackColor = True
        '
        'dgvSettings
        '
        Me.dgvSettings.AllowUserToAddRows = False
        Me.dgvSettings.AllowUserToDeleteRows = False
        Me.dgvSettings.AllowUserToOrderColumns = True
        Me.dgvSettings.AllowUserToResizeRows = False
        Me.dgvSettings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSettings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSettings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSettings.CheckBoxes = False
        Me.dgvSettings.ColorColumnWidth = 0.0!
        Me.dgvSettings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSettings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSettings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSettings.ColumnsSaved = False
        Me.dgvSettings.ColumnsVisible = 4
        Me.dgvSettings.DateColumns = CType(resources.GetObject("dgvSettings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.DateFormat = Nothing
        Me.dgvSettings.DecimalColumns = CType(resources.GetObject("dgvSettings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSettings.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSettings.FrozenColumns = CType(resources.GetObject("dgvSettings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.GroupBrowse = False
        Me.dgvSettings.HiddenColumns = CType(resources.GetObject("dgvSettings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.IDColumn = 3
        Me.dgvSettings.IgnoreSpecialColumns = False
        Me.dgvSettings.Location = New System.Drawing.Point(0, 0)
        Me.dgvSettings.MoneyColumns = CType(resources.GetObject("dgvSettings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.MultiSelect = False
        Me.dgvSettings.Name = "dgvSettings"
        Me.dgvSettings.Navigator = False
        Me.dgvSettings.NavigatorNode = Nothing
        Me.dgvSettings.Notifications = False
        Me.dgvSettings.PercentColumns = CType(resources.GetObject("dgvSettings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.PickerName = Nothing
        Me.dgvSettings.ReadOnly = True
        Me.dgvSettings.RowHeadersVisible = False
        Me.dgvSettings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSettings.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSettings.RowTemplate.Height = 19
        Me.dgvSettings.SaveColumns = True
        Me.dgvSettings.SelectFirstRow = False
        Me.dgvSettings.SelectFirstRowValue = -9999
        Me.dgvSettings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSettings.Size = New System.Drawing.Size(543, 268)
        Me.dgvSettings.StandardTab = True
        Me.dgvSettings.SubduedColumns = CType(resources.GetObject("dgvSettings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.TabIndex = 1
        Me.dgvSettings.TimeColumns = CType(resources.GetObject("dgvSettings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSettings.TimeFormat = Nothing
        Me.dgvSettings.WeekdayColumns = CType(resources.GetObject("dgvSettings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnReset)
        Me.Panel1.Controls.Add(Me.btnEdit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(543, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 268)
        Me.Panel1.TabIndex = 0
        '
        'btnReset
        '
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.Location = New System.Drawing.Point(6, 28)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 1
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(6, 3)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'tmrSetDisplayValues
        '
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Controls.Add(Me.pikEventTypes)
        Me.tabEventTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabEventTypes.Name = "tabEventTypes"
        Me.tabEventTypes.Size = New System.Drawing.Size(631, 268)
        Me.tabEventTypes.TabIndex = 3
        Me.tabEventTypes.Text = "Editable Event Types"
        Me.tabEventTypes.UseVisualStyleBackColor = True
        '
        'pikEventTypes
        '
        Me.pikEventTypes.AllowAddAll = True
        Me.pikEventTypes.AllowRemoveAll = True
        Me.pikEventTypes.AvailableColumnsVisible = 1
        Me.pikEventTypes.AvailableIDColumn = -9999
        Me.pikEventTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikEventTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikEventTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikEventTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikEventTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikEventTypes.FilterSelected = "Selected = 1"
        Me.pikEventTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikEventTypes.Items = Nothing
        Me.pikEventTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikEventTypes.LockSelection = False
        Me.pikEventTypes.Name = "pikEventTypes"
        Me.pikEventTypes.NonNumericIDColumn = False
        Me.pikEventTypes.PreSelectedHeaderText = Nothing
        Me.pikEventTypes.PreSelectedItemsSelectable = False
        Me.pikEventTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikEventTypes.RoomFeatures = False
        Me.pikEventTypes.SelectedColumnsVisible = 1
        Me.pikEventTypes.SelectedHeaderText = "Selected"
        Me.pikEventTypes.SelectedIDColumn = -9999
        Me.pikEventTypes.SequenceSelectedItems = False
        Me.pikEventTypes.ShowInactive = False
        Me.pikEventTypes.Size = New System.Drawing.Size(631, 268)
        Me.pikEventTypes.TabIndex = 0
        '
        'frmProfileEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(655, 336)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(671, 375)
        Me.Name = "frmProfileEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Profile"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabRooms.ResumeLayout(False)
        Me.tabSettings.ResumeLayout(False)
        CType(Me.dgvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As TELLERA.Glance.RoomPicker
    Friend WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents dgvSettings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnReset As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents tmrSetDisplayValues As System.Windows.Forms.Timer
    Friend WithEvents tabEventTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikEventTypes As TELLERA.Common.Controls.Picker
End Class
