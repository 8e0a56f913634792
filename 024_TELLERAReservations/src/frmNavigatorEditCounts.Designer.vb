Partial Class frmNavigatorEditCounts
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorEditCounts))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCategory = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.lblBookingDetails = New TELLERA.Common.Controls.Label
        Me.pnlCategory = New System.Windows.Forms.Panel
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.splEditCounts = New System.Windows.Forms.SplitContainer
        Me.splBookingDetails = New System.Windows.Forms.SplitContainer
        Me.dgvBookingDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvBookingDetailItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlCategory.SuspendLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splEditCounts.Panel1.SuspendLayout()
        Me.splEditCounts.Panel2.SuspendLayout()
        Me.splEditCounts.SuspendLayout()
        Me.splBookingDetails.Panel1.SuspendLayout()
        Me.splBookingDetails.Panel2.SuspendLayout()
        Me.splBookingDetails.SuspendLayout()
        CType(Me.dgvBookingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBookingDetailItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(693, 392)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "&Close"
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(104, 4)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(200, 21)
        Me.cboCategory.TabIndex = 60
        Me.cboCategory.TabStop = False
        Me.cboCategory.ValueMember = "ID"
        '
        'lblCategory
        '
        Me.lblCategory.AutoEllipsis = True
        Me.lblCategory.Location = New System.Drawing.Point(4, 4)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(100, 23)
        Me.lblCategory.TabIndex = 61
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(765, 23)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Items"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingDetails
        '
        Me.lblBookingDetails.AutoEllipsis = True
        Me.lblBookingDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblBookingDetails.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBookingDetails.Location = New System.Drawing.Point(0, 29)
        Me.lblBookingDetails.Name = "lblBookingDetails"
        Me.lblBookingDetails.Size = New System.Drawing.Size(765, 23)
        Me.lblBookingDetails.TabIndex = 66
        Me.lblBookingDetails.Text = "Booking Details"
        Me.lblBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCategory
        '
        Me.pnlCategory.Controls.Add(Me.cboCategory)
        Me.pnlCategory.Controls.Add(Me.lblCategory)
        Me.pnlCategory.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCategory.Location = New System.Drawing.Point(0, 0)
        Me.pnlCategory.Name = "pnlCategory"
        Me.pnlCategory.Size = New System.Drawing.Size(765, 29)
        Me.pnlCategory.TabIndex = 68
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(765, 23)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Bookings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.ColorColumnWidth = 0.0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBookings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 10
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 0
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = 10
        Me.dgvBookings.Location = New System.Drawing.Point(0, 23)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.MultiSelect = False
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = -9999
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(765, 86)
        Me.dgvBookings.TabIndex = 68
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'splEditCounts
        '
        Me.splEditCounts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splEditCounts.Location = New System.Drawing.Point(3, 2)
        Me.splEditCounts.Name = "splEditCounts"
        Me.splEditCounts.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splEditCounts.Panel1
        '
        Me.splEditCounts.Panel1.Controls.Add(Me.dgvBookings)
        Me.splEditCounts.Panel1.Controls.Add(Me.Label1)
        '
        'splEditCounts.Panel2
        '
        Me.splEditCounts.Panel2.Controls.Add(Me.splBookingDetails)
        Me.splEditCounts.Size = New System.Drawing.Size(765, 384)
        Me.splEditCounts.SplitterDistance = 109
        Me.splEditCounts.TabIndex = 65
        '
        'splBookingDetails
        '
        Me.splBookingDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splBookingDetails.Location = New System.Drawing.Point(0, 0)
        Me.splBookingDetails.Name = "splBookingDetails"
        Me.splBookingDetails.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splBookingDetails.Panel1
        '
        Me.splBookingDetails.Panel1.Controls.Add(Me.dgvBookingDetails)
        Me.splBookingDetails.Panel1.Controls.Add(Me.lblBookingDetails)
        Me.splBookingDetails.Panel1.Controls.Add(Me.pnlCategory)
        '
        'splBookingDetails.Panel2
        '
        Me.splBookingDetails.Panel2.Controls.Add(Me.dgvBookingDetailItems)
        Me.splBookingDetails.Panel2.Controls.Add(Me.Label2)
        Me.splBookingDetails.Size = New System.Drawing.Size(765, 271)
        Me.splBookingDetails.SplitterDistance = 141
        Me.splBookingDetails.TabIndex = 0
        '
        'dgvBookingDetails
        '
        Me.dgvBookingDetails.AllowUserToAddRows = False
        Me.dgvBookingDetails.AllowUserToDeleteRows = False
        Me.dgvBookingDetails.AllowUserToOrderColumns = True
        Me.dgvBookingDetails.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvBookingDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookingDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookingDetails.ColorColumnWidth = 0.0!
        Me.dgvBookingDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBookingDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookingDetails.ColumnsSaved = False
        Me.dgvBookingDetails.ColumnsVisible = 7
        Me.dgvBookingDetails.DateColumns = CType(resources.GetObject("dgvBookingDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.DateFormat = Nothing
        Me.dgvBookingDetails.DecimalColumns = CType(resources.GetObject("dgvBookingDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.DecimalPlaces = 0
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingDetails.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBookingDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookingDetails.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvBookingDetails.FrozenColumns = CType(resources.GetObject("dgvBookingDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.GroupBrowse = False
        Me.dgvBookingDetails.HiddenColumns = CType(resources.GetObject("dgvBookingDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.IDColumn = 7
        Me.dgvBookingDetails.Location = New System.Drawing.Point(0, 52)
        Me.dgvBookingDetails.MoneyColumns = CType(resources.GetObject("dgvBookingDetails.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.MultiSelect = False
        Me.dgvBookingDetails.Name = "dgvBookingDetails"
        Me.dgvBookingDetails.Navigator = False
        Me.dgvBookingDetails.NavigatorNode = Nothing
        Me.dgvBookingDetails.Notifications = False
        Me.dgvBookingDetails.PercentColumns = CType(resources.GetObject("dgvBookingDetails.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.PickerName = Nothing
        Me.dgvBookingDetails.ReadOnly = True
        Me.dgvBookingDetails.RowHeadersVisible = False
        Me.dgvBookingDetails.SaveColumns = True
        Me.dgvBookingDetails.SelectFirstRow = False
        Me.dgvBookingDetails.SelectFirstRowValue = -9999
        Me.dgvBookingDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingDetails.Size = New System.Drawing.Size(765, 89)
        Me.dgvBookingDetails.TabIndex = 69
        Me.dgvBookingDetails.TimeColumns = CType(resources.GetObject("dgvBookingDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.TimeFormat = Nothing
        Me.dgvBookingDetails.WeekdayColumns = CType(resources.GetObject("dgvBookingDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvBookingDetailItems
        '
        Me.dgvBookingDetailItems.AllowUserToAddRows = False
        Me.dgvBookingDetailItems.AllowUserToDeleteRows = False
        Me.dgvBookingDetailItems.AllowUserToOrderColumns = True
        Me.dgvBookingDetailItems.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvBookingDetailItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookingDetailItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookingDetailItems.ColorColumnWidth = 0.0!
        Me.dgvBookingDetailItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingDetailItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBookingDetailItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookingDetailItems.ColumnsSaved = False
        Me.dgvBookingDetailItems.ColumnsVisible = 3
        Me.dgvBookingDetailItems.DateColumns = CType(resources.GetObject("dgvBookingDetailItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.DateFormat = Nothing
        Me.dgvBookingDetailItems.DecimalColumns = CType(resources.GetObject("dgvBookingDetailItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingDetailItems.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBookingDetailItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookingDetailItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvBookingDetailItems.FrozenColumns = CType(resources.GetObject("dgvBookingDetailItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.GroupBrowse = False
        Me.dgvBookingDetailItems.HiddenColumns = CType(resources.GetObject("dgvBookingDetailItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.IDColumn = 3
        Me.dgvBookingDetailItems.Location = New System.Drawing.Point(0, 23)
        Me.dgvBookingDetailItems.MoneyColumns = CType(resources.GetObject("dgvBookingDetailItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.MultiSelect = False
        Me.dgvBookingDetailItems.Name = "dgvBookingDetailItems"
        Me.dgvBookingDetailItems.Navigator = False
        Me.dgvBookingDetailItems.NavigatorNode = Nothing
        Me.dgvBookingDetailItems.Notifications = False
        Me.dgvBookingDetailItems.PercentColumns = CType(resources.GetObject("dgvBookingDetailItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.PickerName = Nothing
        Me.dgvBookingDetailItems.ReadOnly = True
        Me.dgvBookingDetailItems.RowHeadersVisible = False
        Me.dgvBookingDetailItems.SaveColumns = True
        Me.dgvBookingDetailItems.SelectFirstRow = False
        Me.dgvBookingDetailItems.SelectFirstRowValue = -9999
        Me.dgvBookingDetailItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingDetailItems.Size = New System.Drawing.Size(765, 103)
        Me.dgvBookingDetailItems.TabIndex = 70
        Me.dgvBookingDetailItems.TimeColumns = CType(resources.GetObject("dgvBookingDetailItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetailItems.TimeFormat = Nothing
        Me.dgvBookingDetailItems.WeekdayColumns = CType(resources.GetObject("dgvBookingDetailItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmNavigatorEditCounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(773, 418)
        Me.ControlBox = False
        Me.Controls.Add(Me.splEditCounts)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(632, 452)
        Me.Name = "frmNavigatorEditCounts"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Edit Counts"
        Me.pnlCategory.ResumeLayout(False)
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splEditCounts.Panel1.ResumeLayout(False)
        Me.splEditCounts.Panel2.ResumeLayout(False)
        Me.splEditCounts.ResumeLayout(False)
        Me.splBookingDetails.Panel1.ResumeLayout(False)
        Me.splBookingDetails.Panel2.ResumeLayout(False)
        Me.splBookingDetails.ResumeLayout(False)
        CType(Me.dgvBookingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBookingDetailItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Region " Windows Form Designer generated code "

    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCategory As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingDetails As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlCategory As System.Windows.Forms.Panel
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents splEditCounts As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvBookingDetails As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvBookingDetailItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents splBookingDetails As System.Windows.Forms.SplitContainer

#End Region

End Class
