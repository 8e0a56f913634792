<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKioskProfileEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKioskProfileEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.cboDefaultImage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboDefaultTranslation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.cboArea = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblArea = New TELLERA.Common.Controls.Label()
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabRooms = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.tabMenuItems = New System.Windows.Forms.TabPage()
        Me.pikMenuItems = New TELLERA.Common.Controls.Picker()
        Me.tabImages = New System.Windows.Forms.TabPage()
        Me.pnlImage = New System.Windows.Forms.Panel()
        Me.pnlImageBase = New System.Windows.Forms.Panel()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.pnlImageList = New System.Windows.Forms.Panel()
        Me.dgvImages = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlImageControls = New System.Windows.Forms.Panel()
        Me.btnNewImage = New TELLERA.Common.Controls.Button()
        Me.btnDeleteImage = New TELLERA.Common.Controls.Button()
        Me.opnImage = New System.Windows.Forms.OpenFileDialog()
        Me.tabTranslations = New System.Windows.Forms.TabPage()
        Me.pikTranslations = New TELLERA.Common.Controls.Picker()
        Me.tabParameters = New System.Windows.Forms.TabPage()
        Me.dgvParameters = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRegistryUseGlobal = New TELLERA.Common.Controls.Button()
        Me.btnRegistryEdit = New TELLERA.Common.Controls.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboRegistryArea = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.tabWebText = New System.Windows.Forms.TabPage()
        Me.dgvWebText = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnWebTextUseGlobal = New TELLERA.Common.Controls.Button()
        Me.btnWebTextEdit = New TELLERA.Common.Controls.Button()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabMenuItems.SuspendLayout()
        Me.tabImages.SuspendLayout()
        Me.pnlImage.SuspendLayout()
        Me.pnlImageBase.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImageList.SuspendLayout()
        CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImageControls.SuspendLayout()
        Me.tabTranslations.SuspendLayout()
        Me.tabParameters.SuspendLayout()
        CType(Me.dgvParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tabWebText.SuspendLayout()
        CType(Me.dgvWebText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Controls.Add(Me.tabMenuItems)
        Me.tabItem.Controls.Add(Me.tabTranslations)
        Me.tabItem.Controls.Add(Me.tabImages)
        Me.tabItem.Controls.Add(Me.tabParameters)
        Me.tabItem.Controls.Add(Me.tabWebText)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Location = New System.Drawing.Point(8, 10)
        Me.tabItem.Size = New System.Drawing.Size(754, 392)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 410)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 410)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 410)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 410)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.cboDefaultImage)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.cboDefaultTranslation)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.cboArea)
        Me.tabDescription.Controls.Add(Me.lblArea)
        Me.tabDescription.Controls.Add(Me.cboFloor)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.cboBuilding)
        Me.tabDescription.Controls.Add(Me.lblBuilding)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 366)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Kiosk Profile"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'cboDefaultImage
        '
        Me.cboDefaultImage.DisplayMember = "Description"
        Me.cboDefaultImage.FormattingEnabled = True
        Me.cboDefaultImage.InitialValueIsNothing = False
        Me.cboDefaultImage.Location = New System.Drawing.Point(126, 142)
        Me.cboDefaultImage.Name = "cboDefaultImage"
        Me.cboDefaultImage.PreventDropDown = False
        Me.cboDefaultImage.SelectNothingFlag = False
        Me.cboDefaultImage.Size = New System.Drawing.Size(231, 21)
        Me.cboDefaultImage.TabIndex = 5
        Me.cboDefaultImage.Tag = "DefaultImageID"
        Me.cboDefaultImage.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Default Floor Plan:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDefaultTranslation
        '
        Me.cboDefaultTranslation.DisplayMember = "Description"
        Me.cboDefaultTranslation.FormattingEnabled = True
        Me.cboDefaultTranslation.InitialValueIsNothing = False
        Me.cboDefaultTranslation.Location = New System.Drawing.Point(126, 115)
        Me.cboDefaultTranslation.Name = "cboDefaultTranslation"
        Me.cboDefaultTranslation.PreventDropDown = False
        Me.cboDefaultTranslation.SelectNothingFlag = False
        Me.cboDefaultTranslation.Size = New System.Drawing.Size(231, 21)
        Me.cboDefaultTranslation.TabIndex = 4
        Me.cboDefaultTranslation.Tag = "DefaultTranslationID"
        Me.cboDefaultTranslation.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Default Translation:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboArea
        '
        Me.cboArea.DisplayMember = "Description"
        Me.cboArea.FormattingEnabled = True
        Me.cboArea.InitialValueIsNothing = False
        Me.cboArea.Location = New System.Drawing.Point(126, 88)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.PreventDropDown = False
        Me.cboArea.SelectNothingFlag = False
        Me.cboArea.Size = New System.Drawing.Size(231, 21)
        Me.cboArea.TabIndex = 3
        Me.cboArea.Tag = "AreaID"
        Me.cboArea.ValueMember = "ID"
        '
        'lblArea
        '
        Me.lblArea.AutoEllipsis = True
        Me.lblArea.HighlightBorder = False
        Me.lblArea.Location = New System.Drawing.Point(4, 87)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(116, 20)
        Me.lblArea.TabIndex = 13
        Me.lblArea.Text = "Area:"
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFloor
        '
        Me.cboFloor.DisplayMember = "Description"
        Me.cboFloor.FormattingEnabled = True
        Me.cboFloor.InitialValueIsNothing = False
        Me.cboFloor.Location = New System.Drawing.Point(126, 61)
        Me.cboFloor.Name = "cboFloor"
        Me.cboFloor.PreventDropDown = False
        Me.cboFloor.SelectNothingFlag = False
        Me.cboFloor.Size = New System.Drawing.Size(231, 21)
        Me.cboFloor.TabIndex = 2
        Me.cboFloor.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Floor:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.FormattingEnabled = True
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(126, 34)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(231, 21)
        Me.cboBuilding.TabIndex = 1
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(4, 33)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(116, 20)
        Me.lblBuilding.TabIndex = 9
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(126, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(605, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Size = New System.Drawing.Size(746, 366)
        Me.tabRooms.TabIndex = 3
        Me.tabRooms.Text = "Rooms"
        Me.tabRooms.UseVisualStyleBackColor = True
        '
        'rpRooms
        '
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.KioskProfiles
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 366)
        Me.rpRooms.TabIndex = 0
        '
        'tabMenuItems
        '
        Me.tabMenuItems.Controls.Add(Me.pikMenuItems)
        Me.tabMenuItems.Location = New System.Drawing.Point(4, 22)
        Me.tabMenuItems.Name = "tabMenuItems"
        Me.tabMenuItems.Size = New System.Drawing.Size(746, 366)
        Me.tabMenuItems.TabIndex = 4
        Me.tabMenuItems.Text = "Menu Items"
        Me.tabMenuItems.UseVisualStyleBackColor = True
        '
        'pikMenuItems
        '
        Me.pikMenuItems.AllowAddAll = True
        Me.pikMenuItems.AllowRemoveAll = True
        Me.pikMenuItems.AvailableColumnsVisible = 1
        Me.pikMenuItems.AvailableIDColumn = -9999
        Me.pikMenuItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikMenuItems.FilterAddAll = "Selected <> 2"
        Me.pikMenuItems.FilterAvailable = "Selected = 0"
        Me.pikMenuItems.FilterPreselected = "Selected = 2"
        Me.pikMenuItems.FilterRemoveAll = "Selected <> 2"
        Me.pikMenuItems.FilterSelected = "Selected = 1"
        Me.pikMenuItems.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikMenuItems.Items = Nothing
        Me.pikMenuItems.Location = New System.Drawing.Point(0, 0)
        Me.pikMenuItems.LockSelection = False
        Me.pikMenuItems.Name = "pikMenuItems"
        Me.pikMenuItems.NonNumericIDColumn = False
        Me.pikMenuItems.PreSelectedHeaderText = Nothing
        Me.pikMenuItems.PreSelectedItemsSelectable = False
        Me.pikMenuItems.PreSelectedItemsUnselectableOnly = False
        Me.pikMenuItems.RoomFeatures = False
        Me.pikMenuItems.SelectedColumnsVisible = 1
        Me.pikMenuItems.SelectedHeaderText = "Selected"
        Me.pikMenuItems.SelectedIDColumn = -9999
        Me.pikMenuItems.SequenceSelectedItems = True
        Me.pikMenuItems.ShowInactive = False
        Me.pikMenuItems.Size = New System.Drawing.Size(746, 366)
        Me.pikMenuItems.TabIndex = 0
        '
        'tabImages
        '
        Me.tabImages.Controls.Add(Me.pnlImage)
        Me.tabImages.Location = New System.Drawing.Point(4, 22)
        Me.tabImages.Name = "tabImages"
        Me.tabImages.Size = New System.Drawing.Size(746, 366)
        Me.tabImages.TabIndex = 5
        Me.tabImages.Text = "Images"
        Me.tabImages.UseVisualStyleBackColor = True
        '
        'pnlImage
        '
        Me.pnlImage.Controls.Add(Me.pnlImageBase)
        Me.pnlImage.Controls.Add(Me.pnlImageList)
        Me.pnlImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImage.Location = New System.Drawing.Point(0, 0)
        Me.pnlImage.Name = "pnlImage"
        Me.pnlImage.Size = New System.Drawing.Size(746, 366)
        Me.pnlImage.TabIndex = 15
        '
        'pnlImageBase
        '
        Me.pnlImageBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlImageBase.AutoScroll = True
        Me.pnlImageBase.Controls.Add(Me.picImage)
        Me.pnlImageBase.Location = New System.Drawing.Point(0, 140)
        Me.pnlImageBase.Name = "pnlImageBase"
        Me.pnlImageBase.Size = New System.Drawing.Size(746, 226)
        Me.pnlImageBase.TabIndex = 13
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picImage.Location = New System.Drawing.Point(0, 0)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(746, 223)
        Me.picImage.TabIndex = 12
        Me.picImage.TabStop = False
        '
        'pnlImageList
        '
        Me.pnlImageList.Controls.Add(Me.dgvImages)
        Me.pnlImageList.Controls.Add(Me.pnlImageControls)
        Me.pnlImageList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlImageList.Location = New System.Drawing.Point(0, 0)
        Me.pnlImageList.Name = "pnlImageList"
        Me.pnlImageList.Size = New System.Drawing.Size(746, 140)
        Me.pnlImageList.TabIndex = 0
        '
        'dgvImages
        '
        Me.dgvImages.AllowUserToAddRows = False
        Me.dgvImages.AllowUserToDeleteRows = False
        Me.dgvImages.AllowUserToOrderColumns = True
        Me.dgvImages.AllowUserToResizeRows = False
        Me.dgvImages.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvImages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvImages.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvImages.CheckBoxes = False
        Me.dgvImages.ColorColumnWidth = 0!
        Me.dgvImages.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvImages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImages.ColumnsSaved = False
        Me.dgvImages.ColumnsVisible = 2
        Me.dgvImages.DateColumns = CType(resources.GetObject("dgvImages.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.DateFormat = Nothing
        Me.dgvImages.DecimalColumns = CType(resources.GetObject("dgvImages.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImages.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImages.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvImages.FrozenColumns = CType(resources.GetObject("dgvImages.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.GroupBrowse = False
        Me.dgvImages.HiddenColumns = CType(resources.GetObject("dgvImages.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.IDColumn = 2
        Me.dgvImages.IgnoreSpecialColumns = False
        Me.dgvImages.Location = New System.Drawing.Point(0, 0)
        Me.dgvImages.MoneyColumns = CType(resources.GetObject("dgvImages.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.Name = "dgvImages"
        Me.dgvImages.Navigator = False
        Me.dgvImages.NavigatorNode = Nothing
        Me.dgvImages.Notifications = False
        Me.dgvImages.PercentColumns = CType(resources.GetObject("dgvImages.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.PickerName = Nothing
        Me.dgvImages.ReadOnly = True
        Me.dgvImages.RowHeadersVisible = False
        Me.dgvImages.RowHeadersWidth = 28
        Me.dgvImages.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvImages.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvImages.RowTemplate.Height = 19
        Me.dgvImages.SaveColumns = True
        Me.dgvImages.SelectFirstRow = True
        Me.dgvImages.SelectFirstRowValue = -9999
        Me.dgvImages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImages.Size = New System.Drawing.Size(660, 140)
        Me.dgvImages.StandardTab = True
        Me.dgvImages.SubduedColumns = CType(resources.GetObject("dgvImages.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.TabIndex = 13
        Me.dgvImages.TimeColumns = CType(resources.GetObject("dgvImages.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.TimeFormat = Nothing
        Me.dgvImages.WeekdayColumns = CType(resources.GetObject("dgvImages.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlImageControls
        '
        Me.pnlImageControls.Controls.Add(Me.btnNewImage)
        Me.pnlImageControls.Controls.Add(Me.btnDeleteImage)
        Me.pnlImageControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlImageControls.Location = New System.Drawing.Point(660, 0)
        Me.pnlImageControls.Name = "pnlImageControls"
        Me.pnlImageControls.Size = New System.Drawing.Size(86, 140)
        Me.pnlImageControls.TabIndex = 0
        '
        'btnNewImage
        '
        Me.btnNewImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewImage.AutoEllipsis = True
        Me.btnNewImage.Location = New System.Drawing.Point(6, 3)
        Me.btnNewImage.Name = "btnNewImage"
        Me.btnNewImage.Size = New System.Drawing.Size(75, 23)
        Me.btnNewImage.TabIndex = 1
        Me.btnNewImage.Text = "&New"
        '
        'btnDeleteImage
        '
        Me.btnDeleteImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteImage.AutoEllipsis = True
        Me.btnDeleteImage.Location = New System.Drawing.Point(6, 27)
        Me.btnDeleteImage.Name = "btnDeleteImage"
        Me.btnDeleteImage.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteImage.TabIndex = 2
        Me.btnDeleteImage.Text = "&Delete"
        '
        'opnImage
        '
        Me.opnImage.Filter = "Bitmap files (*.bmp)|*.bmp|GIF files (*.gif)|*.gif|Icon files (*.ico)|*.ico|JPG Files (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|All files (*.*)|*.*"
        Me.opnImage.FilterIndex = 6
        Me.opnImage.Multiselect = True
        Me.opnImage.RestoreDirectory = True
        Me.opnImage.Title = "Find Image"
        '
        'tabTranslations
        '
        Me.tabTranslations.Controls.Add(Me.pikTranslations)
        Me.tabTranslations.Location = New System.Drawing.Point(4, 22)
        Me.tabTranslations.Name = "tabTranslations"
        Me.tabTranslations.Size = New System.Drawing.Size(746, 366)
        Me.tabTranslations.TabIndex = 6
        Me.tabTranslations.Text = "Translations"
        Me.tabTranslations.UseVisualStyleBackColor = True
        '
        'pikTranslations
        '
        Me.pikTranslations.AllowAddAll = True
        Me.pikTranslations.AllowRemoveAll = True
        Me.pikTranslations.AvailableColumnsVisible = 1
        Me.pikTranslations.AvailableIDColumn = -9999
        Me.pikTranslations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikTranslations.FilterAddAll = "Selected <> 2"
        Me.pikTranslations.FilterAvailable = "Selected = 0"
        Me.pikTranslations.FilterPreselected = "Selected = 2"
        Me.pikTranslations.FilterRemoveAll = "Selected <> 2"
        Me.pikTranslations.FilterSelected = "Selected = 1"
        Me.pikTranslations.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikTranslations.Items = Nothing
        Me.pikTranslations.Location = New System.Drawing.Point(0, 0)
        Me.pikTranslations.LockSelection = False
        Me.pikTranslations.Name = "pikTranslations"
        Me.pikTranslations.NonNumericIDColumn = False
        Me.pikTranslations.PreSelectedHeaderText = Nothing
        Me.pikTranslations.PreSelectedItemsSelectable = False
        Me.pikTranslations.PreSelectedItemsUnselectableOnly = False
        Me.pikTranslations.RoomFeatures = False
        Me.pikTranslations.SelectedColumnsVisible = 1
        Me.pikTranslations.SelectedHeaderText = "Selected"
        Me.pikTranslations.SelectedIDColumn = -9999
        Me.pikTranslations.SequenceSelectedItems = False
        Me.pikTranslations.ShowInactive = False
        Me.pikTranslations.Size = New System.Drawing.Size(746, 366)
        Me.pikTranslations.TabIndex = 1
        '
        'tabParameters
        '
        Me.tabParameters.Controls.Add(Me.dgvParameters)
        Me.tabParameters.Controls.Add(Me.Panel2)
        Me.tabParameters.Controls.Add(Me.Panel3)
        Me.tabParameters.Location = New System.Drawing.Point(4, 22)
        Me.tabParameters.Name = "tabParameters"
        Me.tabParameters.Size = New System.Drawing.Size(746, 366)
        Me.tabParameters.TabIndex = 12
        Me.tabParameters.Text = "Parameters"
        Me.tabParameters.UseVisualStyleBackColor = True
        '
        'dgvParameters
        '
        Me.dgvParameters.AllowUserToAddRows = False
        Me.dgvParameters.AllowUserToDeleteRows = False
        Me.dgvParameters.AllowUserToOrderColumns = True
        Me.dgvParameters.AllowUserToResizeRows = False
        Me.dgvParameters.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvParameters.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvParameters.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvParameters.CheckBoxes = False
        Me.dgvParameters.ColorColumnWidth = 0!
        Me.dgvParameters.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvParameters.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvParameters.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvParameters.ColumnsSaved = False
        Me.dgvParameters.ColumnsVisible = 4
        Me.dgvParameters.DateColumns = CType(resources.GetObject("dgvParameters.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.DateFormat = Nothing
        Me.dgvParameters.DecimalColumns = CType(resources.GetObject("dgvParameters.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvParameters.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvParameters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvParameters.FrozenColumns = CType(resources.GetObject("dgvParameters.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.GroupBrowse = False
        Me.dgvParameters.HiddenColumns = CType(resources.GetObject("dgvParameters.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.IDColumn = 4
        Me.dgvParameters.IgnoreSpecialColumns = False
        Me.dgvParameters.Location = New System.Drawing.Point(0, 27)
        Me.dgvParameters.MoneyColumns = CType(resources.GetObject("dgvParameters.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.MultiSelect = False
        Me.dgvParameters.Name = "dgvParameters"
        Me.dgvParameters.Navigator = False
        Me.dgvParameters.NavigatorNode = Nothing
        Me.dgvParameters.Notifications = False
        Me.dgvParameters.PercentColumns = CType(resources.GetObject("dgvParameters.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.PickerName = Nothing
        Me.dgvParameters.ReadOnly = True
        Me.dgvParameters.RowHeadersVisible = False
        Me.dgvParameters.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvParameters.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvParameters.RowTemplate.Height = 19
        Me.dgvParameters.SaveColumns = True
        Me.dgvParameters.SelectFirstRow = False
        Me.dgvParameters.SelectFirstRowValue = -9999
        Me.dgvParameters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvParameters.Size = New System.Drawing.Size(659, 339)
        Me.dgvParameters.StandardTab = True
        Me.dgvParameters.SubduedColumns = CType(resources.GetObject("dgvParameters.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.TabIndex = 1
        Me.dgvParameters.TimeColumns = CType(resources.GetObject("dgvParameters.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvParameters.TimeFormat = Nothing
        Me.dgvParameters.WeekdayColumns = CType(resources.GetObject("dgvParameters.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnRegistryUseGlobal)
        Me.Panel2.Controls.Add(Me.btnRegistryEdit)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(659, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(87, 339)
        Me.Panel2.TabIndex = 2
        '
        'btnRegistryUseGlobal
        '
        Me.btnRegistryUseGlobal.AutoEllipsis = True
        Me.btnRegistryUseGlobal.Location = New System.Drawing.Point(6, 25)
        Me.btnRegistryUseGlobal.Name = "btnRegistryUseGlobal"
        Me.btnRegistryUseGlobal.Size = New System.Drawing.Size(75, 23)
        Me.btnRegistryUseGlobal.TabIndex = 1
        Me.btnRegistryUseGlobal.Text = "&Use Global"
        Me.btnRegistryUseGlobal.UseVisualStyleBackColor = True
        '
        'btnRegistryEdit
        '
        Me.btnRegistryEdit.AutoEllipsis = True
        Me.btnRegistryEdit.Location = New System.Drawing.Point(6, 0)
        Me.btnRegistryEdit.Name = "btnRegistryEdit"
        Me.btnRegistryEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnRegistryEdit.TabIndex = 0
        Me.btnRegistryEdit.Text = "&Edit"
        Me.btnRegistryEdit.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cboRegistryArea)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(746, 27)
        Me.Panel3.TabIndex = 0
        '
        'cboRegistryArea
        '
        Me.cboRegistryArea.DisplayMember = "Description"
        Me.cboRegistryArea.InitialValueIsNothing = False
        Me.cboRegistryArea.Location = New System.Drawing.Point(43, 3)
        Me.cboRegistryArea.Name = "cboRegistryArea"
        Me.cboRegistryArea.PreventDropDown = False
        Me.cboRegistryArea.SelectNothingFlag = False
        Me.cboRegistryArea.Size = New System.Drawing.Size(168, 21)
        Me.cboRegistryArea.TabIndex = 0
        Me.cboRegistryArea.ValueMember = "ID"
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(3, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 20)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Area:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabWebText
        '
        Me.tabWebText.Controls.Add(Me.dgvWebText)
        Me.tabWebText.Controls.Add(Me.Panel4)
        Me.tabWebText.Location = New System.Drawing.Point(4, 22)
        Me.tabWebText.Name = "tabWebText"
        Me.tabWebText.Size = New System.Drawing.Size(746, 366)
        Me.tabWebText.TabIndex = 13
        Me.tabWebText.Text = "Help Text"
        Me.tabWebText.UseVisualStyleBackColor = True
        '
        'dgvWebText
        '
        Me.dgvWebText.AllowUserToAddRows = False
        Me.dgvWebText.AllowUserToDeleteRows = False
        Me.dgvWebText.AllowUserToOrderColumns = True
        Me.dgvWebText.AllowUserToResizeRows = False
        Me.dgvWebText.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebText.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebText.CheckBoxes = False
        Me.dgvWebText.ColorColumnWidth = 0!
        Me.dgvWebText.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebText.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvWebText.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWebText.ColumnsSaved = False
        Me.dgvWebText.ColumnsVisible = 3
        Me.dgvWebText.DateColumns = CType(resources.GetObject("dgvWebText.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.DateFormat = Nothing
        Me.dgvWebText.DecimalColumns = CType(resources.GetObject("dgvWebText.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebText.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvWebText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebText.FrozenColumns = CType(resources.GetObject("dgvWebText.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.GroupBrowse = False
        Me.dgvWebText.HiddenColumns = CType(resources.GetObject("dgvWebText.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.IDColumn = 3
        Me.dgvWebText.IgnoreSpecialColumns = False
        Me.dgvWebText.Location = New System.Drawing.Point(0, 0)
        Me.dgvWebText.MoneyColumns = CType(resources.GetObject("dgvWebText.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.MultiSelect = False
        Me.dgvWebText.Name = "dgvWebText"
        Me.dgvWebText.Navigator = False
        Me.dgvWebText.NavigatorNode = Nothing
        Me.dgvWebText.Notifications = False
        Me.dgvWebText.PercentColumns = CType(resources.GetObject("dgvWebText.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.PickerName = Nothing
        Me.dgvWebText.ReadOnly = True
        Me.dgvWebText.RowHeadersVisible = False
        Me.dgvWebText.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebText.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvWebText.RowTemplate.Height = 19
        Me.dgvWebText.SaveColumns = True
        Me.dgvWebText.SelectFirstRow = False
        Me.dgvWebText.SelectFirstRowValue = -9999
        Me.dgvWebText.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebText.Size = New System.Drawing.Size(659, 366)
        Me.dgvWebText.StandardTab = True
        Me.dgvWebText.SubduedColumns = CType(resources.GetObject("dgvWebText.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.TabIndex = 1
        Me.dgvWebText.TimeColumns = CType(resources.GetObject("dgvWebText.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebText.TimeFormat = Nothing
        Me.dgvWebText.WeekdayColumns = CType(resources.GetObject("dgvWebText.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnWebTextUseGlobal)
        Me.Panel4.Controls.Add(Me.btnWebTextEdit)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(659, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(87, 366)
        Me.Panel4.TabIndex = 2
        '
        'btnWebTextUseGlobal
        '
        Me.btnWebTextUseGlobal.AutoEllipsis = True
        Me.btnWebTextUseGlobal.Location = New System.Drawing.Point(6, 25)
        Me.btnWebTextUseGlobal.Name = "btnWebTextUseGlobal"
        Me.btnWebTextUseGlobal.Size = New System.Drawing.Size(75, 23)
        Me.btnWebTextUseGlobal.TabIndex = 1
        Me.btnWebTextUseGlobal.Text = "&Use Global"
        Me.btnWebTextUseGlobal.UseVisualStyleBackColor = True
        '
        'btnWebTextEdit
        '
        Me.btnWebTextEdit.AutoEllipsis = True
        Me.btnWebTextEdit.Location = New System.Drawing.Point(6, 0)
        Me.btnWebTextEdit.Name = "btnWebTextEdit"
        Me.btnWebTextEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnWebTextEdit.TabIndex = 0
        Me.btnWebTextEdit.Text = "&Edit"
        Me.btnWebTextEdit.UseVisualStyleBackColor = True
        '
        'frmKioskProfileEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 434)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 470)
        Me.Name = "frmKioskProfileEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Kiosk Profile"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabRooms.ResumeLayout(False)
        Me.tabMenuItems.ResumeLayout(False)
        Me.tabImages.ResumeLayout(False)
        Me.pnlImage.ResumeLayout(False)
        Me.pnlImageBase.ResumeLayout(False)
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImageList.ResumeLayout(False)
        CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImageControls.ResumeLayout(False)
        Me.tabTranslations.ResumeLayout(False)
        Me.tabParameters.ResumeLayout(False)
        CType(Me.dgvParameters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tabWebText.ResumeLayout(False)
        CType(Me.dgvWebText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboFloor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents tabMenuItems As System.Windows.Forms.TabPage
    Friend WithEvents pikMenuItems As TELLERA.Common.Controls.Picker
    Friend WithEvents tabImages As System.Windows.Forms.TabPage
    Friend WithEvents pnlImage As System.Windows.Forms.Panel
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents pnlImageList As System.Windows.Forms.Panel
    Friend WithEvents dgvImages As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlImageControls As System.Windows.Forms.Panel
    Friend WithEvents btnNewImage As TELLERA.Common.Controls.Button
    Friend WithEvents btnDeleteImage As TELLERA.Common.Controls.Button
    Friend WithEvents opnImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabTranslations As System.Windows.Forms.TabPage
    Friend WithEvents pikTranslations As TELLERA.Common.Controls.Picker
    Friend WithEvents cboArea As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblArea As TELLERA.Common.Controls.Label
    Friend WithEvents tabParameters As System.Windows.Forms.TabPage
    Friend WithEvents dgvParameters As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRegistryUseGlobal As TELLERA.Common.Controls.Button
    Friend WithEvents btnRegistryEdit As TELLERA.Common.Controls.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboRegistryArea As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents tabWebText As System.Windows.Forms.TabPage
    Friend WithEvents dgvWebText As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnWebTextUseGlobal As TELLERA.Common.Controls.Button
    Friend WithEvents btnWebTextEdit As TELLERA.Common.Controls.Button
    Friend WithEvents cboDefaultTranslation As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultImage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlImageBase As System.Windows.Forms.Panel
    Friend WithEvents txtDescription As TextBox
End Class
