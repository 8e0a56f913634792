<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportReservations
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportReservations))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnFileSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.opnImport = New System.Windows.Forms.OpenFileDialog()
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.btnViewErrors = New TELLERA.Common.Controls.Button()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.pnlWizard2 = New System.Windows.Forms.Panel()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.btnDoNotImportRoom = New TELLERA.Common.Controls.Button()
        Me.btnUnassignRoom = New TELLERA.Common.Controls.Button()
        Me.btnAssignRoom = New TELLERA.Common.Controls.Button()
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.cboViewRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.pnlWizard3 = New System.Windows.Forms.Panel()
        Me.btnDoNotImportGroup = New TELLERA.Common.Controls.Button()
        Me.btnUnassignGroup = New TELLERA.Common.Controls.Button()
        Me.btnAssignGroup = New TELLERA.Common.Controls.Button()
        Me.dgvGroups = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.cboViewGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.chkSkipNotifications = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlWizard1.SuspendLayout()
        Me.pnlWizard2.SuspendLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizard3.SuspendLayout()
        CType(Me.dgvGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFileSearch
        '
        Me.btnFileSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFileSearch.Image = CType(resources.GetObject("btnFileSearch.Image"), System.Drawing.Image)
        Me.btnFileSearch.Location = New System.Drawing.Point(487, 8)
        Me.btnFileSearch.Name = "btnFileSearch"
        Me.btnFileSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnFileSearch.TabIndex = 3
        '
        'txtFileName
        '
        Me.txtFileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFileName.Location = New System.Drawing.Point(109, 9)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(372, 20)
        Me.txtFileName.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Import File:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnImport
        '
        Me.opnImport.Filter = "Text (*.txt)|*.txt"
        Me.opnImport.RestoreDirectory = True
        Me.opnImport.Title = "Reservations Import File"
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.chkSkipNotifications)
        Me.pnlWizard1.Controls.Add(Me.btnViewErrors)
        Me.pnlWizard1.Controls.Add(Me.Label1)
        Me.pnlWizard1.Controls.Add(Me.btnFileSearch)
        Me.pnlWizard1.Controls.Add(Me.txtFileName)
        Me.pnlWizard1.Location = New System.Drawing.Point(2, 2)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(621, 339)
        Me.pnlWizard1.TabIndex = 5
        '
        'btnViewErrors
        '
        Me.btnViewErrors.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewErrors.AutoEllipsis = True
        Me.btnViewErrors.Enabled = False
        Me.btnViewErrors.Location = New System.Drawing.Point(517, 8)
        Me.btnViewErrors.Name = "btnViewErrors"
        Me.btnViewErrors.Size = New System.Drawing.Size(75, 23)
        Me.btnViewErrors.TabIndex = 5
        Me.btnViewErrors.Text = "&View Errors"
        Me.btnViewErrors.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(468, 352)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 9
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(2, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(621, 2)
        Me.Label3.TabIndex = 8
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(548, 352)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 7
        Me.btnNext.Text = "&Next >"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(2, 352)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        '
        'pnlWizard2
        '
        Me.pnlWizard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard2.Controls.Add(Me.cboBuilding)
        Me.pnlWizard2.Controls.Add(Me.lblBuilding)
        Me.pnlWizard2.Controls.Add(Me.btnDoNotImportRoom)
        Me.pnlWizard2.Controls.Add(Me.btnUnassignRoom)
        Me.pnlWizard2.Controls.Add(Me.btnAssignRoom)
        Me.pnlWizard2.Controls.Add(Me.dgvRooms)
        Me.pnlWizard2.Controls.Add(Me.cboViewRoom)
        Me.pnlWizard2.Controls.Add(Me.Label4)
        Me.pnlWizard2.Location = New System.Drawing.Point(2, 2)
        Me.pnlWizard2.Name = "pnlWizard2"
        Me.pnlWizard2.Size = New System.Drawing.Size(621, 339)
        Me.pnlWizard2.TabIndex = 10
        Me.pnlWizard2.Visible = False
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(287, 10)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(208, 21)
        Me.cboBuilding.TabIndex = 13
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(199, 10)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(88, 20)
        Me.lblBuilding.TabIndex = 14
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDoNotImportRoom
        '
        Me.btnDoNotImportRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDoNotImportRoom.AutoEllipsis = True
        Me.btnDoNotImportRoom.Enabled = False
        Me.btnDoNotImportRoom.Location = New System.Drawing.Point(528, 86)
        Me.btnDoNotImportRoom.Name = "btnDoNotImportRoom"
        Me.btnDoNotImportRoom.Size = New System.Drawing.Size(84, 23)
        Me.btnDoNotImportRoom.TabIndex = 11
        Me.btnDoNotImportRoom.Text = "&Do Not Import"
        '
        'btnUnassignRoom
        '
        Me.btnUnassignRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnassignRoom.AutoEllipsis = True
        Me.btnUnassignRoom.Enabled = False
        Me.btnUnassignRoom.Location = New System.Drawing.Point(528, 62)
        Me.btnUnassignRoom.Name = "btnUnassignRoom"
        Me.btnUnassignRoom.Size = New System.Drawing.Size(84, 23)
        Me.btnUnassignRoom.TabIndex = 10
        Me.btnUnassignRoom.Text = "&Unassign"
        '
        'btnAssignRoom
        '
        Me.btnAssignRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssignRoom.AutoEllipsis = True
        Me.btnAssignRoom.Enabled = False
        Me.btnAssignRoom.Location = New System.Drawing.Point(528, 38)
        Me.btnAssignRoom.Name = "btnAssignRoom"
        Me.btnAssignRoom.Size = New System.Drawing.Size(84, 23)
        Me.btnAssignRoom.TabIndex = 9
        Me.btnAssignRoom.Text = "&Assign"
        '
        'dgvRooms
        '
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0!
        Me.dgvRooms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 4
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 4
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(11, 38)
        Me.dgvRooms.MoneyColumns = CType(resources.GetObject("dgvRooms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.Name = "dgvRooms"
        Me.dgvRooms.Navigator = False
        Me.dgvRooms.NavigatorNode = Nothing
        Me.dgvRooms.Notifications = False
        Me.dgvRooms.PercentColumns = CType(resources.GetObject("dgvRooms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.PickerName = Nothing
        Me.dgvRooms.ReadOnly = True
        Me.dgvRooms.RowHeadersVisible = False
        Me.dgvRooms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(500, 289)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 7
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'cboViewRoom
        '
        Me.cboViewRoom.DisplayMember = "Description"
        Me.cboViewRoom.InitialValueIsNothing = False
        Me.cboViewRoom.Location = New System.Drawing.Point(59, 10)
        Me.cboViewRoom.Name = "cboViewRoom"
        Me.cboViewRoom.PreventDropDown = False
        Me.cboViewRoom.SelectNothingFlag = False
        Me.cboViewRoom.Size = New System.Drawing.Size(132, 21)
        Me.cboViewRoom.TabIndex = 12
        Me.cboViewRoom.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(11, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "View:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWizard3
        '
        Me.pnlWizard3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard3.Controls.Add(Me.btnDoNotImportGroup)
        Me.pnlWizard3.Controls.Add(Me.btnUnassignGroup)
        Me.pnlWizard3.Controls.Add(Me.btnAssignGroup)
        Me.pnlWizard3.Controls.Add(Me.dgvGroups)
        Me.pnlWizard3.Controls.Add(Me.cboViewGroup)
        Me.pnlWizard3.Controls.Add(Me.Label2)
        Me.pnlWizard3.Location = New System.Drawing.Point(2, 2)
        Me.pnlWizard3.Name = "pnlWizard3"
        Me.pnlWizard3.Size = New System.Drawing.Size(621, 339)
        Me.pnlWizard3.TabIndex = 11
        Me.pnlWizard3.Visible = False
        '
        'btnDoNotImportGroup
        '
        Me.btnDoNotImportGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDoNotImportGroup.AutoEllipsis = True
        Me.btnDoNotImportGroup.Enabled = False
        Me.btnDoNotImportGroup.Location = New System.Drawing.Point(528, 86)
        Me.btnDoNotImportGroup.Name = "btnDoNotImportGroup"
        Me.btnDoNotImportGroup.Size = New System.Drawing.Size(84, 23)
        Me.btnDoNotImportGroup.TabIndex = 17
        Me.btnDoNotImportGroup.Text = "&Do Not Import"
        '
        'btnUnassignGroup
        '
        Me.btnUnassignGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnassignGroup.AutoEllipsis = True
        Me.btnUnassignGroup.Enabled = False
        Me.btnUnassignGroup.Location = New System.Drawing.Point(528, 62)
        Me.btnUnassignGroup.Name = "btnUnassignGroup"
        Me.btnUnassignGroup.Size = New System.Drawing.Size(84, 23)
        Me.btnUnassignGroup.TabIndex = 16
        Me.btnUnassignGroup.Text = "&Unassign"
        '
        'btnAssignGroup
        '
        Me.btnAssignGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAssignGroup.AutoEllipsis = True
        Me.btnAssignGroup.Enabled = False
        Me.btnAssignGroup.Location = New System.Drawing.Point(528, 38)
        Me.btnAssignGroup.Name = "btnAssignGroup"
        Me.btnAssignGroup.Size = New System.Drawing.Size(84, 23)
        Me.btnAssignGroup.TabIndex = 15
        Me.btnAssignGroup.Text = "&Assign"
        '
        'dgvGroups
        '
        Me.dgvGroups.AllowUserToAddRows = False
        Me.dgvGroups.AllowUserToDeleteRows = False
        Me.dgvGroups.AllowUserToOrderColumns = True
        Me.dgvGroups.AllowUserToResizeRows = False
        Me.dgvGroups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvGroups.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvGroups.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGroups.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGroups.CheckBoxes = False
        Me.dgvGroups.ColorColumnWidth = 0!
        Me.dgvGroups.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroups.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvGroups.ColumnsSaved = False
        Me.dgvGroups.ColumnsVisible = 2
        Me.dgvGroups.DateColumns = CType(resources.GetObject("dgvGroups.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.DateFormat = Nothing
        Me.dgvGroups.DecimalColumns = CType(resources.GetObject("dgvGroups.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroups.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvGroups.FrozenColumns = CType(resources.GetObject("dgvGroups.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.GroupBrowse = False
        Me.dgvGroups.HiddenColumns = CType(resources.GetObject("dgvGroups.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.IDColumn = 2
        Me.dgvGroups.IgnoreSpecialColumns = False
        Me.dgvGroups.Location = New System.Drawing.Point(11, 38)
        Me.dgvGroups.MoneyColumns = CType(resources.GetObject("dgvGroups.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.Name = "dgvGroups"
        Me.dgvGroups.Navigator = False
        Me.dgvGroups.NavigatorNode = Nothing
        Me.dgvGroups.Notifications = False
        Me.dgvGroups.PercentColumns = CType(resources.GetObject("dgvGroups.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.PickerName = Nothing
        Me.dgvGroups.ReadOnly = True
        Me.dgvGroups.RowHeadersVisible = False
        Me.dgvGroups.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvGroups.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvGroups.RowTemplate.Height = 19
        Me.dgvGroups.SaveColumns = True
        Me.dgvGroups.SelectFirstRow = False
        Me.dgvGroups.SelectFirstRowValue = -9999
        Me.dgvGroups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGroups.Size = New System.Drawing.Size(500, 289)
        Me.dgvGroups.StandardTab = True
        Me.dgvGroups.SubduedColumns = CType(resources.GetObject("dgvGroups.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.TabIndex = 13
        Me.dgvGroups.TimeColumns = CType(resources.GetObject("dgvGroups.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.TimeFormat = Nothing
        Me.dgvGroups.WeekdayColumns = CType(resources.GetObject("dgvGroups.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'cboViewGroup
        '
        Me.cboViewGroup.DisplayMember = "Description"
        Me.cboViewGroup.InitialValueIsNothing = False
        Me.cboViewGroup.Location = New System.Drawing.Point(59, 10)
        Me.cboViewGroup.Name = "cboViewGroup"
        Me.cboViewGroup.PreventDropDown = False
        Me.cboViewGroup.SelectNothingFlag = False
        Me.cboViewGroup.Size = New System.Drawing.Size(132, 21)
        Me.cboViewGroup.TabIndex = 18
        Me.cboViewGroup.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(11, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "View:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSkipNotifications
        '
        Me.chkSkipNotifications.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSkipNotifications.AutoEllipsis = True
        Me.chkSkipNotifications.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSkipNotifications.Location = New System.Drawing.Point(6, 38)
        Me.chkSkipNotifications.Name = "chkSkipNotifications"
        Me.chkSkipNotifications.Size = New System.Drawing.Size(119, 24)
        Me.chkSkipNotifications.TabIndex = 10
        Me.chkSkipNotifications.Text = "Skip Notifications:"
        '
        'frmImportReservations
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(626, 377)
        Me.Controls.Add(Me.pnlWizard1)
        Me.Controls.Add(Me.pnlWizard3)
        Me.Controls.Add(Me.pnlWizard2)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(642, 413)
        Me.Name = "frmImportReservations"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Import Reservations"
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlWizard1.PerformLayout()
        Me.pnlWizard2.ResumeLayout(False)
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizard3.ResumeLayout(False)
        CType(Me.dgvGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFileSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents opnImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWizard2 As System.Windows.Forms.Panel
    Friend WithEvents pnlWizard3 As System.Windows.Forms.Panel
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents btnDoNotImportRoom As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnassignRoom As TELLERA.Common.Controls.Button
    Friend WithEvents btnAssignRoom As TELLERA.Common.Controls.Button
    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboViewRoom As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDoNotImportGroup As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnassignGroup As TELLERA.Common.Controls.Button
    Friend WithEvents btnAssignGroup As TELLERA.Common.Controls.Button
    Friend WithEvents dgvGroups As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboViewGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnViewErrors As TELLERA.Common.Controls.Button
    Friend WithEvents chkSkipNotifications As TELLERA.Common.Controls.CheckBox
End Class
