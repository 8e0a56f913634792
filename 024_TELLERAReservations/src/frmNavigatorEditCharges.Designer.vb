<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNavigatorEditCharges
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorEditCharges))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.lblCategory = New TELLERA.Common.Controls.Label()
        Me.txtTotalCharges = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtDiscount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtNetCharges = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlBookingInformation = New System.Windows.Forms.Panel()
        Me.lblBookingEventTime = New TELLERA.Common.Controls.Label()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.lblBookingLocation = New TELLERA.Common.Controls.Label()
        Me.Label50 = New TELLERA.Common.Controls.Label()
        Me.lblBookingStatus = New TELLERA.Common.Controls.Label()
        Me.lblBookingReservedTime = New TELLERA.Common.Controls.Label()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.lblBookingEventName = New TELLERA.Common.Controls.Label()
        Me.lblBookingDate = New TELLERA.Common.Controls.Label()
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.pnlEditCharges = New System.Windows.Forms.Panel()
        Me.dgvPricing = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnRecalculate = New TELLERA.Common.Controls.Button()
        Me.tmrSort = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEditNextCell = New System.Windows.Forms.Timer(Me.components)
        Me.pnlBookingInformation.SuspendLayout()
        Me.pnlEditCharges.SuspendLayout()
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrEditNextCell
        '
        Me.tmrEditNextCell.Interval = 1
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(108, 4)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(200, 21)
        Me.cboCategory.TabIndex = 5
        Me.cboCategory.ValueMember = "ID"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(693, 276)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "&Close"
        '
        'lblCategory
        '
        Me.lblCategory.AutoEllipsis = True
        Me.lblCategory.Location = New System.Drawing.Point(4, 4)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(100, 23)
        Me.lblCategory.TabIndex = 8
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalCharges
        '
        Me.txtTotalCharges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTotalCharges.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotalCharges.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalCharges.DecimalPlaces = 2
        Me.txtTotalCharges.DefaultValue = 0
        Me.txtTotalCharges.Location = New System.Drawing.Point(84, 241)
        Me.txtTotalCharges.MaximumValue = 999999
        Me.txtTotalCharges.MinimumValue = -999999
        Me.txtTotalCharges.Name = "txtTotalCharges"
        Me.txtTotalCharges.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Dollars
        Me.txtTotalCharges.ReadOnly = True
        Me.txtTotalCharges.Size = New System.Drawing.Size(88, 13)
        Me.txtTotalCharges.TabIndex = 20
        Me.txtTotalCharges.Text = "$0.00"
        Me.txtTotalCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotalCharges.Value = 0R
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(4, 241)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Total Charges:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.Location = New System.Drawing.Point(4, 261)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Less Discount:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscount
        '
        Me.txtDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDiscount.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiscount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscount.DecimalPlaces = 2
        Me.txtDiscount.DefaultValue = 0
        Me.txtDiscount.Location = New System.Drawing.Point(84, 261)
        Me.txtDiscount.MaximumValue = 999999
        Me.txtDiscount.MinimumValue = -999999
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Dollars
        Me.txtDiscount.ReadOnly = True
        Me.txtDiscount.Size = New System.Drawing.Size(88, 13)
        Me.txtDiscount.TabIndex = 22
        Me.txtDiscount.Text = "$0.00"
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscount.Value = 0R
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.Location = New System.Drawing.Point(4, 281)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Net Charges:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNetCharges
        '
        Me.txtNetCharges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNetCharges.BackColor = System.Drawing.SystemColors.Window
        Me.txtNetCharges.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetCharges.DecimalPlaces = 2
        Me.txtNetCharges.DefaultValue = 0
        Me.txtNetCharges.Location = New System.Drawing.Point(84, 281)
        Me.txtNetCharges.MaximumValue = 999999
        Me.txtNetCharges.MinimumValue = -999999
        Me.txtNetCharges.Name = "txtNetCharges"
        Me.txtNetCharges.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Dollars
        Me.txtNetCharges.ReadOnly = True
        Me.txtNetCharges.Size = New System.Drawing.Size(88, 13)
        Me.txtNetCharges.TabIndex = 24
        Me.txtNetCharges.Text = "$0.00"
        Me.txtNetCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNetCharges.Value = 0R
        '
        'pnlBookingInformation
        '
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventTime)
        Me.pnlBookingInformation.Controls.Add(Me.Label22)
        Me.pnlBookingInformation.Controls.Add(Me.Label10)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingLocation)
        Me.pnlBookingInformation.Controls.Add(Me.Label50)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingStatus)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingReservedTime)
        Me.pnlBookingInformation.Controls.Add(Me.Label19)
        Me.pnlBookingInformation.Controls.Add(Me.Label20)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingEventName)
        Me.pnlBookingInformation.Controls.Add(Me.lblBookingDate)
        Me.pnlBookingInformation.Controls.Add(Me.Label23)
        Me.pnlBookingInformation.Controls.Add(Me.Label24)
        Me.pnlBookingInformation.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBookingInformation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlBookingInformation.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookingInformation.Name = "pnlBookingInformation"
        Me.pnlBookingInformation.Size = New System.Drawing.Size(765, 48)
        Me.pnlBookingInformation.TabIndex = 57
        '
        'lblBookingEventTime
        '
        Me.lblBookingEventTime.AutoEllipsis = True
        Me.lblBookingEventTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingEventTime.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingEventTime.Location = New System.Drawing.Point(72, 32)
        Me.lblBookingEventTime.Name = "lblBookingEventTime"
        Me.lblBookingEventTime.Size = New System.Drawing.Size(144, 16)
        Me.lblBookingEventTime.TabIndex = 38
        Me.lblBookingEventTime.Text = "StartTimeEndTime"
        Me.lblBookingEventTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label22.Location = New System.Drawing.Point(8, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Event:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 48)
        Me.Label10.TabIndex = 36
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingLocation
        '
        Me.lblBookingLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingLocation.AutoEllipsis = True
        Me.lblBookingLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingLocation.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingLocation.Location = New System.Drawing.Point(312, 16)
        Me.lblBookingLocation.Name = "lblBookingLocation"
        Me.lblBookingLocation.Size = New System.Drawing.Size(457, 16)
        Me.lblBookingLocation.TabIndex = 9
        Me.lblBookingLocation.Text = "Building - Room"
        Me.lblBookingLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.AutoEllipsis = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label50.Location = New System.Drawing.Point(216, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 16)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Location:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingStatus
        '
        Me.lblBookingStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingStatus.AutoEllipsis = True
        Me.lblBookingStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingStatus.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingStatus.Location = New System.Drawing.Point(312, 32)
        Me.lblBookingStatus.Name = "lblBookingStatus"
        Me.lblBookingStatus.Size = New System.Drawing.Size(457, 16)
        Me.lblBookingStatus.TabIndex = 7
        Me.lblBookingStatus.Text = "Status"
        Me.lblBookingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingReservedTime
        '
        Me.lblBookingReservedTime.AutoEllipsis = True
        Me.lblBookingReservedTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingReservedTime.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingReservedTime.Location = New System.Drawing.Point(72, 16)
        Me.lblBookingReservedTime.Name = "lblBookingReservedTime"
        Me.lblBookingReservedTime.Size = New System.Drawing.Size(144, 16)
        Me.lblBookingReservedTime.TabIndex = 6
        Me.lblBookingReservedTime.Text = "StartTimeEndTime"
        Me.lblBookingReservedTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label19.Location = New System.Drawing.Point(216, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 16)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Status:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label20.Location = New System.Drawing.Point(8, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 16)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Reserved:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingEventName
        '
        Me.lblBookingEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingEventName.AutoEllipsis = True
        Me.lblBookingEventName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingEventName.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingEventName.Location = New System.Drawing.Point(312, 0)
        Me.lblBookingEventName.Name = "lblBookingEventName"
        Me.lblBookingEventName.Size = New System.Drawing.Size(457, 16)
        Me.lblBookingEventName.TabIndex = 3
        Me.lblBookingEventName.Text = "Event"
        Me.lblBookingEventName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingDate
        '
        Me.lblBookingDate.AutoEllipsis = True
        Me.lblBookingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBookingDate.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingDate.Location = New System.Drawing.Point(72, 0)
        Me.lblBookingDate.Name = "lblBookingDate"
        Me.lblBookingDate.Size = New System.Drawing.Size(144, 16)
        Me.lblBookingDate.TabIndex = 2
        Me.lblBookingDate.Text = "Date"
        Me.lblBookingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label23.Location = New System.Drawing.Point(216, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 16)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Event Name:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label24.Location = New System.Drawing.Point(8, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Date:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEditCharges
        '
        Me.pnlEditCharges.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEditCharges.Controls.Add(Me.dgvPricing)
        Me.pnlEditCharges.Controls.Add(Me.pnlBookingInformation)
        Me.pnlEditCharges.Location = New System.Drawing.Point(4, 32)
        Me.pnlEditCharges.Name = "pnlEditCharges"
        Me.pnlEditCharges.Size = New System.Drawing.Size(765, 204)
        Me.pnlEditCharges.TabIndex = 58
        '
        'dgvPricing
        '
        Me.dgvPricing.AllowUserToAddRows = False
        Me.dgvPricing.AllowUserToDeleteRows = False
        Me.dgvPricing.AllowUserToOrderColumns = True
        Me.dgvPricing.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPricing.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvPricing.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPricing.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPricing.ColorColumnWidth = 0!
        Me.dgvPricing.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPricing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPricing.ColumnsSaved = False
        Me.dgvPricing.ColumnsVisible = 13
        Me.dgvPricing.DateColumns = CType(resources.GetObject("dgvPricing.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DateFormat = Nothing
        Me.dgvPricing.DecimalColumns = CType(resources.GetObject("dgvPricing.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvPricing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPricing.FrozenColumns = CType(resources.GetObject("dgvPricing.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.GroupBrowse = False
        Me.dgvPricing.HiddenColumns = CType(resources.GetObject("dgvPricing.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.IDColumn = 13
        Me.dgvPricing.Location = New System.Drawing.Point(0, 48)
        Me.dgvPricing.MoneyColumns = CType(resources.GetObject("dgvPricing.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.Name = "dgvPricing"
        Me.dgvPricing.Navigator = False
        Me.dgvPricing.NavigatorNode = Nothing
        Me.dgvPricing.Notifications = False
        Me.dgvPricing.PercentColumns = CType(resources.GetObject("dgvPricing.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.PickerName = Nothing
        Me.dgvPricing.ReadOnly = True
        Me.dgvPricing.RowHeadersVisible = False
        Me.dgvPricing.SaveColumns = True
        Me.dgvPricing.SelectFirstRow = False
        Me.dgvPricing.SelectFirstRowValue = -9999
        Me.dgvPricing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPricing.Size = New System.Drawing.Size(765, 156)
        Me.dgvPricing.TabIndex = 58
        Me.dgvPricing.TimeColumns = CType(resources.GetObject("dgvPricing.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TimeFormat = Nothing
        Me.dgvPricing.WeekdayColumns = CType(resources.GetObject("dgvPricing.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnRecalculate
        '
        Me.btnRecalculate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRecalculate.AutoEllipsis = True
        Me.btnRecalculate.Enabled = False
        Me.btnRecalculate.Location = New System.Drawing.Point(184, 272)
        Me.btnRecalculate.Name = "btnRecalculate"
        Me.btnRecalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnRecalculate.TabIndex = 59
        Me.btnRecalculate.Text = "&Recalculate"
        '
        'tmrSort
        '
        Me.tmrSort.Interval = 1
        '
        'frmNavigatorEditCharges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(773, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnRecalculate)
        Me.Controls.Add(Me.pnlEditCharges)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNetCharges)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.txtTotalCharges)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblCategory)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(632, 336)
        Me.Name = "frmNavigatorEditCharges"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Edit Charges"
        Me.pnlBookingInformation.ResumeLayout(False)
        Me.pnlEditCharges.ResumeLayout(False)
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCategory As TELLERA.Common.Controls.Label
    Friend WithEvents txtTotalCharges As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDiscount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNetCharges As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlBookingInformation As System.Windows.Forms.Panel
    Friend WithEvents lblBookingEventTime As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingLocation As TELLERA.Common.Controls.Label
    Friend WithEvents Label50 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingStatus As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingReservedTime As TELLERA.Common.Controls.Label
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingEventName As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingDate As TELLERA.Common.Controls.Label
    Friend WithEvents Label23 As TELLERA.Common.Controls.Label
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlEditCharges As System.Windows.Forms.Panel
    Friend WithEvents btnRecalculate As TELLERA.Common.Controls.Button
    Friend WithEvents dgvPricing As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tmrSort As System.Windows.Forms.Timer
    Friend WithEvents tmrEditNextCell As System.Windows.Forms.Timer
End Class
