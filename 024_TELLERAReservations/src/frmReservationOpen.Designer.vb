<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationOpen
    Inherits TELLERA.Common.BaseObjects.GenericForm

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

    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnBrowse As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents cboType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblID As TELLERA.Common.Controls.Label
    Friend WithEvents txtID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents dgvOpen As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlOpen As System.Windows.Forms.Panel
    Friend WithEvents pnlReservation As System.Windows.Forms.Panel
    Friend WithEvents pnlBrowse As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents pnlCourse As System.Windows.Forms.Panel
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCRN As System.Windows.Forms.TextBox
    Friend WithEvents btnCourseOK As TELLERA.Common.Controls.Button
    Friend WithEvents lblOpen As TELLERA.Common.Controls.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationOpen))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblID = New TELLERA.Common.Controls.Label()
        Me.dgvOpen = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnBrowse = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.lblOpen = New TELLERA.Common.Controls.Label()
        Me.cboType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlOpen = New System.Windows.Forms.Panel()
        Me.pnlReservation = New System.Windows.Forms.Panel()
        Me.pnlBrowse = New System.Windows.Forms.Panel()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.pnlCourse = New System.Windows.Forms.Panel()
        Me.btnCourseOK = New TELLERA.Common.Controls.Button()
        Me.txtCRN = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        CType(Me.dgvOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOpen.SuspendLayout()
        Me.pnlReservation.SuspendLayout()
        Me.pnlBrowse.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.pnlCourse.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'lblID
        '
        Me.lblID.AutoEllipsis = True
        Me.lblID.HighlightBorder = False
        Me.lblID.Location = New System.Drawing.Point(8, 3)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(100, 20)
        Me.lblID.TabIndex = 1
        Me.lblID.Text = "Reservation No.:"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvOpen
        '
        Me.dgvOpen.AllowUserToAddRows = False
        Me.dgvOpen.AllowUserToDeleteRows = False
        Me.dgvOpen.AllowUserToOrderColumns = True
        Me.dgvOpen.AllowUserToResizeRows = False
        Me.dgvOpen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvOpen.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvOpen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOpen.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvOpen.CheckBoxes = False
        Me.dgvOpen.ColorColumnWidth = 0.0!
        Me.dgvOpen.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOpen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvOpen.ColumnsSaved = False
        Me.dgvOpen.ColumnsVisible = 2
        Me.dgvOpen.DateColumns = CType(resources.GetObject("dgvOpen.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.DateFormat = Nothing
        Me.dgvOpen.DecimalColumns = CType(resources.GetObject("dgvOpen.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOpen.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvOpen.FrozenColumns = CType(resources.GetObject("dgvOpen.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.GroupBrowse = False
        Me.dgvOpen.HiddenColumns = CType(resources.GetObject("dgvOpen.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.IDColumn = 2
        Me.dgvOpen.IgnoreSpecialColumns = False
        Me.dgvOpen.Location = New System.Drawing.Point(11, 6)
        Me.dgvOpen.MoneyColumns = CType(resources.GetObject("dgvOpen.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.Name = "dgvOpen"
        Me.dgvOpen.Navigator = False
        Me.dgvOpen.NavigatorNode = Nothing
        Me.dgvOpen.Notifications = False
        Me.dgvOpen.PercentColumns = CType(resources.GetObject("dgvOpen.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.PickerName = Nothing
        Me.dgvOpen.ReadOnly = True
        Me.dgvOpen.RowHeadersVisible = False
        Me.dgvOpen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvOpen.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvOpen.RowTemplate.Height = 19
        Me.dgvOpen.SaveColumns = True
        Me.dgvOpen.SelectFirstRow = False
        Me.dgvOpen.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvOpen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOpen.Size = New System.Drawing.Size(312, 186)
        Me.dgvOpen.StandardTab = True
        Me.dgvOpen.TabIndex = 0
        Me.dgvOpen.TimeColumns = CType(resources.GetObject("dgvOpen.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOpen.TimeFormat = Nothing
        Me.dgvOpen.WeekdayColumns = CType(resources.GetObject("dgvOpen.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(332, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnBrowse
        '
        Me.btnBrowse.AutoEllipsis = True
        Me.btnBrowse.Location = New System.Drawing.Point(7, 3)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowse.TabIndex = 0
        Me.btnBrowse.Text = "&Browse"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(7, 169)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        '
        'lblOpen
        '
        Me.lblOpen.AutoEllipsis = True
        Me.lblOpen.HighlightBorder = False
        Me.lblOpen.Location = New System.Drawing.Point(8, 5)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(100, 20)
        Me.lblOpen.TabIndex = 5
        Me.lblOpen.Text = "Open:"
        Me.lblOpen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboType
        '
        Me.cboType.DisplayMember = "Description"
        Me.cboType.InitialValueIsNothing = False
        Me.cboType.Location = New System.Drawing.Point(128, 5)
        Me.cboType.Name = "cboType"
        Me.cboType.PreventDropDown = False
        Me.cboType.SelectNothingFlag = False
        Me.cboType.Size = New System.Drawing.Size(198, 21)
        Me.cboType.TabIndex = 0
        Me.cboType.ValueMember = "ID"
        '
        'txtID
        '
        Me.txtID.DecimalPlaces = 0
        Me.txtID.DefaultValue = 0.0R
        Me.txtID.Location = New System.Drawing.Point(128, 3)
        Me.txtID.MaximumValue = 999999999.0R
        Me.txtID.MinimumValue = 0.0R
        Me.txtID.Name = "txtID"
        Me.txtID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Int
        Me.txtID.Size = New System.Drawing.Size(128, 20)
        Me.txtID.TabIndex = 0
        Me.txtID.Text = "0"
        Me.txtID.Value = 0.0R
        '
        'pnlOpen
        '
        Me.pnlOpen.Controls.Add(Me.lblOpen)
        Me.pnlOpen.Controls.Add(Me.cboType)
        Me.pnlOpen.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOpen.Location = New System.Drawing.Point(0, 0)
        Me.pnlOpen.Name = "pnlOpen"
        Me.pnlOpen.Size = New System.Drawing.Size(416, 29)
        Me.pnlOpen.TabIndex = 0
        '
        'pnlReservation
        '
        Me.pnlReservation.Controls.Add(Me.lblID)
        Me.pnlReservation.Controls.Add(Me.txtID)
        Me.pnlReservation.Controls.Add(Me.btnOK)
        Me.pnlReservation.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlReservation.Location = New System.Drawing.Point(0, 29)
        Me.pnlReservation.Name = "pnlReservation"
        Me.pnlReservation.Size = New System.Drawing.Size(416, 27)
        Me.pnlReservation.TabIndex = 1
        '
        'pnlBrowse
        '
        Me.pnlBrowse.Controls.Add(Me.dgvOpen)
        Me.pnlBrowse.Controls.Add(Me.pnlButtons)
        Me.pnlBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowse.Location = New System.Drawing.Point(0, 137)
        Me.pnlBrowse.Name = "pnlBrowse"
        Me.pnlBrowse.Size = New System.Drawing.Size(416, 201)
        Me.pnlBrowse.TabIndex = 3
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnBrowse)
        Me.pnlButtons.Controls.Add(Me.btnClose)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlButtons.Location = New System.Drawing.Point(325, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(91, 201)
        Me.pnlButtons.TabIndex = 1
        '
        'pnlCourse
        '
        Me.pnlCourse.Controls.Add(Me.btnCourseOK)
        Me.pnlCourse.Controls.Add(Me.txtCRN)
        Me.pnlCourse.Controls.Add(Me.Label1)
        Me.pnlCourse.Controls.Add(Me.cboTerm)
        Me.pnlCourse.Controls.Add(Me.Label10)
        Me.pnlCourse.Controls.Add(Me.cboDomain)
        Me.pnlCourse.Controls.Add(Me.lblDomain)
        Me.pnlCourse.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCourse.Location = New System.Drawing.Point(0, 56)
        Me.pnlCourse.Name = "pnlCourse"
        Me.pnlCourse.Size = New System.Drawing.Size(416, 81)
        Me.pnlCourse.TabIndex = 2
        Me.pnlCourse.Visible = False
        '
        'btnCourseOK
        '
        Me.btnCourseOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourseOK.AutoEllipsis = True
        Me.btnCourseOK.Location = New System.Drawing.Point(332, 52)
        Me.btnCourseOK.Name = "btnCourseOK"
        Me.btnCourseOK.Size = New System.Drawing.Size(75, 23)
        Me.btnCourseOK.TabIndex = 3
        Me.btnCourseOK.Text = "&OK"
        '
        'txtCRN
        '
        Me.txtCRN.Location = New System.Drawing.Point(128, 56)
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Size = New System.Drawing.Size(128, 20)
        Me.txtCRN.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "CRN:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(128, 29)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(198, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(8, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 20)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "Term:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(128, 2)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(198, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.ValueMember = "ID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(8, 3)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(114, 20)
        Me.lblDomain.TabIndex = 77
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReservationOpen
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(416, 338)
        Me.Controls.Add(Me.pnlBrowse)
        Me.Controls.Add(Me.pnlCourse)
        Me.Controls.Add(Me.pnlReservation)
        Me.Controls.Add(Me.pnlOpen)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(432, 374)
        Me.Name = "frmReservationOpen"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Open Navigator"
        CType(Me.dgvOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOpen.ResumeLayout(False)
        Me.pnlReservation.ResumeLayout(False)
        Me.pnlReservation.PerformLayout()
        Me.pnlBrowse.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlCourse.ResumeLayout(False)
        Me.pnlCourse.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
