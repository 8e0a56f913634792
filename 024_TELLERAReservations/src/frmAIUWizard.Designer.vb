Partial Class frmAIUWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents pnlFile As System.Windows.Forms.Panel
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnFileSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboImportFormat As TELLERA.Common.Controls.ComboBox
    Friend WithEvents opnSessionData As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboView As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnAssignRoom As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnassign As TELLERA.Common.Controls.Button
    Friend WithEvents btnDoNotImport As TELLERA.Common.Controls.Button
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRooms As System.Windows.Forms.Panel
    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlDates As System.Windows.Forms.Panel
    Friend WithEvents dgvDateTotals As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnAddDates As TELLERA.Common.Controls.Button
    Friend WithEvents btnDeleteDates As TELLERA.Common.Controls.Button
    Friend WithEvents btnViewErrors As TELLERA.Common.Controls.Button
    Friend WithEvents btnExportErrors As TELLERA.Common.Controls.Button
    Friend WithEvents btnHolidays As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAIUWizard))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.pnlFile = New System.Windows.Forms.Panel
        Me.btnExportErrors = New TELLERA.Common.Controls.Button
        Me.btnViewErrors = New TELLERA.Common.Controls.Button
        Me.cboImportFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.btnFileSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.opnSessionData = New System.Windows.Forms.OpenFileDialog
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.pnlRooms = New System.Windows.Forms.Panel
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.btnDoNotImport = New TELLERA.Common.Controls.Button
        Me.btnUnassign = New TELLERA.Common.Controls.Button
        Me.btnAssignRoom = New TELLERA.Common.Controls.Button
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.cboView = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.pnlDates = New System.Windows.Forms.Panel
        Me.btnHolidays = New TELLERA.Common.Controls.Button
        Me.btnDeleteDates = New TELLERA.Common.Controls.Button
        Me.btnAddDates = New TELLERA.Common.Controls.Button
        Me.dgvDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvDateTotals = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlFile.SuspendLayout()
        Me.pnlRooms.SuspendLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDates.SuspendLayout()
        CType(Me.dgvDates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDateTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'hlpHelpProvider
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        'btnCancel
        Me.btnCancel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 320)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        'btnNext
        Me.btnNext.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(556, 320)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next >"
        'pnlFile
        Me.pnlFile.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles))
        Me.pnlFile.Controls.Add(Me.btnExportErrors)
        Me.pnlFile.Controls.Add(Me.btnViewErrors)
        Me.pnlFile.Controls.Add(Me.cboImportFormat)
        Me.pnlFile.Controls.Add(Me.Label2)
        Me.pnlFile.Controls.Add(Me.btnFileSearch)
        Me.pnlFile.Controls.Add(Me.txtFileName)
        Me.pnlFile.Controls.Add(Me.Label1)
        Me.pnlFile.Location = New System.Drawing.Point(0, 0)
        Me.pnlFile.Name = "pnlFile"
        Me.pnlFile.Size = New System.Drawing.Size(637, 308)
        Me.pnlFile.TabIndex = 2
        'btnExportErrors
        Me.btnExportErrors.AutoEllipsis = True
        Me.btnExportErrors.Enabled = False
        Me.btnExportErrors.Location = New System.Drawing.Point(361, 36)
        Me.btnExportErrors.Name = "btnExportErrors"
        Me.btnExportErrors.Size = New System.Drawing.Size(75, 23)
        Me.btnExportErrors.TabIndex = 4
        Me.btnExportErrors.Text = "&Export Errors"
        'btnViewErrors
        Me.btnViewErrors.AutoEllipsis = True
        Me.btnViewErrors.Enabled = False
        Me.btnViewErrors.Location = New System.Drawing.Point(280, 36)
        Me.btnViewErrors.Name = "btnViewErrors"
        Me.btnViewErrors.Size = New System.Drawing.Size(75, 23)
        Me.btnViewErrors.TabIndex = 2
        Me.btnViewErrors.Text = "&View Errors"
        'cboImportFormat
        Me.cboImportFormat.DisplayMember = "Description"
        Me.cboImportFormat.InitialValueIsNothing = False
        Me.cboImportFormat.Location = New System.Drawing.Point(144, 36)
        Me.cboImportFormat.Name = "cboImportFormat"
        Me.cboImportFormat.PreventDropDown = False
        Me.cboImportFormat.SelectNothingFlag = False
        Me.cboImportFormat.Size = New System.Drawing.Size(128, 21)
        Me.cboImportFormat.TabIndex = 1
        Me.cboImportFormat.ValueMember = "ID"
        'Label2
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Import Format:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'btnFileSearch
        Me.btnFileSearch.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnFileSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnFileSearch.Image = CType(resources.GetObject("btnFileSearch.Image"), System.Drawing.Image)
        Me.btnFileSearch.Location = New System.Drawing.Point(489, 8)
        Me.btnFileSearch.Name = "btnFileSearch"
        Me.btnFileSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnFileSearch.TabIndex = 0
        'txtFileName
        Me.txtFileName.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.txtFileName.Location = New System.Drawing.Point(144, 8)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(341, 20)
        Me.txtFileName.TabIndex = 1
        'Label1
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Session Data Import File:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'opnSessionData
        Me.opnSessionData.Filter = "Text (*.txt)|*.txt"
        Me.opnSessionData.RestoreDirectory = True
        Me.opnSessionData.Title = "Session Data Import File"
        'Label3
        Me.Label3.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 312)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(628, 2)
        Me.Label3.TabIndex = 3
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'btnPrevious
        Me.btnPrevious.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(476, 320)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        'pnlRooms
        Me.pnlRooms.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles))
        Me.pnlRooms.Controls.Add(Me.cboBuilding)
        Me.pnlRooms.Controls.Add(Me.lblBuilding)
        Me.pnlRooms.Controls.Add(Me.btnDoNotImport)
        Me.pnlRooms.Controls.Add(Me.btnUnassign)
        Me.pnlRooms.Controls.Add(Me.btnAssignRoom)
        Me.pnlRooms.Controls.Add(Me.dgvRooms)
        Me.pnlRooms.Controls.Add(Me.cboView)
        Me.pnlRooms.Controls.Add(Me.Label4)
        Me.pnlRooms.Location = New System.Drawing.Point(0, 0)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(636, 308)
        Me.pnlRooms.TabIndex = 5
        Me.pnlRooms.Visible = False
        'cboBuilding
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(284, 8)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(208, 21)
        Me.cboBuilding.TabIndex = 5
        Me.cboBuilding.ValueMember = "ID"
        'lblBuilding
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(196, 8)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(88, 20)
        Me.lblBuilding.TabIndex = 6
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'btnDoNotImport
        Me.btnDoNotImport.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnDoNotImport.AutoEllipsis = True
        Me.btnDoNotImport.Enabled = False
        Me.btnDoNotImport.Location = New System.Drawing.Point(544, 84)
        Me.btnDoNotImport.Name = "btnDoNotImport"
        Me.btnDoNotImport.Size = New System.Drawing.Size(84, 23)
        Me.btnDoNotImport.TabIndex = 3
        Me.btnDoNotImport.Text = "&Do Not Import"
        'btnUnassign
        Me.btnUnassign.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnUnassign.AutoEllipsis = True
        Me.btnUnassign.Enabled = False
        Me.btnUnassign.Location = New System.Drawing.Point(544, 60)
        Me.btnUnassign.Name = "btnUnassign"
        Me.btnUnassign.Size = New System.Drawing.Size(84, 23)
        Me.btnUnassign.TabIndex = 2
        Me.btnUnassign.Text = "&Unassign"
        'btnAssignRoom
        Me.btnAssignRoom.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAssignRoom.AutoEllipsis = True
        Me.btnAssignRoom.Enabled = False
        Me.btnAssignRoom.Location = New System.Drawing.Point(544, 36)
        Me.btnAssignRoom.Name = "btnAssignRoom"
        Me.btnAssignRoom.Size = New System.Drawing.Size(84, 23)
        Me.btnAssignRoom.TabIndex = 1
        Me.btnAssignRoom.Text = "&Assign"
        'dgvRooms
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0.0!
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
        Me.dgvRooms.Location = New System.Drawing.Point(8, 36)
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
        Me.dgvRooms.Size = New System.Drawing.Size(528, 264)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 0
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        'cboView
        Me.cboView.DisplayMember = "Description"
        Me.cboView.InitialValueIsNothing = False
        Me.cboView.Location = New System.Drawing.Point(56, 8)
        Me.cboView.Name = "cboView"
        Me.cboView.PreventDropDown = False
        Me.cboView.SelectNothingFlag = False
        Me.cboView.Size = New System.Drawing.Size(132, 21)
        Me.cboView.TabIndex = 4
        Me.cboView.ValueMember = "ID"
        'Label4
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "View:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'pnlDates
        Me.pnlDates.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles))
        Me.pnlDates.Controls.Add(Me.btnHolidays)
        Me.pnlDates.Controls.Add(Me.btnDeleteDates)
        Me.pnlDates.Controls.Add(Me.btnAddDates)
        Me.pnlDates.Controls.Add(Me.dgvDates)
        Me.pnlDates.Controls.Add(Me.dgvDateTotals)
        Me.pnlDates.Location = New System.Drawing.Point(0, 0)
        Me.pnlDates.Name = "pnlDates"
        Me.pnlDates.Size = New System.Drawing.Size(636, 308)
        Me.pnlDates.TabIndex = 6
        Me.pnlDates.Visible = False
        'btnHolidays
        Me.btnHolidays.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnHolidays.AutoEllipsis = True
        Me.btnHolidays.Enabled = False
        Me.btnHolidays.Location = New System.Drawing.Point(552, 60)
        Me.btnHolidays.Name = "btnHolidays"
        Me.btnHolidays.Size = New System.Drawing.Size(85, 23)
        Me.btnHolidays.TabIndex = 4
        Me.btnHolidays.Text = "&Special Dates"
        'btnDeleteDates
        Me.btnDeleteDates.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnDeleteDates.AutoEllipsis = True
        Me.btnDeleteDates.Location = New System.Drawing.Point(552, 32)
        Me.btnDeleteDates.Name = "btnDeleteDates"
        Me.btnDeleteDates.Size = New System.Drawing.Size(85, 23)
        Me.btnDeleteDates.TabIndex = 3
        Me.btnDeleteDates.Text = "&Delete"
        'btnAddDates
        Me.btnAddDates.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAddDates.AutoEllipsis = True
        Me.btnAddDates.Location = New System.Drawing.Point(552, 8)
        Me.btnAddDates.Name = "btnAddDates"
        Me.btnAddDates.Size = New System.Drawing.Size(85, 23)
        Me.btnAddDates.TabIndex = 2
        Me.btnAddDates.Text = "&Add"
        'dgvDates
        Me.dgvDates.AllowUserToAddRows = False
        Me.dgvDates.AllowUserToDeleteRows = False
        Me.dgvDates.AllowUserToOrderColumns = True
        Me.dgvDates.AllowUserToResizeRows = False
        Me.dgvDates.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.dgvDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDates.CheckBoxes = False
        Me.dgvDates.ColorColumnWidth = 0.0!
        Me.dgvDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDates.ColumnsSaved = False
        Me.dgvDates.ColumnsVisible = 2
        Me.dgvDates.DateColumns = CType(resources.GetObject("dgvDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.DateFormat = Nothing
        Me.dgvDates.DecimalColumns = CType(resources.GetObject("dgvDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDates.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvDates.FrozenColumns = CType(resources.GetObject("dgvDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.GroupBrowse = False
        Me.dgvDates.HiddenColumns = CType(resources.GetObject("dgvDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.IDColumn = 2
        Me.dgvDates.IgnoreSpecialColumns = False
        Me.dgvDates.Location = New System.Drawing.Point(292, 8)
        Me.dgvDates.MoneyColumns = CType(resources.GetObject("dgvDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.Name = "dgvDates"
        Me.dgvDates.Navigator = False
        Me.dgvDates.NavigatorNode = Nothing
        Me.dgvDates.Notifications = False
        Me.dgvDates.PercentColumns = CType(resources.GetObject("dgvDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.PickerName = Nothing
        Me.dgvDates.ReadOnly = True
        Me.dgvDates.RowHeadersVisible = False
        Me.dgvDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDates.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvDates.RowTemplate.Height = 19
        Me.dgvDates.SaveColumns = True
        Me.dgvDates.SelectFirstRow = False
        Me.dgvDates.SelectFirstRowValue = -9999
        Me.dgvDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDates.Size = New System.Drawing.Size(252, 296)
        Me.dgvDates.StandardTab = True
        Me.dgvDates.SubduedColumns = CType(resources.GetObject("dgvDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.TabIndex = 1
        Me.dgvDates.TimeColumns = CType(resources.GetObject("dgvDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.TimeFormat = Nothing
        Me.dgvDates.WeekdayColumns = CType(resources.GetObject("dgvDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        'dgvDateTotals
        Me.dgvDateTotals.AllowUserToAddRows = False
        Me.dgvDateTotals.AllowUserToDeleteRows = False
        Me.dgvDateTotals.AllowUserToOrderColumns = True
        Me.dgvDateTotals.AllowUserToResizeRows = False
        Me.dgvDateTotals.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles))
        Me.dgvDateTotals.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDateTotals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDateTotals.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDateTotals.CheckBoxes = False
        Me.dgvDateTotals.ColorColumnWidth = 0.0!
        Me.dgvDateTotals.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDateTotals.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDateTotals.ColumnsSaved = False
        Me.dgvDateTotals.ColumnsVisible = 2
        Me.dgvDateTotals.DateColumns = CType(resources.GetObject("dgvDateTotals.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.DateFormat = Nothing
        Me.dgvDateTotals.DecimalColumns = CType(resources.GetObject("dgvDateTotals.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDateTotals.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvDateTotals.FrozenColumns = CType(resources.GetObject("dgvDateTotals.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.GroupBrowse = False
        Me.dgvDateTotals.HiddenColumns = CType(resources.GetObject("dgvDateTotals.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.IDColumn = 2
        Me.dgvDateTotals.IgnoreSpecialColumns = False
        Me.dgvDateTotals.Location = New System.Drawing.Point(8, 8)
        Me.dgvDateTotals.MoneyColumns = CType(resources.GetObject("dgvDateTotals.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.MultiSelect = False
        Me.dgvDateTotals.Name = "dgvDateTotals"
        Me.dgvDateTotals.Navigator = False
        Me.dgvDateTotals.NavigatorNode = Nothing
        Me.dgvDateTotals.Notifications = False
        Me.dgvDateTotals.PercentColumns = CType(resources.GetObject("dgvDateTotals.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.PickerName = Nothing
        Me.dgvDateTotals.ReadOnly = True
        Me.dgvDateTotals.RowHeadersVisible = False
        Me.dgvDateTotals.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDateTotals.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvDateTotals.RowTemplate.Height = 19
        Me.dgvDateTotals.SaveColumns = True
        Me.dgvDateTotals.SelectFirstRow = False
        Me.dgvDateTotals.SelectFirstRowValue = -9999
        Me.dgvDateTotals.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDateTotals.Size = New System.Drawing.Size(276, 296)
        Me.dgvDateTotals.StandardTab = True
        Me.dgvDateTotals.SubduedColumns = CType(resources.GetObject("dgvDateTotals.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.TabIndex = 0
        Me.dgvDateTotals.TimeColumns = CType(resources.GetObject("dgvDateTotals.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDateTotals.TimeFormat = Nothing
        Me.dgvDateTotals.WeekdayColumns = CType(resources.GetObject("dgvDateTotals.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        'frmAIUWizard
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(646, 346)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFile)
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.pnlDates)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(610, 380)
        Me.Name = "frmAIUWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Academic Import Utility"
        Me.pnlFile.ResumeLayout(False)
        Me.pnlFile.PerformLayout()
        Me.pnlRooms.ResumeLayout(False)
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDates.ResumeLayout(False)
        CType(Me.dgvDates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDateTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
