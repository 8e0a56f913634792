Partial Public Class frmAttendanceEntry
    Inherits TELLERA.Common.BaseObjects.GenericForm

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttendanceEntry))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.Location = New System.Drawing.Point(8, 36)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 23)
        Me.lblBuilding.TabIndex = 1
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Status:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.Location = New System.Drawing.Point(112, 8)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(100, 20)
        Me.calDate.TabIndex = 0
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(112, 36)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(216, 21)
        Me.cboBuilding.TabIndex = 1
        Me.cboBuilding.ValueMember = "ID"
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(112, 64)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(216, 21)
        Me.cboStatus.TabIndex = 2
        Me.cboStatus.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(8, 287)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(745, 2)
        Me.Label3.TabIndex = 69
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(677, 295)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvBookings.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.ColorColumnWidth = 0.0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBookings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 11
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 0
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvBookings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.Location = New System.Drawing.Point(8, 96)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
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
        Me.dgvBookings.Size = New System.Drawing.Size(745, 187)
        Me.dgvBookings.TabIndex = 70
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmAttendanceEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(761, 325)
        Me.Controls.Add(Me.dgvBookings)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.calDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblBuilding)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(777, 361)
        Me.Name = "frmAttendanceEntry"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Attendance Entry"
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
