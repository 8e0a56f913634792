<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationWizardTemplateEdit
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
    Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizardTemplateEdit))
    Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.tabDescription = New System.Windows.Forms.TabPage()
    Me.chkVideoConference = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.numNumberOfDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.lblNumberOfDays = New TELLERA.Common.Controls.Label()
    Me.chkPromptForDate = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.tabDefaults = New System.Windows.Forms.TabPage()
    Me.dgvDefaults = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.pnlControls = New System.Windows.Forms.Panel()
    Me.btnEdit = New TELLERA.Common.Controls.Button()
    Me.tabFeatures = New System.Windows.Forms.TabPage()
    Me.pikFeatures = New TELLERA.Common.Controls.Picker()
    Me.tabUDFs = New System.Windows.Forms.TabPage()
    Me.pikUDFs = New TELLERA.Common.Controls.Picker()
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    Me.tabDefaults.SuspendLayout()
    CType(Me.dgvDefaults, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlControls.SuspendLayout()
    Me.tabFeatures.SuspendLayout()
    Me.tabUDFs.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.Controls.Add(Me.tabDefaults)
    Me.tabItem.Controls.Add(Me.tabFeatures)
    Me.tabItem.Controls.Add(Me.tabUDFs)
    '
    'tabAudit
    '
    Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.chkVideoConference)
    Me.tabDescription.Controls.Add(Me.numNumberOfDays)
    Me.tabDescription.Controls.Add(Me.lblNumberOfDays)
    Me.tabDescription.Controls.Add(Me.chkPromptForDate)
    Me.tabDescription.Controls.Add(Me.txtDescription)
    Me.tabDescription.Controls.Add(Me.Label1)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(560, 272)
    Me.tabDescription.TabIndex = 0
    Me.tabDescription.Text = "Reservation Wizard Template"
    Me.tabDescription.UseVisualStyleBackColor = True
    '
    'chkVideoConference
    '
    Me.chkVideoConference.AutoEllipsis = True
    Me.chkVideoConference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkVideoConference.Location = New System.Drawing.Point(12, 94)
    Me.chkVideoConference.Name = "chkVideoConference"
    Me.chkVideoConference.Size = New System.Drawing.Size(158, 24)
    Me.chkVideoConference.TabIndex = 3
    Me.chkVideoConference.Text = "Video Conference:"
    Me.chkVideoConference.UseVisualStyleBackColor = True
    '
    'numNumberOfDays
    '
    Me.numNumberOfDays.DecimalPlaces = 0
    Me.numNumberOfDays.DefaultValue = 0.0R
    Me.numNumberOfDays.Location = New System.Drawing.Point(156, 68)
    Me.numNumberOfDays.MaximumValue = 999999.0R
    Me.numNumberOfDays.MinimumValue = 0.0R
    Me.numNumberOfDays.Name = "numNumberOfDays"
    Me.numNumberOfDays.Nullable = False
    Me.numNumberOfDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numNumberOfDays.Size = New System.Drawing.Size(73, 20)
    Me.numNumberOfDays.TabIndex = 2
    Me.numNumberOfDays.Text = "0"
    Me.numNumberOfDays.Value = 0.0R
    '
    'lblNumberOfDays
    '
    Me.lblNumberOfDays.AutoEllipsis = True
    Me.lblNumberOfDays.AutoSize = True
    Me.lblNumberOfDays.HighlightBorder = False
    Me.lblNumberOfDays.Location = New System.Drawing.Point(13, 71)
    Me.lblNumberOfDays.Name = "lblNumberOfDays"
    Me.lblNumberOfDays.Size = New System.Drawing.Size(137, 13)
    Me.lblNumberOfDays.TabIndex = 2
    Me.lblNumberOfDays.Text = "Number Of Days To Select:"
    Me.lblNumberOfDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkPromptForDate
    '
    Me.chkPromptForDate.AutoEllipsis = True
    Me.chkPromptForDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkPromptForDate.Location = New System.Drawing.Point(12, 38)
    Me.chkPromptForDate.Name = "chkPromptForDate"
    Me.chkPromptForDate.Size = New System.Drawing.Size(158, 24)
    Me.chkPromptForDate.TabIndex = 1
    Me.chkPromptForDate.Text = "Prompt For Date:"
    Me.chkPromptForDate.UseVisualStyleBackColor = True
    '
    'txtDescription
    '
    Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDescription.Location = New System.Drawing.Point(156, 12)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
    Me.txtDescription.Size = New System.Drawing.Size(386, 20)
    Me.txtDescription.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.AutoSize = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(13, 15)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(63, 13)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "Description:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'tabDefaults
    '
    Me.tabDefaults.Controls.Add(Me.dgvDefaults)
    Me.tabDefaults.Controls.Add(Me.pnlControls)
    Me.tabDefaults.Location = New System.Drawing.Point(4, 22)
    Me.tabDefaults.Name = "tabDefaults"
    Me.tabDefaults.Size = New System.Drawing.Size(560, 272)
    Me.tabDefaults.TabIndex = 1
    Me.tabDefaults.Text = "Defaults"
    Me.tabDefaults.UseVisualStyleBackColor = True
    '
    'dgvDefaults
    '
    Me.dgvDefaults.AllowUserToAddRows = False
    Me.dgvDefaults.AllowUserToDeleteRows = False
    Me.dgvDefaults.AllowUserToOrderColumns = True
    Me.dgvDefaults.AllowUserToResizeRows = False
    Me.dgvDefaults.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvDefaults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvDefaults.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvDefaults.CheckBoxes = False
    Me.dgvDefaults.ColorColumnWidth = 0!
    Me.dgvDefaults.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvDefaults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle65
    Me.dgvDefaults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvDefaults.ColumnsSaved = False
    Me.dgvDefaults.ColumnsVisible = 2
    Me.dgvDefaults.DateColumns = CType(resources.GetObject("dgvDefaults.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.DateFormat = Nothing
    Me.dgvDefaults.DecimalColumns = CType(resources.GetObject("dgvDefaults.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.DecimalPlaces = 2
    DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvDefaults.DefaultCellStyle = DataGridViewCellStyle66
    Me.dgvDefaults.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvDefaults.FrozenColumns = CType(resources.GetObject("dgvDefaults.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.GroupBrowse = False
    Me.dgvDefaults.HiddenColumns = CType(resources.GetObject("dgvDefaults.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.IDColumn = 2
    Me.dgvDefaults.IgnoreSpecialColumns = False
    Me.dgvDefaults.Location = New System.Drawing.Point(0, 0)
    Me.dgvDefaults.MoneyColumns = CType(resources.GetObject("dgvDefaults.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.MultiSelect = False
    Me.dgvDefaults.Name = "dgvDefaults"
    Me.dgvDefaults.Navigator = False
    Me.dgvDefaults.NavigatorNode = Nothing
    Me.dgvDefaults.Notifications = False
    Me.dgvDefaults.PercentColumns = CType(resources.GetObject("dgvDefaults.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.PickerName = Nothing
    Me.dgvDefaults.ReadOnly = True
    Me.dgvDefaults.RowHeadersVisible = False
    Me.dgvDefaults.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvDefaults.RowsDefaultCellStyle = DataGridViewCellStyle67
    Me.dgvDefaults.RowTemplate.Height = 19
    Me.dgvDefaults.SaveColumns = True
    Me.dgvDefaults.SelectFirstRow = False
    Me.dgvDefaults.SelectFirstRowValue = -9999
    Me.dgvDefaults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvDefaults.Size = New System.Drawing.Size(457, 272)
    Me.dgvDefaults.StandardTab = True
    Me.dgvDefaults.SubduedColumns = CType(resources.GetObject("dgvDefaults.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.TabIndex = 1
    Me.dgvDefaults.TimeColumns = CType(resources.GetObject("dgvDefaults.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvDefaults.TimeFormat = Nothing
    Me.dgvDefaults.WeekdayColumns = CType(resources.GetObject("dgvDefaults.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'pnlControls
    '
    Me.pnlControls.Controls.Add(Me.btnEdit)
    Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Right
    Me.pnlControls.Location = New System.Drawing.Point(457, 0)
    Me.pnlControls.Name = "pnlControls"
    Me.pnlControls.Size = New System.Drawing.Size(103, 272)
    Me.pnlControls.TabIndex = 0
    '
    'btnEdit
    '
    Me.btnEdit.AutoEllipsis = True
    Me.btnEdit.Location = New System.Drawing.Point(14, 3)
    Me.btnEdit.Name = "btnEdit"
    Me.btnEdit.Size = New System.Drawing.Size(75, 23)
    Me.btnEdit.TabIndex = 0
    Me.btnEdit.Text = "&Edit"
    Me.btnEdit.UseVisualStyleBackColor = True
    '
    'tabFeatures
    '
    Me.tabFeatures.Controls.Add(Me.pikFeatures)
    Me.tabFeatures.Location = New System.Drawing.Point(4, 22)
    Me.tabFeatures.Name = "tabFeatures"
    Me.tabFeatures.Size = New System.Drawing.Size(560, 272)
    Me.tabFeatures.TabIndex = 2
    Me.tabFeatures.Text = "Features"
    Me.tabFeatures.UseVisualStyleBackColor = True
    '
    'pikFeatures
    '
    Me.pikFeatures.AllowAddAll = True
    Me.pikFeatures.AllowRemoveAll = True
    Me.pikFeatures.AvailableColumnsVisible = 1
    Me.pikFeatures.AvailableIDColumn = -9999
    Me.pikFeatures.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikFeatures.FilterAddAll = "Selected <> 2"
    Me.pikFeatures.FilterAvailable = "Selected = 0"
    Me.pikFeatures.FilterPreselected = "Selected = 2"
    Me.pikFeatures.FilterRemoveAll = "Selected <> 2"
    Me.pikFeatures.FilterSelected = "Selected = 1"
    Me.pikFeatures.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikFeatures.Items = Nothing
    Me.pikFeatures.Location = New System.Drawing.Point(0, 0)
    Me.pikFeatures.LockSelection = False
    Me.pikFeatures.Name = "pikFeatures"
    Me.pikFeatures.NonNumericIDColumn = False
    Me.pikFeatures.PreSelectedHeaderText = Nothing
    Me.pikFeatures.PreSelectedItemsSelectable = False
    Me.pikFeatures.PreSelectedItemsUnselectableOnly = False
    Me.pikFeatures.RoomFeatures = False
    Me.pikFeatures.SelectedColumnsVisible = 1
    Me.pikFeatures.SelectedHeaderText = "Selected"
    Me.pikFeatures.SelectedIDColumn = -9999
    Me.pikFeatures.SequenceSelectedItems = False
    Me.pikFeatures.ShowInactive = False
    Me.pikFeatures.Size = New System.Drawing.Size(560, 272)
    Me.pikFeatures.TabIndex = 0
    '
    'tabUDFs
    '
    Me.tabUDFs.Controls.Add(Me.pikUDFs)
    Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
    Me.tabUDFs.Name = "tabUDFs"
    Me.tabUDFs.Size = New System.Drawing.Size(560, 272)
    Me.tabUDFs.TabIndex = 3
    Me.tabUDFs.Text = "User Defined Fields"
    Me.tabUDFs.UseVisualStyleBackColor = True
    '
    'pikUDFs
    '
    Me.pikUDFs.AllowAddAll = True
    Me.pikUDFs.AllowRemoveAll = True
    Me.pikUDFs.AvailableColumnsVisible = 1
    Me.pikUDFs.AvailableIDColumn = -9999
    Me.pikUDFs.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikUDFs.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikUDFs.FilterRemoveAll = "Selected <> 2"
    Me.pikUDFs.FilterSelected = "Selected = 1"
    Me.pikUDFs.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikUDFs.Items = Nothing
    Me.pikUDFs.Location = New System.Drawing.Point(0, 0)
    Me.pikUDFs.LockSelection = False
    Me.pikUDFs.Name = "pikUDFs"
    Me.pikUDFs.NonNumericIDColumn = False
    Me.pikUDFs.PreSelectedHeaderText = Nothing
    Me.pikUDFs.PreSelectedItemsSelectable = False
    Me.pikUDFs.PreSelectedItemsUnselectableOnly = False
    Me.pikUDFs.RoomFeatures = False
    Me.pikUDFs.SelectedColumnsVisible = 1
    Me.pikUDFs.SelectedHeaderText = "Selected"
    Me.pikUDFs.SelectedIDColumn = -9999
    Me.pikUDFs.SequenceSelectedItems = False
    Me.pikUDFs.ShowInactive = False
    Me.pikUDFs.Size = New System.Drawing.Size(560, 272)
    Me.pikUDFs.TabIndex = 0
    '
    'frmReservationWizardTemplateEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(584, 341)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.Name = "frmReservationWizardTemplateEdit"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.ShowInActiveCheckBox = True
    Me.Text = "Reservation Wizard Template"
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    Me.tabDefaults.ResumeLayout(False)
    CType(Me.dgvDefaults, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlControls.ResumeLayout(False)
    Me.tabFeatures.ResumeLayout(False)
    Me.tabUDFs.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents tabDescription As System.Windows.Forms.TabPage
  Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents tabDefaults As System.Windows.Forms.TabPage
  Friend WithEvents pnlControls As System.Windows.Forms.Panel
  Friend WithEvents dgvDefaults As TELLERA.Common.Controls.DataGridView
  Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
  Friend WithEvents chkPromptForDate As TELLERA.Common.Controls.CheckBox
  Friend WithEvents numNumberOfDays As TELLERA.Common.Controls.NumericTextBox
  Friend WithEvents lblNumberOfDays As TELLERA.Common.Controls.Label
  Friend WithEvents tabFeatures As TabPage
  Friend WithEvents pikFeatures As Common.Controls.Picker
  Friend WithEvents tabUDFs As TabPage
  Friend WithEvents pikUDFs As Common.Controls.Picker
  Friend WithEvents chkVideoConference As Common.Controls.CheckBox
End Class
