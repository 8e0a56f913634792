<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOBBEVOOnlyLicenseKeys
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOBBEVOOnlyLicenseKeys))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvLicenseKeys = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.numUserLimit = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numBuildingLimit = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.numTimeZoneLimit = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.numCategoryTypeLimit = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.numWebProcessTemplateLimit = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.numWebUserLimit = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvLicenseKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvLicenseKeys
        '
        Me.dgvLicenseKeys.AllowUserToAddRows = False
        Me.dgvLicenseKeys.AllowUserToDeleteRows = False
        Me.dgvLicenseKeys.AllowUserToOrderColumns = True
        Me.dgvLicenseKeys.AllowUserToResizeRows = False
        Me.dgvLicenseKeys.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvLicenseKeys.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvLicenseKeys.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvLicenseKeys.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvLicenseKeys.CheckBoxes = True
        Me.dgvLicenseKeys.ColorColumnWidth = 0.0!
        Me.dgvLicenseKeys.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLicenseKeys.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvLicenseKeys.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLicenseKeys.ColumnsSaved = False
        Me.dgvLicenseKeys.ColumnsVisible = 2
        Me.dgvLicenseKeys.DateColumns = CType(resources.GetObject("dgvLicenseKeys.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.DateFormat = Nothing
        Me.dgvLicenseKeys.DecimalColumns = CType(resources.GetObject("dgvLicenseKeys.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLicenseKeys.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvLicenseKeys.FrozenColumns = CType(resources.GetObject("dgvLicenseKeys.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.GroupBrowse = False
        Me.dgvLicenseKeys.HiddenColumns = CType(resources.GetObject("dgvLicenseKeys.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.IDColumn = 2
        Me.dgvLicenseKeys.IgnoreSpecialColumns = False
        Me.dgvLicenseKeys.Location = New System.Drawing.Point(12, 12)
        Me.dgvLicenseKeys.MoneyColumns = CType(resources.GetObject("dgvLicenseKeys.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.Name = "dgvLicenseKeys"
        Me.dgvLicenseKeys.Navigator = False
        Me.dgvLicenseKeys.NavigatorNode = Nothing
        Me.dgvLicenseKeys.Notifications = False
        Me.dgvLicenseKeys.PercentColumns = CType(resources.GetObject("dgvLicenseKeys.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.PickerName = Nothing
        Me.dgvLicenseKeys.ReadOnly = True
        Me.dgvLicenseKeys.RowHeadersVisible = False
        Me.dgvLicenseKeys.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvLicenseKeys.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvLicenseKeys.RowTemplate.Height = 19
        Me.dgvLicenseKeys.SaveColumns = True
        Me.dgvLicenseKeys.SelectFirstRow = False
        Me.dgvLicenseKeys.SelectFirstRowValue = -9999
        Me.dgvLicenseKeys.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLicenseKeys.Size = New System.Drawing.Size(321, 248)
        Me.dgvLicenseKeys.StandardTab = True
        Me.dgvLicenseKeys.SubduedColumns = CType(resources.GetObject("dgvLicenseKeys.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.TabIndex = 0
        Me.dgvLicenseKeys.TimeColumns = CType(resources.GetObject("dgvLicenseKeys.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvLicenseKeys.TimeFormat = Nothing
        Me.dgvLicenseKeys.WeekdayColumns = CType(resources.GetObject("dgvLicenseKeys.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(12, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "User Limit:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numUserLimit
        '
        Me.numUserLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numUserLimit.DecimalPlaces = 0
        Me.numUserLimit.DefaultValue = 0.0R
        Me.numUserLimit.Location = New System.Drawing.Point(192, 267)
        Me.numUserLimit.MaximumValue = 999999.0R
        Me.numUserLimit.MinimumValue = 0.0R
        Me.numUserLimit.Name = "numUserLimit"
        Me.numUserLimit.Nullable = False
        Me.numUserLimit.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numUserLimit.Size = New System.Drawing.Size(100, 20)
        Me.numUserLimit.TabIndex = 2
        Me.numUserLimit.Text = "0"
        Me.numUserLimit.Value = 0.0R
        '
        'numBuildingLimit
        '
        Me.numBuildingLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numBuildingLimit.DecimalPlaces = 0
        Me.numBuildingLimit.DefaultValue = 0.0R
        Me.numBuildingLimit.Location = New System.Drawing.Point(192, 293)
        Me.numBuildingLimit.MaximumValue = 999999.0R
        Me.numBuildingLimit.MinimumValue = 0.0R
        Me.numBuildingLimit.Name = "numBuildingLimit"
        Me.numBuildingLimit.Nullable = False
        Me.numBuildingLimit.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numBuildingLimit.Size = New System.Drawing.Size(100, 20)
        Me.numBuildingLimit.TabIndex = 4
        Me.numBuildingLimit.Text = "0"
        Me.numBuildingLimit.Value = 0.0R
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Building Limit:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numTimeZoneLimit
        '
        Me.numTimeZoneLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numTimeZoneLimit.DecimalPlaces = 0
        Me.numTimeZoneLimit.DefaultValue = 0.0R
        Me.numTimeZoneLimit.Location = New System.Drawing.Point(192, 319)
        Me.numTimeZoneLimit.MaximumValue = 999999.0R
        Me.numTimeZoneLimit.MinimumValue = 0.0R
        Me.numTimeZoneLimit.Name = "numTimeZoneLimit"
        Me.numTimeZoneLimit.Nullable = False
        Me.numTimeZoneLimit.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numTimeZoneLimit.Size = New System.Drawing.Size(100, 20)
        Me.numTimeZoneLimit.TabIndex = 6
        Me.numTimeZoneLimit.Text = "0"
        Me.numTimeZoneLimit.Value = 0.0R
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(12, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Time Zone Limit:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCategoryTypeLimit
        '
        Me.numCategoryTypeLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numCategoryTypeLimit.DecimalPlaces = 0
        Me.numCategoryTypeLimit.DefaultValue = 0.0R
        Me.numCategoryTypeLimit.Location = New System.Drawing.Point(192, 345)
        Me.numCategoryTypeLimit.MaximumValue = 999999.0R
        Me.numCategoryTypeLimit.MinimumValue = 0.0R
        Me.numCategoryTypeLimit.Name = "numCategoryTypeLimit"
        Me.numCategoryTypeLimit.Nullable = False
        Me.numCategoryTypeLimit.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numCategoryTypeLimit.Size = New System.Drawing.Size(100, 20)
        Me.numCategoryTypeLimit.TabIndex = 8
        Me.numCategoryTypeLimit.Text = "0"
        Me.numCategoryTypeLimit.Value = 0.0R
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(12, 348)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Category By Category Type Limit:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numWebProcessTemplateLimit
        '
        Me.numWebProcessTemplateLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numWebProcessTemplateLimit.DecimalPlaces = 0
        Me.numWebProcessTemplateLimit.DefaultValue = 0.0R
        Me.numWebProcessTemplateLimit.Location = New System.Drawing.Point(192, 371)
        Me.numWebProcessTemplateLimit.MaximumValue = 999999.0R
        Me.numWebProcessTemplateLimit.MinimumValue = 0.0R
        Me.numWebProcessTemplateLimit.Name = "numWebProcessTemplateLimit"
        Me.numWebProcessTemplateLimit.Nullable = False
        Me.numWebProcessTemplateLimit.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numWebProcessTemplateLimit.Size = New System.Drawing.Size(100, 20)
        Me.numWebProcessTemplateLimit.TabIndex = 10
        Me.numWebProcessTemplateLimit.Text = "0"
        Me.numWebProcessTemplateLimit.Value = 0.0R
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(12, 374)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Web Process Template Limit:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numWebUserLimit
        '
        Me.numWebUserLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numWebUserLimit.DecimalPlaces = 0
        Me.numWebUserLimit.DefaultValue = 0.0R
        Me.numWebUserLimit.Location = New System.Drawing.Point(192, 397)
        Me.numWebUserLimit.MaximumValue = 9999999.0R
        Me.numWebUserLimit.MinimumValue = 0.0R
        Me.numWebUserLimit.Name = "numWebUserLimit"
        Me.numWebUserLimit.Nullable = False
        Me.numWebUserLimit.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numWebUserLimit.Size = New System.Drawing.Size(100, 20)
        Me.numWebUserLimit.TabIndex = 12
        Me.numWebUserLimit.Text = "0"
        Me.numWebUserLimit.Value = 0.0R
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(12, 400)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Everyday User Limit:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(258, 442)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(177, 442)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(12, 433)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(321, 2)
        Me.Label7.TabIndex = 15
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOBBEVOOnlyLicenseKeys
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(345, 477)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.numWebUserLimit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.numWebProcessTemplateLimit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.numCategoryTypeLimit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.numTimeZoneLimit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numBuildingLimit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numUserLimit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvLicenseKeys)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(361, 515)
        Me.Name = "frmOBBEVOOnlyLicenseKeys"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "License Keys (OBBEVO Only)"
        CType(Me.dgvLicenseKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvLicenseKeys As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents numUserLimit As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numBuildingLimit As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents numTimeZoneLimit As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents numCategoryTypeLimit As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents numWebProcessTemplateLimit As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents numWebUserLimit As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
End Class
