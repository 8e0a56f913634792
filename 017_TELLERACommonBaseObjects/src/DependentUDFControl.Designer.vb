<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DependentUDFControl
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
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
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DependentUDFControl))
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.pnlMultiSelect = New System.Windows.Forms.Panel()
		Me.dgvPicker = New TELLERA.Common.Controls.DataGridView(Me.components)
		Me.pnlDate = New System.Windows.Forms.Panel()
		Me.calFieldValue = New TELLERA.Common.Controls.CalendarDropDown()
		Me.pnlNumber = New System.Windows.Forms.Panel()
		Me.txtFieldValueNumeric = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.pnlText = New System.Windows.Forms.Panel()
		Me.txtFieldValue = New System.Windows.Forms.TextBox()
		Me.pnlComboBox = New System.Windows.Forms.Panel()
		Me.cboFieldValue = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.lblField = New TELLERA.Common.Controls.Label()
		Me.pnlMultiSelect.SuspendLayout()
		CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlDate.SuspendLayout()
		Me.pnlNumber.SuspendLayout()
		Me.pnlText.SuspendLayout()
		Me.pnlComboBox.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlMultiSelect
		'
		Me.pnlMultiSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlMultiSelect.Controls.Add(Me.dgvPicker)
		Me.pnlMultiSelect.Location = New System.Drawing.Point(0, 32)
		Me.pnlMultiSelect.Name = "pnlMultiSelect"
		Me.pnlMultiSelect.Size = New System.Drawing.Size(458, 24)
		Me.pnlMultiSelect.TabIndex = 13
		Me.pnlMultiSelect.Visible = False
		'
		'dgvPicker
		'
		Me.dgvPicker.AllowUserToAddRows = False
		Me.dgvPicker.AllowUserToDeleteRows = False
		Me.dgvPicker.AllowUserToOrderColumns = True
		Me.dgvPicker.AllowUserToResizeRows = False
		Me.dgvPicker.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvPicker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvPicker.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvPicker.CheckBoxes = True
		Me.dgvPicker.ColorColumnWidth = CType(0, Single)
		Me.dgvPicker.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvPicker.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dgvPicker.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvPicker.ColumnsSaved = False
		Me.dgvPicker.ColumnsVisible = 1
		Me.dgvPicker.DateColumns = CType(resources.GetObject("dgvPicker.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.DateFormat = Nothing
		Me.dgvPicker.DecimalColumns = CType(resources.GetObject("dgvPicker.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.DecimalPlaces = 2
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvPicker.DefaultCellStyle = DataGridViewCellStyle2
		Me.dgvPicker.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvPicker.FrozenColumns = CType(resources.GetObject("dgvPicker.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.GroupBrowse = False
		Me.dgvPicker.HiddenColumns = CType(resources.GetObject("dgvPicker.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.IDColumn = -9999
		Me.dgvPicker.IgnoreSpecialColumns = False
		Me.dgvPicker.Location = New System.Drawing.Point(0, 0)
		Me.dgvPicker.MoneyColumns = CType(resources.GetObject("dgvPicker.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.Name = "dgvPicker"
		Me.dgvPicker.Navigator = False
		Me.dgvPicker.NavigatorNode = Nothing
		Me.dgvPicker.Notifications = False
		Me.dgvPicker.PercentColumns = CType(resources.GetObject("dgvPicker.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.PickerName = Nothing
		Me.dgvPicker.ReadOnly = True
		Me.dgvPicker.RowHeadersVisible = False
		Me.dgvPicker.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvPicker.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.dgvPicker.RowTemplate.Height = 19
		Me.dgvPicker.SaveColumns = True
		Me.dgvPicker.SelectFirstRow = False
		Me.dgvPicker.SelectFirstRowValue = -9999
		Me.dgvPicker.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvPicker.Size = New System.Drawing.Size(458, 24)
		Me.dgvPicker.StandardTab = True
		Me.dgvPicker.SubduedColumns = CType(resources.GetObject("dgvPicker.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.TabIndex = 1
		Me.dgvPicker.TimeColumns = CType(resources.GetObject("dgvPicker.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvPicker.TimeFormat = Nothing
		Me.dgvPicker.WeekdayColumns = CType(resources.GetObject("dgvPicker.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'pnlDate
		'
		Me.pnlDate.Controls.Add(Me.calFieldValue)
		Me.pnlDate.Location = New System.Drawing.Point(0, 32)
		Me.pnlDate.Name = "pnlDate"
		Me.pnlDate.Size = New System.Drawing.Size(220, 24)
		Me.pnlDate.TabIndex = 8
		Me.pnlDate.Visible = False
		'
		'calFieldValue
		'
		Me.calFieldValue.BackColor = System.Drawing.SystemColors.Control
		Me.calFieldValue.BuildingID = 0
		Me.calFieldValue.DateFormat = Nothing
		Me.calFieldValue.DateSelected = New Date(0L)
		Me.calFieldValue.Location = New System.Drawing.Point(0, 0)
		Me.calFieldValue.Name = "calFieldValue"
		Me.calFieldValue.Size = New System.Drawing.Size(104, 20)
		Me.calFieldValue.TabIndex = 0
		Me.calFieldValue.Tag = "FieldValue"
		'
		'pnlNumber
		'
		Me.pnlNumber.Controls.Add(Me.txtFieldValueNumeric)
		Me.pnlNumber.Location = New System.Drawing.Point(0, 32)
		Me.pnlNumber.Name = "pnlNumber"
		Me.pnlNumber.Size = New System.Drawing.Size(220, 24)
		Me.pnlNumber.TabIndex = 12
		Me.pnlNumber.Visible = False
		'
		'txtFieldValueNumeric
		'
		Me.txtFieldValueNumeric.DecimalPlaces = 0
		Me.txtFieldValueNumeric.DefaultValue = 0.0R
		Me.txtFieldValueNumeric.Location = New System.Drawing.Point(0, 0)
		Me.txtFieldValueNumeric.MaximumValue = 999999999999.0R
		Me.txtFieldValueNumeric.MinimumValue = -999999999999.0R
		Me.txtFieldValueNumeric.Name = "txtFieldValueNumeric"
		Me.txtFieldValueNumeric.Nullable = True
		Me.txtFieldValueNumeric.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.txtFieldValueNumeric.Size = New System.Drawing.Size(72, 20)
		Me.txtFieldValueNumeric.TabIndex = 0
		Me.txtFieldValueNumeric.Text = "0"
		Me.txtFieldValueNumeric.Value = 0.0R
		'
		'pnlText
		'
		Me.pnlText.Controls.Add(Me.txtFieldValue)
		Me.pnlText.Location = New System.Drawing.Point(0, 32)
		Me.pnlText.Name = "pnlText"
		Me.pnlText.Size = New System.Drawing.Size(220, 24)
		Me.pnlText.TabIndex = 10
		Me.pnlText.Visible = False
		'
		'txtFieldValue
		'
		Me.txtFieldValue.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtFieldValue.Location = New System.Drawing.Point(0, 0)
		Me.txtFieldValue.Multiline = True
		Me.txtFieldValue.Name = "txtFieldValue"
		Me.txtFieldValue.Size = New System.Drawing.Size(220, 24)
		Me.txtFieldValue.TabIndex = 0
		Me.txtFieldValue.Tag = "FieldValue"
		'
		'pnlComboBox
		'
		Me.pnlComboBox.Controls.Add(Me.cboFieldValue)
		Me.pnlComboBox.Location = New System.Drawing.Point(0, 32)
		Me.pnlComboBox.Name = "pnlComboBox"
		Me.pnlComboBox.Size = New System.Drawing.Size(220, 24)
		Me.pnlComboBox.TabIndex = 11
		Me.pnlComboBox.Visible = False
		'
		'cboFieldValue
		'
		Me.cboFieldValue.DisplayMember = "Description"
		Me.cboFieldValue.Dock = System.Windows.Forms.DockStyle.Fill
		Me.cboFieldValue.InitialValueIsNothing = False
		Me.cboFieldValue.Location = New System.Drawing.Point(0, 0)
		Me.cboFieldValue.Name = "cboFieldValue"
		Me.cboFieldValue.PreventDropDown = False
		Me.cboFieldValue.SelectNothingFlag = False
		Me.cboFieldValue.Size = New System.Drawing.Size(220, 21)
		Me.cboFieldValue.TabIndex = 0
		Me.cboFieldValue.Tag = "FieldValue"
		Me.cboFieldValue.ValueMember = "ID"
		'
		'lblField
		'
		Me.lblField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblField.AutoEllipsis = True
		Me.lblField.HighlightBorder = False
		Me.lblField.Location = New System.Drawing.Point(0, 0)
		Me.lblField.Name = "lblField"
		Me.lblField.Size = New System.Drawing.Size(462, 30)
		Me.lblField.TabIndex = 9
		Me.lblField.Text = "Field"
		Me.lblField.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'DependentUDFControl
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.pnlMultiSelect)
		Me.Controls.Add(Me.pnlDate)
		Me.Controls.Add(Me.pnlNumber)
		Me.Controls.Add(Me.pnlText)
		Me.Controls.Add(Me.pnlComboBox)
		Me.Controls.Add(Me.lblField)
		Me.Name = "DependentUDFControl"
		Me.Size = New System.Drawing.Size(462, 56)
		Me.pnlMultiSelect.ResumeLayout(False)
		CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlDate.ResumeLayout(False)
		Me.pnlNumber.ResumeLayout(False)
		Me.pnlNumber.PerformLayout()
		Me.pnlText.ResumeLayout(False)
		Me.pnlText.PerformLayout()
		Me.pnlComboBox.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents pnlMultiSelect As System.Windows.Forms.Panel
	Friend WithEvents dgvPicker As TELLERA.Common.Controls.DataGridView
	Friend WithEvents pnlDate As System.Windows.Forms.Panel
	Friend WithEvents calFieldValue As TELLERA.Common.Controls.CalendarDropDown
	Friend WithEvents pnlNumber As System.Windows.Forms.Panel
	Friend WithEvents txtFieldValueNumeric As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents pnlText As System.Windows.Forms.Panel
	Friend WithEvents txtFieldValue As System.Windows.Forms.TextBox
	Friend WithEvents pnlComboBox As System.Windows.Forms.Panel
	Friend WithEvents cboFieldValue As TELLERA.Common.Controls.ComboBox
	Friend WithEvents lblField As TELLERA.Common.Controls.Label
End Class
