<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRatePlanEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents cboCalculationType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabCalculations As System.Windows.Forms.TabPage
    Friend WithEvents tabRateSchedules As System.Windows.Forms.TabPage
    Friend WithEvents pikCalculations As TELLERA.Common.Controls.Picker
    Friend WithEvents dgvRateSchedules As TELLERA.Common.Controls.DataGridView


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRatePlanEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.cboCalculationType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabCalculations = New System.Windows.Forms.TabPage()
        Me.pikCalculations = New TELLERA.Common.Controls.Picker()
        Me.tabRateSchedules = New System.Windows.Forms.TabPage()
        Me.dgvRateSchedules = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabCalculations.SuspendLayout()
        Me.tabRateSchedules.SuspendLayout()
        CType(Me.dgvRateSchedules, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabCalculations)
        Me.tabItem.Controls.Add(Me.tabRateSchedules)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(568, 296)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(501, 312)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(418, 312)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(488, 206)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 312)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(346, 312)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.cboCalculationType)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(560, 270)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Pricing Plan"
        '
        'cboCalculationType
        '
        Me.cboCalculationType.DisplayMember = "Description"
        Me.cboCalculationType.InitialValueIsNothing = False
        Me.cboCalculationType.Location = New System.Drawing.Point(128, 40)
        Me.cboCalculationType.Name = "cboCalculationType"
        Me.cboCalculationType.PreventDropDown = False
        Me.cboCalculationType.SelectNothingFlag = False
        Me.cboCalculationType.Size = New System.Drawing.Size(176, 21)
        Me.cboCalculationType.TabIndex = 1
        Me.cboCalculationType.Tag = "RatePlanCalcType"
        Me.cboCalculationType.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Calculation Type:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Pricing Plan:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(128, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(288, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabCalculations
        '
        Me.tabCalculations.Controls.Add(Me.pikCalculations)
        Me.tabCalculations.Location = New System.Drawing.Point(4, 22)
        Me.tabCalculations.Name = "tabCalculations"
        Me.tabCalculations.Size = New System.Drawing.Size(560, 270)
        Me.tabCalculations.TabIndex = 3
        Me.tabCalculations.Text = "Calculations"
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = False
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.AvailableColumnsVisible = CType(1, Short)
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
        Me.pikCalculations.SelectedColumnsVisible = CType(1, Short)
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(560, 270)
        Me.pikCalculations.TabIndex = 0
        '
        'tabRateSchedules
        '
        Me.tabRateSchedules.Controls.Add(Me.dgvRateSchedules)
        Me.tabRateSchedules.Location = New System.Drawing.Point(4, 22)
        Me.tabRateSchedules.Name = "tabRateSchedules"
        Me.tabRateSchedules.Size = New System.Drawing.Size(560, 270)
        Me.tabRateSchedules.TabIndex = 4
        Me.tabRateSchedules.Text = "Rate Schedules"
        '
        'dgvRateSchedules
        '
        Me.dgvRateSchedules.AllowUserToAddRows = False
        Me.dgvRateSchedules.AllowUserToDeleteRows = False
        Me.dgvRateSchedules.AllowUserToOrderColumns = True
        Me.dgvRateSchedules.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvRateSchedules.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRateSchedules.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRateSchedules.ColorColumnWidth = 0!
        Me.dgvRateSchedules.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRateSchedules.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRateSchedules.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRateSchedules.ColumnsSaved = False
        Me.dgvRateSchedules.ColumnsVisible = CType(2, Short)
        Me.dgvRateSchedules.DateColumns = CType(resources.GetObject("dgvRateSchedules.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.DateFormat = Nothing
        Me.dgvRateSchedules.DecimalColumns = CType(resources.GetObject("dgvRateSchedules.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRateSchedules.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRateSchedules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRateSchedules.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvRateSchedules.FrozenColumns = CType(resources.GetObject("dgvRateSchedules.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.GroupBrowse = False
        Me.dgvRateSchedules.HiddenColumns = CType(resources.GetObject("dgvRateSchedules.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.Location = New System.Drawing.Point(0, 0)
        Me.dgvRateSchedules.MoneyColumns = CType(resources.GetObject("dgvRateSchedules.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.Name = "dgvRateSchedules"
        Me.dgvRateSchedules.Navigator = False
        Me.dgvRateSchedules.NavigatorNode = Nothing
        Me.dgvRateSchedules.Notifications = False
        Me.dgvRateSchedules.PercentColumns = CType(resources.GetObject("dgvRateSchedules.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.PickerName = Nothing
        Me.dgvRateSchedules.ReadOnly = True
        Me.dgvRateSchedules.RowHeadersVisible = False
        Me.dgvRateSchedules.SaveColumns = True
        Me.dgvRateSchedules.SelectFirstRow = False
        Me.dgvRateSchedules.SelectFirstRowValue = -9999
        Me.dgvRateSchedules.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRateSchedules.Size = New System.Drawing.Size(560, 270)
        Me.dgvRateSchedules.TabIndex = 1
        Me.dgvRateSchedules.TimeColumns = CType(resources.GetObject("dgvRateSchedules.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRateSchedules.TimeFormat = Nothing
        Me.dgvRateSchedules.WeekdayColumns = CType(resources.GetObject("dgvRateSchedules.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmRatePlanEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 339)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(520, 311)
        Me.Name = "frmRatePlanEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Pricing Plan"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabCalculations.ResumeLayout(False)
        Me.tabRateSchedules.ResumeLayout(False)
        CType(Me.dgvRateSchedules, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
