<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomInfo
#Region " Windows Form Designer generated code "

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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoomInfo))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.btnClose = New TELLERA.Common.Controls.Button()
    Me.tabRoomInfo = New System.Windows.Forms.TabControl()
    Me.tabBookings = New System.Windows.Forms.TabPage()
    Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.tabRoom = New System.Windows.Forms.TabPage()
    Me.txtBuildingURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
    Me.txtRoomURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
    Me.lblBuildingURL = New TELLERA.Common.Controls.Label()
    Me.linBuildingURL = New TELLERA.Common.Controls.Label()
    Me.lblRoomURL = New TELLERA.Common.Controls.Label()
    Me.linRoomURL = New TELLERA.Common.Controls.Label()
    Me.Label5 = New TELLERA.Common.Controls.Label()
    Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
    Me.lblFeatures = New TELLERA.Common.Controls.Label()
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.lblHoteling = New TELLERA.Common.Controls.Label()
    Me.linNotes = New TELLERA.Common.Controls.Label()
    Me.linFeatures = New TELLERA.Common.Controls.Label()
    Me.linSetup = New TELLERA.Common.Controls.Label()
    Me.linProperties = New TELLERA.Common.Controls.Label()
    Me.dgvFeatures = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.dgvSetup = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.dgvProperties = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.tabPricing = New System.Windows.Forms.TabPage()
    Me.dgvPricing = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.tabImages = New System.Windows.Forms.TabPage()
    Me.pnlImage = New System.Windows.Forms.Panel()
    Me.pnlImageBase = New System.Windows.Forms.Panel()
    Me.picImage = New System.Windows.Forms.PictureBox()
    Me.pnlImageList = New System.Windows.Forms.Panel()
    Me.dgvImages = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.btnViewPDF = New TELLERA.Common.Controls.Button()
    Me.btnOpen = New TELLERA.Common.Controls.Button()
    Me.tabUDFs = New System.Windows.Forms.TabPage()
    Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.tabRoomInfo.SuspendLayout()
    Me.tabBookings.SuspendLayout()
    CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabRoom.SuspendLayout()
    CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgvProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabPricing.SuspendLayout()
    CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabImages.SuspendLayout()
    Me.pnlImage.SuspendLayout()
    Me.pnlImageBase.SuspendLayout()
    CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlImageList.SuspendLayout()
    CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.tabUDFs.SuspendLayout()
    CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel" & _
        ""
    '
    'btnClose
    '
    Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnClose.AutoEllipsis = True
    Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnClose.Location = New System.Drawing.Point(596, 408)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(75, 23)
    Me.btnClose.TabIndex = 3
    Me.btnClose.Text = "&Close"
    '
    'tabRoomInfo
    '
    Me.tabRoomInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tabRoomInfo.Controls.Add(Me.tabBookings)
    Me.tabRoomInfo.Controls.Add(Me.tabRoom)
    Me.tabRoomInfo.Controls.Add(Me.tabPricing)
    Me.tabRoomInfo.Controls.Add(Me.tabImages)
    Me.tabRoomInfo.Controls.Add(Me.tabUDFs)
    Me.tabRoomInfo.Location = New System.Drawing.Point(8, 8)
    Me.tabRoomInfo.Name = "tabRoomInfo"
    Me.tabRoomInfo.SelectedIndex = 0
    Me.tabRoomInfo.Size = New System.Drawing.Size(664, 392)
    Me.tabRoomInfo.TabIndex = 4
    '
    'tabBookings
    '
    Me.tabBookings.Controls.Add(Me.dgvBookings)
    Me.tabBookings.Location = New System.Drawing.Point(4, 22)
    Me.tabBookings.Name = "tabBookings"
    Me.tabBookings.Size = New System.Drawing.Size(656, 366)
    Me.tabBookings.TabIndex = 0
    Me.tabBookings.Text = "Bookings"
    '
    'dgvBookings
    '
    Me.dgvBookings.AllowUserToAddRows = False
    Me.dgvBookings.AllowUserToDeleteRows = False
    Me.dgvBookings.AllowUserToOrderColumns = True
    Me.dgvBookings.AllowUserToResizeRows = False
    Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvBookings.CheckBoxes = False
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
    Me.dgvBookings.ColumnsSaved = False
    Me.dgvBookings.ColumnsVisible = 11
    Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.DateFormat = Nothing
    Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.DecimalPlaces = 2
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle2
    Me.dgvBookings.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.GroupBrowse = False
    Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.IDColumn = 11
    Me.dgvBookings.IgnoreSpecialColumns = False
    Me.dgvBookings.Location = New System.Drawing.Point(0, 0)
    Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.Name = "dgvBookings"
    Me.dgvBookings.Navigator = False
    Me.dgvBookings.NavigatorNode = Nothing
    Me.dgvBookings.Notifications = False
    Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.PickerName = Nothing
    Me.dgvBookings.ReadOnly = True
    Me.dgvBookings.RowHeadersVisible = False
    Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvBookings.RowsDefaultCellStyle = DataGridViewCellStyle3
    Me.dgvBookings.RowTemplate.Height = 19
    Me.dgvBookings.SaveColumns = True
    Me.dgvBookings.SelectFirstRow = False
    Me.dgvBookings.SelectFirstRowValue = -9999
    Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvBookings.Size = New System.Drawing.Size(656, 366)
    Me.dgvBookings.StandardTab = True
    Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.TabIndex = 0
    Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvBookings.TimeFormat = Nothing
    Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'tabRoom
    '
    Me.tabRoom.Controls.Add(Me.txtBuildingURL)
    Me.tabRoom.Controls.Add(Me.txtRoomURL)
    Me.tabRoom.Controls.Add(Me.lblBuildingURL)
    Me.tabRoom.Controls.Add(Me.linBuildingURL)
    Me.tabRoom.Controls.Add(Me.lblRoomURL)
    Me.tabRoom.Controls.Add(Me.linRoomURL)
    Me.tabRoom.Controls.Add(Me.Label5)
    Me.tabRoom.Controls.Add(Me.txtNotes)
    Me.tabRoom.Controls.Add(Me.lblFeatures)
    Me.tabRoom.Controls.Add(Me.Label1)
    Me.tabRoom.Controls.Add(Me.lblHoteling)
    Me.tabRoom.Controls.Add(Me.linNotes)
    Me.tabRoom.Controls.Add(Me.linFeatures)
    Me.tabRoom.Controls.Add(Me.linSetup)
    Me.tabRoom.Controls.Add(Me.linProperties)
    Me.tabRoom.Controls.Add(Me.dgvFeatures)
    Me.tabRoom.Controls.Add(Me.dgvSetup)
    Me.tabRoom.Controls.Add(Me.dgvProperties)
    Me.tabRoom.Location = New System.Drawing.Point(4, 22)
    Me.tabRoom.Name = "tabRoom"
    Me.tabRoom.Size = New System.Drawing.Size(656, 366)
    Me.tabRoom.TabIndex = 1
    Me.tabRoom.Text = "Room"
    '
    'txtBuildingURL
    '
    Me.txtBuildingURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtBuildingURL.Location = New System.Drawing.Point(392, 198)
    Me.txtBuildingURL.Name = "txtBuildingURL"
    Me.txtBuildingURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
    Me.txtBuildingURL.Size = New System.Drawing.Size(256, 20)
    Me.txtBuildingURL.TabIndex = 3
    '
    'txtRoomURL
    '
    Me.txtRoomURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtRoomURL.Location = New System.Drawing.Point(392, 156)
    Me.txtRoomURL.Name = "txtRoomURL"
    Me.txtRoomURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
    Me.txtRoomURL.Size = New System.Drawing.Size(256, 20)
    Me.txtRoomURL.TabIndex = 2
    '
    'lblBuildingURL
    '
    Me.lblBuildingURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblBuildingURL.AutoEllipsis = True
    Me.lblBuildingURL.AutoSize = True
    Me.lblBuildingURL.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblBuildingURL.HighlightBorder = False
    Me.lblBuildingURL.Location = New System.Drawing.Point(412, 182)
    Me.lblBuildingURL.Name = "lblBuildingURL"
    Me.lblBuildingURL.Size = New System.Drawing.Size(69, 13)
    Me.lblBuildingURL.TabIndex = 57
    Me.lblBuildingURL.Text = "Building URL"
    Me.lblBuildingURL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'linBuildingURL
    '
    Me.linBuildingURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.linBuildingURL.AutoEllipsis = True
    Me.linBuildingURL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.linBuildingURL.HighlightBorder = False
    Me.linBuildingURL.Location = New System.Drawing.Point(392, 190)
    Me.linBuildingURL.Name = "linBuildingURL"
    Me.linBuildingURL.Size = New System.Drawing.Size(256, 2)
    Me.linBuildingURL.TabIndex = 56
    Me.linBuildingURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblRoomURL
    '
    Me.lblRoomURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblRoomURL.AutoEllipsis = True
    Me.lblRoomURL.AutoSize = True
    Me.lblRoomURL.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblRoomURL.HighlightBorder = False
    Me.lblRoomURL.Location = New System.Drawing.Point(412, 136)
    Me.lblRoomURL.Name = "lblRoomURL"
    Me.lblRoomURL.Size = New System.Drawing.Size(60, 13)
    Me.lblRoomURL.TabIndex = 55
    Me.lblRoomURL.Text = "Room URL"
    Me.lblRoomURL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'linRoomURL
    '
    Me.linRoomURL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.linRoomURL.AutoEllipsis = True
    Me.linRoomURL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.linRoomURL.HighlightBorder = False
    Me.linRoomURL.Location = New System.Drawing.Point(392, 144)
    Me.linRoomURL.Name = "linRoomURL"
    Me.linRoomURL.Size = New System.Drawing.Size(256, 2)
    Me.linRoomURL.TabIndex = 54
    Me.linRoomURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label5
    '
    Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoEllipsis = True
    Me.Label5.AutoSize = True
    Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label5.HighlightBorder = False
    Me.Label5.Location = New System.Drawing.Point(28, 136)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(35, 13)
    Me.Label5.TabIndex = 53
    Me.Label5.Text = "Notes"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txtNotes
    '
    Me.txtNotes.AcceptsReturn = True
    Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtNotes.Location = New System.Drawing.Point(8, 156)
    Me.txtNotes.Multiline = True
    Me.txtNotes.Name = "txtNotes"
    Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
    Me.txtNotes.Size = New System.Drawing.Size(372, 72)
    Me.txtNotes.TabIndex = 1
    '
    'lblFeatures
    '
    Me.lblFeatures.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblFeatures.AutoEllipsis = True
    Me.lblFeatures.AutoSize = True
    Me.lblFeatures.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblFeatures.HighlightBorder = False
    Me.lblFeatures.Location = New System.Drawing.Point(412, 232)
    Me.lblFeatures.Name = "lblFeatures"
    Me.lblFeatures.Size = New System.Drawing.Size(48, 13)
    Me.lblFeatures.TabIndex = 50
    Me.lblFeatures.Text = "Features"
    Me.lblFeatures.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label1
    '
    Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoEllipsis = True
    Me.Label1.AutoSize = True
    Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(28, 232)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(35, 13)
    Me.Label1.TabIndex = 48
    Me.Label1.Text = "Setup"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblHoteling
    '
    Me.lblHoteling.AutoEllipsis = True
    Me.lblHoteling.AutoSize = True
    Me.lblHoteling.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblHoteling.HighlightBorder = False
    Me.lblHoteling.Location = New System.Drawing.Point(28, 4)
    Me.lblHoteling.Name = "lblHoteling"
    Me.lblHoteling.Size = New System.Drawing.Size(54, 13)
    Me.lblHoteling.TabIndex = 46
    Me.lblHoteling.Text = "Properties"
    Me.lblHoteling.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'linNotes
    '
    Me.linNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.linNotes.AutoEllipsis = True
    Me.linNotes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.linNotes.HighlightBorder = False
    Me.linNotes.Location = New System.Drawing.Point(8, 144)
    Me.linNotes.Name = "linNotes"
    Me.linNotes.Size = New System.Drawing.Size(372, 2)
    Me.linNotes.TabIndex = 52
    Me.linNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'linFeatures
    '
    Me.linFeatures.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.linFeatures.AutoEllipsis = True
    Me.linFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.linFeatures.HighlightBorder = False
    Me.linFeatures.Location = New System.Drawing.Point(392, 240)
    Me.linFeatures.Name = "linFeatures"
    Me.linFeatures.Size = New System.Drawing.Size(256, 2)
    Me.linFeatures.TabIndex = 49
    Me.linFeatures.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'linSetup
    '
    Me.linSetup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.linSetup.AutoEllipsis = True
    Me.linSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.linSetup.HighlightBorder = False
    Me.linSetup.Location = New System.Drawing.Point(8, 240)
    Me.linSetup.Name = "linSetup"
    Me.linSetup.Size = New System.Drawing.Size(372, 2)
    Me.linSetup.TabIndex = 47
    Me.linSetup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'linProperties
    '
    Me.linProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.linProperties.AutoEllipsis = True
    Me.linProperties.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.linProperties.HighlightBorder = False
    Me.linProperties.Location = New System.Drawing.Point(8, 12)
    Me.linProperties.Name = "linProperties"
    Me.linProperties.Size = New System.Drawing.Size(640, 2)
    Me.linProperties.TabIndex = 45
    Me.linProperties.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'dgvFeatures
    '
    Me.dgvFeatures.AllowUserToAddRows = False
    Me.dgvFeatures.AllowUserToDeleteRows = False
    Me.dgvFeatures.AllowUserToOrderColumns = True
    Me.dgvFeatures.AllowUserToResizeRows = False
    Me.dgvFeatures.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvFeatures.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvFeatures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvFeatures.CheckBoxes = False
    Me.dgvFeatures.ColorColumnWidth = 0.0!
    Me.dgvFeatures.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
    Me.dgvFeatures.ColumnsSaved = False
    Me.dgvFeatures.ColumnsVisible = 2
    Me.dgvFeatures.DateColumns = CType(resources.GetObject("dgvFeatures.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.DateFormat = Nothing
    Me.dgvFeatures.DecimalColumns = CType(resources.GetObject("dgvFeatures.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.DecimalPlaces = 2
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvFeatures.DefaultCellStyle = DataGridViewCellStyle5
    Me.dgvFeatures.FrozenColumns = CType(resources.GetObject("dgvFeatures.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.GroupBrowse = False
    Me.dgvFeatures.HiddenColumns = CType(resources.GetObject("dgvFeatures.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.IDColumn = 2
    Me.dgvFeatures.IgnoreSpecialColumns = False
    Me.dgvFeatures.Location = New System.Drawing.Point(392, 252)
    Me.dgvFeatures.MoneyColumns = CType(resources.GetObject("dgvFeatures.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.Name = "dgvFeatures"
    Me.dgvFeatures.Navigator = False
    Me.dgvFeatures.NavigatorNode = Nothing
    Me.dgvFeatures.Notifications = False
    Me.dgvFeatures.PercentColumns = CType(resources.GetObject("dgvFeatures.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.PickerName = Nothing
    Me.dgvFeatures.ReadOnly = True
    Me.dgvFeatures.RowHeadersVisible = False
    Me.dgvFeatures.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvFeatures.RowsDefaultCellStyle = DataGridViewCellStyle6
    Me.dgvFeatures.RowTemplate.Height = 19
    Me.dgvFeatures.SaveColumns = True
    Me.dgvFeatures.SelectFirstRow = False
    Me.dgvFeatures.SelectFirstRowValue = -9999
    Me.dgvFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvFeatures.Size = New System.Drawing.Size(256, 108)
    Me.dgvFeatures.StandardTab = True
    Me.dgvFeatures.SubduedColumns = CType(resources.GetObject("dgvFeatures.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.TabIndex = 5
    Me.dgvFeatures.TimeColumns = CType(resources.GetObject("dgvFeatures.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvFeatures.TimeFormat = Nothing
    Me.dgvFeatures.WeekdayColumns = CType(resources.GetObject("dgvFeatures.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'dgvSetup
    '
    Me.dgvSetup.AllowUserToAddRows = False
    Me.dgvSetup.AllowUserToDeleteRows = False
    Me.dgvSetup.AllowUserToOrderColumns = True
    Me.dgvSetup.AllowUserToResizeRows = False
    Me.dgvSetup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvSetup.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvSetup.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvSetup.CheckBoxes = False
    Me.dgvSetup.ColorColumnWidth = 0.0!
    Me.dgvSetup.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvSetup.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
    Me.dgvSetup.ColumnsSaved = False
    Me.dgvSetup.ColumnsVisible = 2
    Me.dgvSetup.DateColumns = CType(resources.GetObject("dgvSetup.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.DateFormat = Nothing
    Me.dgvSetup.DecimalColumns = CType(resources.GetObject("dgvSetup.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.DecimalPlaces = 2
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvSetup.DefaultCellStyle = DataGridViewCellStyle8
    Me.dgvSetup.FrozenColumns = CType(resources.GetObject("dgvSetup.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.GroupBrowse = False
    Me.dgvSetup.HiddenColumns = CType(resources.GetObject("dgvSetup.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.IDColumn = 2
    Me.dgvSetup.IgnoreSpecialColumns = False
    Me.dgvSetup.Location = New System.Drawing.Point(8, 252)
    Me.dgvSetup.MoneyColumns = CType(resources.GetObject("dgvSetup.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.Name = "dgvSetup"
    Me.dgvSetup.Navigator = False
    Me.dgvSetup.NavigatorNode = Nothing
    Me.dgvSetup.Notifications = False
    Me.dgvSetup.PercentColumns = CType(resources.GetObject("dgvSetup.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.PickerName = Nothing
    Me.dgvSetup.ReadOnly = True
    Me.dgvSetup.RowHeadersVisible = False
    Me.dgvSetup.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvSetup.RowsDefaultCellStyle = DataGridViewCellStyle9
    Me.dgvSetup.RowTemplate.Height = 19
    Me.dgvSetup.SaveColumns = True
    Me.dgvSetup.SelectFirstRow = False
    Me.dgvSetup.SelectFirstRowValue = -9999
    Me.dgvSetup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvSetup.Size = New System.Drawing.Size(372, 108)
    Me.dgvSetup.StandardTab = True
    Me.dgvSetup.SubduedColumns = CType(resources.GetObject("dgvSetup.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.TabIndex = 4
    Me.dgvSetup.TimeColumns = CType(resources.GetObject("dgvSetup.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSetup.TimeFormat = Nothing
    Me.dgvSetup.WeekdayColumns = CType(resources.GetObject("dgvSetup.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'dgvProperties
    '
    Me.dgvProperties.AllowUserToAddRows = False
    Me.dgvProperties.AllowUserToDeleteRows = False
    Me.dgvProperties.AllowUserToOrderColumns = True
    Me.dgvProperties.AllowUserToResizeRows = False
    Me.dgvProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.dgvProperties.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvProperties.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvProperties.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvProperties.CheckBoxes = False
    Me.dgvProperties.ColorColumnWidth = 0.0!
    Me.dgvProperties.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvProperties.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
    Me.dgvProperties.ColumnsSaved = False
    Me.dgvProperties.ColumnsVisible = 2
    Me.dgvProperties.DateColumns = CType(resources.GetObject("dgvProperties.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.DateFormat = Nothing
    Me.dgvProperties.DecimalColumns = CType(resources.GetObject("dgvProperties.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.DecimalPlaces = 2
    DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvProperties.DefaultCellStyle = DataGridViewCellStyle11
    Me.dgvProperties.FrozenColumns = CType(resources.GetObject("dgvProperties.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.GroupBrowse = False
    Me.dgvProperties.HiddenColumns = CType(resources.GetObject("dgvProperties.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.IDColumn = 2
    Me.dgvProperties.IgnoreSpecialColumns = False
    Me.dgvProperties.Location = New System.Drawing.Point(8, 24)
    Me.dgvProperties.MoneyColumns = CType(resources.GetObject("dgvProperties.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.Name = "dgvProperties"
    Me.dgvProperties.Navigator = False
    Me.dgvProperties.NavigatorNode = Nothing
    Me.dgvProperties.Notifications = False
    Me.dgvProperties.PercentColumns = CType(resources.GetObject("dgvProperties.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.PickerName = Nothing
    Me.dgvProperties.ReadOnly = True
    Me.dgvProperties.RowHeadersVisible = False
    Me.dgvProperties.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvProperties.RowsDefaultCellStyle = DataGridViewCellStyle12
    Me.dgvProperties.RowTemplate.Height = 19
    Me.dgvProperties.SaveColumns = True
    Me.dgvProperties.SelectFirstRow = False
    Me.dgvProperties.SelectFirstRowValue = -9999
    Me.dgvProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvProperties.Size = New System.Drawing.Size(640, 108)
    Me.dgvProperties.StandardTab = True
    Me.dgvProperties.SubduedColumns = CType(resources.GetObject("dgvProperties.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.TabIndex = 0
    Me.dgvProperties.TimeColumns = CType(resources.GetObject("dgvProperties.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvProperties.TimeFormat = Nothing
    Me.dgvProperties.WeekdayColumns = CType(resources.GetObject("dgvProperties.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'tabPricing
    '
    Me.tabPricing.Controls.Add(Me.dgvPricing)
    Me.tabPricing.Location = New System.Drawing.Point(4, 22)
    Me.tabPricing.Name = "tabPricing"
    Me.tabPricing.Size = New System.Drawing.Size(656, 366)
    Me.tabPricing.TabIndex = 3
    Me.tabPricing.Text = "Pricing"
    '
    'dgvPricing
    '
    Me.dgvPricing.AllowUserToAddRows = False
    Me.dgvPricing.AllowUserToDeleteRows = False
    Me.dgvPricing.AllowUserToOrderColumns = True
    Me.dgvPricing.AllowUserToResizeRows = False
    Me.dgvPricing.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvPricing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvPricing.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvPricing.CheckBoxes = False
    Me.dgvPricing.ColorColumnWidth = 0.0!
    Me.dgvPricing.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvPricing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
    Me.dgvPricing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvPricing.ColumnsSaved = False
    Me.dgvPricing.ColumnsVisible = 10
    Me.dgvPricing.DateColumns = CType(resources.GetObject("dgvPricing.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.DateFormat = Nothing
    Me.dgvPricing.DecimalColumns = CType(resources.GetObject("dgvPricing.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.DecimalPlaces = 2
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvPricing.DefaultCellStyle = DataGridViewCellStyle14
    Me.dgvPricing.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvPricing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
    Me.dgvPricing.FrozenColumns = CType(resources.GetObject("dgvPricing.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.GroupBrowse = False
    Me.dgvPricing.HiddenColumns = CType(resources.GetObject("dgvPricing.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.IDColumn = 10
    Me.dgvPricing.IgnoreSpecialColumns = False
    Me.dgvPricing.Location = New System.Drawing.Point(0, 0)
    Me.dgvPricing.MoneyColumns = CType(resources.GetObject("dgvPricing.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.Name = "dgvPricing"
    Me.dgvPricing.Navigator = False
    Me.dgvPricing.NavigatorNode = Nothing
    Me.dgvPricing.Notifications = False
    Me.dgvPricing.PercentColumns = CType(resources.GetObject("dgvPricing.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.PickerName = Nothing
    Me.dgvPricing.ReadOnly = True
    Me.dgvPricing.RowHeadersVisible = False
    Me.dgvPricing.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvPricing.RowsDefaultCellStyle = DataGridViewCellStyle15
    Me.dgvPricing.RowTemplate.Height = 19
    Me.dgvPricing.SaveColumns = True
    Me.dgvPricing.SelectFirstRow = False
    Me.dgvPricing.SelectFirstRowValue = -9999
    Me.dgvPricing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvPricing.Size = New System.Drawing.Size(656, 366)
    Me.dgvPricing.StandardTab = True
    Me.dgvPricing.SubduedColumns = CType(resources.GetObject("dgvPricing.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.TabIndex = 4
    Me.dgvPricing.TimeColumns = CType(resources.GetObject("dgvPricing.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvPricing.TimeFormat = Nothing
    Me.dgvPricing.WeekdayColumns = CType(resources.GetObject("dgvPricing.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'tabImages
    '
    Me.tabImages.Controls.Add(Me.pnlImage)
    Me.tabImages.Location = New System.Drawing.Point(4, 22)
    Me.tabImages.Name = "tabImages"
    Me.tabImages.Size = New System.Drawing.Size(656, 366)
    Me.tabImages.TabIndex = 2
    Me.tabImages.Text = "Images"
    '
    'pnlImage
    '
    Me.pnlImage.Controls.Add(Me.pnlImageBase)
    Me.pnlImage.Controls.Add(Me.pnlImageList)
    Me.pnlImage.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlImage.Location = New System.Drawing.Point(0, 0)
    Me.pnlImage.Name = "pnlImage"
    Me.pnlImage.Size = New System.Drawing.Size(656, 366)
    Me.pnlImage.TabIndex = 17
    '
    'pnlImageBase
    '
    Me.pnlImageBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlImageBase.Controls.Add(Me.picImage)
    Me.pnlImageBase.Location = New System.Drawing.Point(3, 142)
    Me.pnlImageBase.Name = "pnlImageBase"
    Me.pnlImageBase.Size = New System.Drawing.Size(650, 221)
    Me.pnlImageBase.TabIndex = 13
    '
    'picImage
    '
    Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.picImage.Location = New System.Drawing.Point(0, 0)
    Me.picImage.Name = "picImage"
    Me.picImage.Size = New System.Drawing.Size(650, 221)
    Me.picImage.TabIndex = 12
    Me.picImage.TabStop = False
    '
    'pnlImageList
    '
    Me.pnlImageList.Controls.Add(Me.dgvImages)
    Me.pnlImageList.Controls.Add(Me.Panel1)
    Me.pnlImageList.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlImageList.Location = New System.Drawing.Point(0, 0)
    Me.pnlImageList.Name = "pnlImageList"
    Me.pnlImageList.Size = New System.Drawing.Size(656, 140)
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
    Me.dgvImages.ColorColumnWidth = 0.0!
    Me.dgvImages.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvImages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
    Me.dgvImages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvImages.ColumnsSaved = False
    Me.dgvImages.ColumnsVisible = 1
    Me.dgvImages.DateColumns = CType(resources.GetObject("dgvImages.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvImages.DateFormat = Nothing
    Me.dgvImages.DecimalColumns = CType(resources.GetObject("dgvImages.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvImages.DecimalPlaces = 2
    DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvImages.DefaultCellStyle = DataGridViewCellStyle17
    Me.dgvImages.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvImages.FrozenColumns = CType(resources.GetObject("dgvImages.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvImages.GroupBrowse = False
    Me.dgvImages.HiddenColumns = CType(resources.GetObject("dgvImages.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvImages.IDColumn = 1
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
    DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvImages.RowsDefaultCellStyle = DataGridViewCellStyle18
    Me.dgvImages.RowTemplate.Height = 19
    Me.dgvImages.SaveColumns = True
    Me.dgvImages.SelectFirstRow = True
    Me.dgvImages.SelectFirstRowValue = -9999
    Me.dgvImages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvImages.Size = New System.Drawing.Size(568, 140)
    Me.dgvImages.StandardTab = True
    Me.dgvImages.SubduedColumns = CType(resources.GetObject("dgvImages.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvImages.TabIndex = 13
    Me.dgvImages.TimeColumns = CType(resources.GetObject("dgvImages.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvImages.TimeFormat = Nothing
    Me.dgvImages.WeekdayColumns = CType(resources.GetObject("dgvImages.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.btnViewPDF)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
    Me.Panel1.Location = New System.Drawing.Point(568, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(88, 140)
    Me.Panel1.TabIndex = 14
    '
    'btnViewPDF
    '
    Me.btnViewPDF.AutoEllipsis = True
    Me.btnViewPDF.Enabled = False
    Me.btnViewPDF.Location = New System.Drawing.Point(6, 3)
    Me.btnViewPDF.Name = "btnViewPDF"
    Me.btnViewPDF.Size = New System.Drawing.Size(75, 23)
    Me.btnViewPDF.TabIndex = 2
    Me.btnViewPDF.Text = "&View PDF"
    '
    'btnOpen
    '
    Me.btnOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOpen.AutoEllipsis = True
    Me.btnOpen.Location = New System.Drawing.Point(516, 408)
    Me.btnOpen.Name = "btnOpen"
    Me.btnOpen.Size = New System.Drawing.Size(75, 23)
    Me.btnOpen.TabIndex = 1
    Me.btnOpen.Text = "&Open"
    '
    'tabUDFs
    '
    Me.tabUDFs.Controls.Add(Me.dgvUDFs)
    Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
    Me.tabUDFs.Name = "tabUDFs"
    Me.tabUDFs.Size = New System.Drawing.Size(656, 366)
    Me.tabUDFs.TabIndex = 4
    Me.tabUDFs.Text = "User Defined Fields"
    Me.tabUDFs.UseVisualStyleBackColor = True
    '
    'dgvUDFs
    '
    Me.dgvUDFs.AllowUserToAddRows = False
    Me.dgvUDFs.AllowUserToDeleteRows = False
    Me.dgvUDFs.AllowUserToOrderColumns = True
    Me.dgvUDFs.AllowUserToResizeRows = False
    Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvUDFs.CheckBoxes = False
    Me.dgvUDFs.ColorColumnWidth = 0.0!
    Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
    Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvUDFs.ColumnsSaved = False
    Me.dgvUDFs.ColumnsVisible = 3
    Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.DateFormat = Nothing
    Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.DecimalPlaces = 2
    DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle20
    Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.GroupBrowse = False
    Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.IDColumn = 3
    Me.dgvUDFs.IgnoreSpecialColumns = False
    Me.dgvUDFs.Location = New System.Drawing.Point(0, 0)
    Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.MultiSelect = False
    Me.dgvUDFs.Name = "dgvUDFs"
    Me.dgvUDFs.Navigator = False
    Me.dgvUDFs.NavigatorNode = Nothing
    Me.dgvUDFs.Notifications = False
    Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.PickerName = Nothing
    Me.dgvUDFs.ReadOnly = True
    Me.dgvUDFs.RowHeadersVisible = False
    Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle21
    Me.dgvUDFs.RowTemplate.Height = 19
    Me.dgvUDFs.SaveColumns = True
    Me.dgvUDFs.SelectFirstRow = False
    Me.dgvUDFs.SelectFirstRowValue = -9999
    Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvUDFs.Size = New System.Drawing.Size(656, 366)
    Me.dgvUDFs.StandardTab = True
    Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.TabIndex = 1
    Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvUDFs.TimeFormat = Nothing
    Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'frmRoomInfo
    '
    Me.AcceptButton = Me.btnClose
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnClose
    Me.ClientSize = New System.Drawing.Size(680, 438)
    Me.Controls.Add(Me.tabRoomInfo)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.btnOpen)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(644, 456)
    Me.Name = "frmRoomInfo"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Room Info"
    Me.tabRoomInfo.ResumeLayout(False)
    Me.tabBookings.ResumeLayout(False)
    CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabRoom.ResumeLayout(False)
    Me.tabRoom.PerformLayout()
    CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgvProperties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabPricing.ResumeLayout(False)
    CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabImages.ResumeLayout(False)
    Me.pnlImage.ResumeLayout(False)
    Me.pnlImageBase.ResumeLayout(False)
    CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlImageList.ResumeLayout(False)
    CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.tabUDFs.ResumeLayout(False)
    CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
#End Region
  Friend WithEvents btnClose As TELLERA.Common.Controls.Button
  Friend WithEvents tabRoomInfo As System.Windows.Forms.TabControl
  Friend WithEvents tabBookings As System.Windows.Forms.TabPage
  Friend WithEvents tabRoom As System.Windows.Forms.TabPage
  Friend WithEvents tabImages As System.Windows.Forms.TabPage
  Friend WithEvents Label5 As TELLERA.Common.Controls.Label
  Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents lblHoteling As TELLERA.Common.Controls.Label
  Friend WithEvents dgvFeatures As TELLERA.Common.Controls.DataGridView
  Friend WithEvents dgvSetup As TELLERA.Common.Controls.DataGridView
  Friend WithEvents dgvProperties As TELLERA.Common.Controls.DataGridView
  Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
  Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
  Friend WithEvents lblFeatures As TELLERA.Common.Controls.Label
  Friend WithEvents linNotes As TELLERA.Common.Controls.Label
  Friend WithEvents linFeatures As TELLERA.Common.Controls.Label
  Friend WithEvents linSetup As TELLERA.Common.Controls.Label
  Friend WithEvents linProperties As TELLERA.Common.Controls.Label
  Friend WithEvents dgvPricing As TELLERA.Common.Controls.DataGridView
  Friend WithEvents pnlImage As System.Windows.Forms.Panel
  Friend WithEvents picImage As System.Windows.Forms.PictureBox
  Friend WithEvents pnlImageList As System.Windows.Forms.Panel
  Friend WithEvents dgvImages As TELLERA.Common.Controls.DataGridView
  Friend WithEvents txtBuildingURL As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents txtRoomURL As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents lblBuildingURL As TELLERA.Common.Controls.Label
  Friend WithEvents linBuildingURL As TELLERA.Common.Controls.Label
  Friend WithEvents lblRoomURL As TELLERA.Common.Controls.Label
  Friend WithEvents linRoomURL As TELLERA.Common.Controls.Label
  Friend WithEvents pnlImageBase As System.Windows.Forms.Panel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents btnViewPDF As TELLERA.Common.Controls.Button
  Friend WithEvents tabUDFs As System.Windows.Forms.TabPage
  Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
  Friend WithEvents tabPricing As System.Windows.Forms.TabPage

End Class
