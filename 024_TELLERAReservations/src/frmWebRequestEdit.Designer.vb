Partial Class frmWebRequestEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabUDFs As System.Windows.Forms.TabPage
    Friend WithEvents pnlRequest As System.Windows.Forms.Panel
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDateRequested As System.Windows.Forms.TextBox
    Friend WithEvents txtWebUser As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupName As System.Windows.Forms.TextBox
    Friend WithEvents lblGroupName As TELLERA.Common.Controls.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label37 As TELLERA.Common.Controls.Label
    Friend WithEvents Label36 As TELLERA.Common.Controls.Label
    Friend WithEvents Label35 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents txtEventName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtRoom As System.Windows.Forms.TextBox
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents txtSetupType As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSetupCount As System.Windows.Forms.TextBox
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnProcess As TELLERA.Common.Controls.Button
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtEventType As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents txtStartTime As System.Windows.Forms.TextBox
    Friend WithEvents txtEndTime As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents txtReservationID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblReservation As TELLERA.Common.Controls.Label
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label
    Friend WithEvents txtBuilding As System.Windows.Forms.TextBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents tabServices As TabPage
    Friend WithEvents dgvCategories As Common.Controls.DataGridView
    Friend WithEvents dgvResources As Common.Controls.DataGridView
    Friend WithEvents txtServiceOrderDetailNotes As TextBox
    Friend WithEvents btnProcessServices As Common.Controls.Button
    Friend WithEvents pnlRoom As Panel
    Friend WithEvents pnlResources As Panel
    Friend WithEvents lblResourceNotes As Common.Controls.Label
    Friend WithEvents txtResourceNotes As TextBox
    Friend WithEvents pnlProcess As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebRequestEdit))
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
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlProcess = New System.Windows.Forms.Panel()
        Me.lblStatus = New TELLERA.Common.Controls.Label()
        Me.txtReservationID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.btnProcess = New TELLERA.Common.Controls.Button()
        Me.lblReservation = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlRequest = New System.Windows.Forms.Panel()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.txtSetupCount = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtSetupType = New System.Windows.Forms.TextBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtRoom = New System.Windows.Forms.TextBox()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.txtBuilding = New System.Windows.Forms.TextBox()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.txtEndTime = New System.Windows.Forms.TextBox()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.txtStartTime = New System.Windows.Forms.TextBox()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtEventType = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtEventName = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.dgvDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label36 = New TELLERA.Common.Controls.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label35 = New TELLERA.Common.Controls.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.lblGroupName = New TELLERA.Common.Controls.Label()
        Me.txtWebUser = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtDateRequested = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabUDFs = New System.Windows.Forms.TabPage()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabServices = New System.Windows.Forms.TabPage()
        Me.pnlResources = New System.Windows.Forms.Panel()
        Me.dgvResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblResourceNotes = New TELLERA.Common.Controls.Label()
        Me.txtResourceNotes = New System.Windows.Forms.TextBox()
        Me.btnProcessServices = New TELLERA.Common.Controls.Button()
        Me.txtServiceOrderDetailNotes = New System.Windows.Forms.TextBox()
        Me.dgvCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlProcess.SuspendLayout()
        Me.pnlRequest.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        CType(Me.dgvDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabServices.SuspendLayout()
        Me.pnlResources.SuspendLayout()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabServices)
        Me.tabItem.Controls.Add(Me.tabUDFs)
        Me.tabItem.Size = New System.Drawing.Size(596, 431)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(529, 447)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(446, 447)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 447)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(374, 447)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlProcess)
        Me.tabDescription.Controls.Add(Me.pnlRequest)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(588, 405)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Description"
        '
        'pnlProcess
        '
        Me.pnlProcess.Controls.Add(Me.lblStatus)
        Me.pnlProcess.Controls.Add(Me.txtReservationID)
        Me.pnlProcess.Controls.Add(Me.btnProcess)
        Me.pnlProcess.Controls.Add(Me.lblReservation)
        Me.pnlProcess.Controls.Add(Me.txtNotes)
        Me.pnlProcess.Controls.Add(Me.lblNotes)
        Me.pnlProcess.Controls.Add(Me.cboStatus)
        Me.pnlProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProcess.Location = New System.Drawing.Point(0, 300)
        Me.pnlProcess.Name = "pnlProcess"
        Me.pnlProcess.Size = New System.Drawing.Size(588, 105)
        Me.pnlProcess.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.HighlightBorder = False
        Me.lblStatus.Location = New System.Drawing.Point(8, 28)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(116, 20)
        Me.lblStatus.TabIndex = 76
        Me.lblStatus.Text = "Request Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReservationID
        '
        Me.txtReservationID.DecimalPlaces = 0
        Me.txtReservationID.DefaultValue = 0R
        Me.txtReservationID.Location = New System.Drawing.Point(128, 4)
        Me.txtReservationID.MaximumValue = 99999999.0R
        Me.txtReservationID.MinimumValue = 0R
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Nullable = False
        Me.txtReservationID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtReservationID.Size = New System.Drawing.Size(116, 20)
        Me.txtReservationID.TabIndex = 1
        Me.txtReservationID.Tag = "ReservationID"
        Me.txtReservationID.Text = "0"
        Me.txtReservationID.Value = 0R
        '
        'btnProcess
        '
        Me.btnProcess.AutoEllipsis = True
        Me.btnProcess.Location = New System.Drawing.Point(304, 28)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(75, 23)
        Me.btnProcess.TabIndex = 3
        Me.btnProcess.Text = "&Process"
        '
        'lblReservation
        '
        Me.lblReservation.AutoEllipsis = True
        Me.lblReservation.HighlightBorder = False
        Me.lblReservation.Location = New System.Drawing.Point(8, 4)
        Me.lblReservation.Name = "lblReservation"
        Me.lblReservation.Size = New System.Drawing.Size(116, 20)
        Me.lblReservation.TabIndex = 82
        Me.lblReservation.Text = "Reservation ID:"
        Me.lblReservation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(128, 56)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(456, 45)
        Me.txtNotes.TabIndex = 4
        Me.txtNotes.Tag = ""
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(8, 56)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(116, 20)
        Me.lblNotes.TabIndex = 78
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(128, 28)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(172, 21)
        Me.cboStatus.TabIndex = 2
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'pnlRequest
        '
        Me.pnlRequest.Controls.Add(Me.pnlRoom)
        Me.pnlRequest.Controls.Add(Me.txtBuilding)
        Me.pnlRequest.Controls.Add(Me.lblBuilding)
        Me.pnlRequest.Controls.Add(Me.txtEndTime)
        Me.pnlRequest.Controls.Add(Me.Label12)
        Me.pnlRequest.Controls.Add(Me.txtStartTime)
        Me.pnlRequest.Controls.Add(Me.Label11)
        Me.pnlRequest.Controls.Add(Me.txtEventType)
        Me.pnlRequest.Controls.Add(Me.Label5)
        Me.pnlRequest.Controls.Add(Me.txtEventName)
        Me.pnlRequest.Controls.Add(Me.Label4)
        Me.pnlRequest.Controls.Add(Me.dgvDates)
        Me.pnlRequest.Controls.Add(Me.txtEmailAddress)
        Me.pnlRequest.Controls.Add(Me.Label37)
        Me.pnlRequest.Controls.Add(Me.txtFax)
        Me.pnlRequest.Controls.Add(Me.Label36)
        Me.pnlRequest.Controls.Add(Me.txtPhone)
        Me.pnlRequest.Controls.Add(Me.Label35)
        Me.pnlRequest.Controls.Add(Me.txtContact)
        Me.pnlRequest.Controls.Add(Me.Label3)
        Me.pnlRequest.Controls.Add(Me.txtGroupName)
        Me.pnlRequest.Controls.Add(Me.lblGroupName)
        Me.pnlRequest.Controls.Add(Me.txtWebUser)
        Me.pnlRequest.Controls.Add(Me.Label2)
        Me.pnlRequest.Controls.Add(Me.txtDateRequested)
        Me.pnlRequest.Controls.Add(Me.Label1)
        Me.pnlRequest.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRequest.Location = New System.Drawing.Point(0, 0)
        Me.pnlRequest.Name = "pnlRequest"
        Me.pnlRequest.Size = New System.Drawing.Size(588, 300)
        Me.pnlRequest.TabIndex = 0
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.txtSetupCount)
        Me.pnlRoom.Controls.Add(Me.Label7)
        Me.pnlRoom.Controls.Add(Me.txtSetupType)
        Me.pnlRoom.Controls.Add(Me.Label6)
        Me.pnlRoom.Controls.Add(Me.txtRoom)
        Me.pnlRoom.Controls.Add(Me.lblRoom)
        Me.pnlRoom.Location = New System.Drawing.Point(8, 252)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(424, 44)
        Me.pnlRoom.TabIndex = 12
        '
        'txtSetupCount
        '
        Me.txtSetupCount.Location = New System.Drawing.Point(320, 24)
        Me.txtSetupCount.Name = "txtSetupCount"
        Me.txtSetupCount.ReadOnly = True
        Me.txtSetupCount.Size = New System.Drawing.Size(100, 20)
        Me.txtSetupCount.TabIndex = 2
        Me.txtSetupCount.Tag = ""
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(296, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 23)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "for"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetupType
        '
        Me.txtSetupType.Location = New System.Drawing.Point(120, 24)
        Me.txtSetupType.Name = "txtSetupType"
        Me.txtSetupType.ReadOnly = True
        Me.txtSetupType.Size = New System.Drawing.Size(172, 20)
        Me.txtSetupType.TabIndex = 1
        Me.txtSetupType.Tag = ""
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(0, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 20)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Setup Type:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(120, 0)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = True
        Me.txtRoom.Size = New System.Drawing.Size(300, 20)
        Me.txtRoom.TabIndex = 0
        Me.txtRoom.Tag = ""
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(0, 0)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(116, 20)
        Me.lblRoom.TabIndex = 73
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuilding
        '
        Me.txtBuilding.Location = New System.Drawing.Point(128, 228)
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.ReadOnly = True
        Me.txtBuilding.Size = New System.Drawing.Size(300, 20)
        Me.txtBuilding.TabIndex = 11
        Me.txtBuilding.Tag = ""
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(8, 228)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(116, 20)
        Me.lblBuilding.TabIndex = 83
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndTime
        '
        Me.txtEndTime.Location = New System.Drawing.Point(312, 180)
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.ReadOnly = True
        Me.txtEndTime.Size = New System.Drawing.Size(116, 20)
        Me.txtEndTime.TabIndex = 9
        Me.txtEndTime.Tag = ""
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(252, 180)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 23)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "End Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartTime
        '
        Me.txtStartTime.Location = New System.Drawing.Point(128, 180)
        Me.txtStartTime.Name = "txtStartTime"
        Me.txtStartTime.ReadOnly = True
        Me.txtStartTime.Size = New System.Drawing.Size(116, 20)
        Me.txtStartTime.TabIndex = 8
        Me.txtStartTime.Tag = ""
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(8, 180)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 20)
        Me.Label11.TabIndex = 78
        Me.Label11.Text = "Start Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEventType
        '
        Me.txtEventType.Location = New System.Drawing.Point(128, 204)
        Me.txtEventType.Name = "txtEventType"
        Me.txtEventType.ReadOnly = True
        Me.txtEventType.Size = New System.Drawing.Size(300, 20)
        Me.txtEventType.TabIndex = 10
        Me.txtEventType.Tag = ""
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "Event Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEventName
        '
        Me.txtEventName.Location = New System.Drawing.Point(128, 156)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.ReadOnly = True
        Me.txtEventName.Size = New System.Drawing.Size(300, 20)
        Me.txtEventName.TabIndex = 7
        Me.txtEventName.Tag = ""
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Event Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvDates
        '
        Me.dgvDates.AllowUserToAddRows = False
        Me.dgvDates.AllowUserToDeleteRows = False
        Me.dgvDates.AllowUserToOrderColumns = True
        Me.dgvDates.AllowUserToResizeRows = False
        Me.dgvDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDates.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDates.CheckBoxes = False
        Me.dgvDates.ColorColumnWidth = 0.0!
        Me.dgvDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDates.ColumnsSaved = False
        Me.dgvDates.ColumnsVisible = 1
        Me.dgvDates.DateColumns = CType(resources.GetObject("dgvDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.DateFormat = Nothing
        Me.dgvDates.DecimalColumns = CType(resources.GetObject("dgvDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDates.FrozenColumns = CType(resources.GetObject("dgvDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.GroupBrowse = False
        Me.dgvDates.HiddenColumns = CType(resources.GetObject("dgvDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.IDColumn = 1
        Me.dgvDates.IgnoreSpecialColumns = False
        Me.dgvDates.Location = New System.Drawing.Point(436, 8)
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDates.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDates.RowTemplate.Height = 19
        Me.dgvDates.SaveColumns = True
        Me.dgvDates.SelectFirstRow = False
        Me.dgvDates.SelectFirstRowValue = -9999
        Me.dgvDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDates.Size = New System.Drawing.Size(144, 288)
        Me.dgvDates.StandardTab = True
        Me.dgvDates.SubduedColumns = CType(resources.GetObject("dgvDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.TabIndex = 15
        Me.dgvDates.TimeColumns = CType(resources.GetObject("dgvDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDates.TimeFormat = Nothing
        Me.dgvDates.WeekdayColumns = CType(resources.GetObject("dgvDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(128, 128)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.ReadOnly = True
        Me.txtEmailAddress.Size = New System.Drawing.Size(300, 20)
        Me.txtEmailAddress.TabIndex = 6
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(8, 128)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(116, 20)
        Me.Label37.TabIndex = 66
        Me.Label37.Text = "Email Address:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(312, 104)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.ReadOnly = True
        Me.txtFax.Size = New System.Drawing.Size(116, 20)
        Me.txtFax.TabIndex = 5
        Me.txtFax.Tag = ""
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.HighlightBorder = False
        Me.Label36.Location = New System.Drawing.Point(252, 104)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 23)
        Me.Label36.TabIndex = 65
        Me.Label36.Text = "Fax:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(128, 104)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ReadOnly = True
        Me.txtPhone.Size = New System.Drawing.Size(116, 20)
        Me.txtPhone.TabIndex = 4
        Me.txtPhone.Tag = ""
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.HighlightBorder = False
        Me.Label35.Location = New System.Drawing.Point(8, 104)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(116, 20)
        Me.Label35.TabIndex = 64
        Me.Label35.Text = "Phone:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(128, 80)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.ReadOnly = True
        Me.txtContact.Size = New System.Drawing.Size(300, 20)
        Me.txtContact.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Contact:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupName
        '
        Me.txtGroupName.Location = New System.Drawing.Point(128, 56)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.ReadOnly = True
        Me.txtGroupName.Size = New System.Drawing.Size(300, 20)
        Me.txtGroupName.TabIndex = 2
        '
        'lblGroupName
        '
        Me.lblGroupName.AutoEllipsis = True
        Me.lblGroupName.HighlightBorder = False
        Me.lblGroupName.Location = New System.Drawing.Point(8, 56)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(116, 20)
        Me.lblGroupName.TabIndex = 4
        Me.lblGroupName.Text = "Group:"
        Me.lblGroupName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebUser
        '
        Me.txtWebUser.Location = New System.Drawing.Point(128, 32)
        Me.txtWebUser.Name = "txtWebUser"
        Me.txtWebUser.ReadOnly = True
        Me.txtWebUser.Size = New System.Drawing.Size(160, 20)
        Me.txtWebUser.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Web User:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateRequested
        '
        Me.txtDateRequested.Location = New System.Drawing.Point(128, 8)
        Me.txtDateRequested.Name = "txtDateRequested"
        Me.txtDateRequested.ReadOnly = True
        Me.txtDateRequested.Size = New System.Drawing.Size(160, 20)
        Me.txtDateRequested.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date Requested:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Size = New System.Drawing.Size(588, 405)
        Me.tabUDFs.TabIndex = 1
        Me.tabUDFs.Text = "Web Questions"
        '
        'dgvUDFs
        '
        Me.dgvUDFs.AllowUserToAddRows = False
        Me.dgvUDFs.AllowUserToDeleteRows = False
        Me.dgvUDFs.AllowUserToOrderColumns = True
        Me.dgvUDFs.AllowUserToResizeRows = False
        Me.dgvUDFs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUDFs.CheckBoxes = False
        Me.dgvUDFs.ColorColumnWidth = 0.0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 3
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 2
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(8, 8)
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
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(580, 390)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 0
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabServices
        '
        Me.tabServices.Controls.Add(Me.pnlResources)
        Me.tabServices.Controls.Add(Me.btnProcessServices)
        Me.tabServices.Controls.Add(Me.txtServiceOrderDetailNotes)
        Me.tabServices.Controls.Add(Me.dgvCategories)
        Me.tabServices.Location = New System.Drawing.Point(4, 22)
        Me.tabServices.Name = "tabServices"
        Me.tabServices.Size = New System.Drawing.Size(588, 405)
        Me.tabServices.TabIndex = 2
        Me.tabServices.Text = "Services"
        '
        'pnlResources
        '
        Me.pnlResources.Controls.Add(Me.dgvResources)
        Me.pnlResources.Controls.Add(Me.lblResourceNotes)
        Me.pnlResources.Controls.Add(Me.txtResourceNotes)
        Me.pnlResources.Location = New System.Drawing.Point(312, 8)
        Me.pnlResources.Name = "pnlResources"
        Me.pnlResources.Size = New System.Drawing.Size(276, 358)
        Me.pnlResources.TabIndex = 5
        '
        'dgvResources
        '
        Me.dgvResources.AllowUserToAddRows = False
        Me.dgvResources.AllowUserToDeleteRows = False
        Me.dgvResources.AllowUserToOrderColumns = True
        Me.dgvResources.AllowUserToResizeRows = False
        Me.dgvResources.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvResources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvResources.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvResources.CheckBoxes = False
        Me.dgvResources.ColorColumnWidth = 0.0!
        Me.dgvResources.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvResources.ColumnsSaved = False
        Me.dgvResources.ColumnsVisible = 2
        Me.dgvResources.DateColumns = CType(resources.GetObject("dgvResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DateFormat = Nothing
        Me.dgvResources.DecimalColumns = CType(resources.GetObject("dgvResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResources.FrozenColumns = CType(resources.GetObject("dgvResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.GroupBrowse = False
        Me.dgvResources.HiddenColumns = CType(resources.GetObject("dgvResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.IDColumn = 2
        Me.dgvResources.IgnoreSpecialColumns = False
        Me.dgvResources.Location = New System.Drawing.Point(0, 0)
        Me.dgvResources.MoneyColumns = CType(resources.GetObject("dgvResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.Name = "dgvResources"
        Me.dgvResources.Navigator = False
        Me.dgvResources.NavigatorNode = Nothing
        Me.dgvResources.Notifications = False
        Me.dgvResources.PercentColumns = CType(resources.GetObject("dgvResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.PickerName = Nothing
        Me.dgvResources.ReadOnly = True
        Me.dgvResources.RowHeadersVisible = False
        Me.dgvResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResources.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvResources.RowTemplate.Height = 19
        Me.dgvResources.SaveColumns = True
        Me.dgvResources.SelectFirstRow = False
        Me.dgvResources.SelectFirstRowValue = -9999
        Me.dgvResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResources.Size = New System.Drawing.Size(276, 255)
        Me.dgvResources.StandardTab = True
        Me.dgvResources.SubduedColumns = CType(resources.GetObject("dgvResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TabIndex = 1
        Me.dgvResources.TimeColumns = CType(resources.GetObject("dgvResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TimeFormat = Nothing
        Me.dgvResources.WeekdayColumns = CType(resources.GetObject("dgvResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblResourceNotes
        '
        Me.lblResourceNotes.AutoEllipsis = True
        Me.lblResourceNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblResourceNotes.HighlightBorder = False
        Me.lblResourceNotes.Location = New System.Drawing.Point(0, 255)
        Me.lblResourceNotes.Name = "lblResourceNotes"
        Me.lblResourceNotes.Size = New System.Drawing.Size(276, 23)
        Me.lblResourceNotes.TabIndex = 6
        Me.lblResourceNotes.Text = "Notes:"
        Me.lblResourceNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblResourceNotes.Visible = False
        '
        'txtResourceNotes
        '
        Me.txtResourceNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtResourceNotes.Location = New System.Drawing.Point(0, 278)
        Me.txtResourceNotes.Multiline = True
        Me.txtResourceNotes.Name = "txtResourceNotes"
        Me.txtResourceNotes.ReadOnly = True
        Me.txtResourceNotes.Size = New System.Drawing.Size(276, 80)
        Me.txtResourceNotes.TabIndex = 3
        Me.txtResourceNotes.Visible = False
        '
        'btnProcessServices
        '
        Me.btnProcessServices.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnProcessServices.AutoEllipsis = True
        Me.btnProcessServices.Location = New System.Drawing.Point(312, 374)
        Me.btnProcessServices.Name = "btnProcessServices"
        Me.btnProcessServices.Size = New System.Drawing.Size(75, 23)
        Me.btnProcessServices.TabIndex = 4
        Me.btnProcessServices.Text = "&Process"
        '
        'txtServiceOrderDetailNotes
        '
        Me.txtServiceOrderDetailNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServiceOrderDetailNotes.Location = New System.Drawing.Point(312, 8)
        Me.txtServiceOrderDetailNotes.Multiline = True
        Me.txtServiceOrderDetailNotes.Name = "txtServiceOrderDetailNotes"
        Me.txtServiceOrderDetailNotes.ReadOnly = True
        Me.txtServiceOrderDetailNotes.Size = New System.Drawing.Size(276, 358)
        Me.txtServiceOrderDetailNotes.TabIndex = 2
        Me.txtServiceOrderDetailNotes.Visible = False
        '
        'dgvCategories
        '
        Me.dgvCategories.AllowUserToAddRows = False
        Me.dgvCategories.AllowUserToDeleteRows = False
        Me.dgvCategories.AllowUserToOrderColumns = True
        Me.dgvCategories.AllowUserToResizeRows = False
        Me.dgvCategories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCategories.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCategories.CheckBoxes = False
        Me.dgvCategories.ColorColumnWidth = 0.0!
        Me.dgvCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvCategories.ColumnsSaved = False
        Me.dgvCategories.ColumnsVisible = 3
        Me.dgvCategories.DateColumns = CType(resources.GetObject("dgvCategories.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.DateFormat = Nothing
        Me.dgvCategories.DecimalColumns = CType(resources.GetObject("dgvCategories.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCategories.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvCategories.FrozenColumns = CType(resources.GetObject("dgvCategories.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.GroupBrowse = False
        Me.dgvCategories.HiddenColumns = CType(resources.GetObject("dgvCategories.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.IDColumn = 3
        Me.dgvCategories.IgnoreSpecialColumns = False
        Me.dgvCategories.Location = New System.Drawing.Point(8, 8)
        Me.dgvCategories.MoneyColumns = CType(resources.GetObject("dgvCategories.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.MultiSelect = False
        Me.dgvCategories.Name = "dgvCategories"
        Me.dgvCategories.Navigator = False
        Me.dgvCategories.NavigatorNode = Nothing
        Me.dgvCategories.Notifications = False
        Me.dgvCategories.PercentColumns = CType(resources.GetObject("dgvCategories.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.PickerName = Nothing
        Me.dgvCategories.ReadOnly = True
        Me.dgvCategories.RowHeadersVisible = False
        Me.dgvCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCategories.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvCategories.RowTemplate.Height = 19
        Me.dgvCategories.SaveColumns = True
        Me.dgvCategories.SelectFirstRow = False
        Me.dgvCategories.SelectFirstRowValue = -9999
        Me.dgvCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCategories.Size = New System.Drawing.Size(288, 390)
        Me.dgvCategories.StandardTab = True
        Me.dgvCategories.SubduedColumns = CType(resources.GetObject("dgvCategories.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.TabIndex = 0
        Me.dgvCategories.TimeColumns = CType(resources.GetObject("dgvCategories.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.TimeFormat = Nothing
        Me.dgvCategories.WeekdayColumns = CType(resources.GetObject("dgvCategories.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmWebRequestEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(612, 474)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(620, 508)
        Me.Name = "frmWebRequestEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Guest Request"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.pnlProcess.ResumeLayout(False)
        Me.pnlProcess.PerformLayout()
        Me.pnlRequest.ResumeLayout(False)
        Me.pnlRequest.PerformLayout()
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        CType(Me.dgvDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabServices.ResumeLayout(False)
        Me.tabServices.PerformLayout()
        Me.pnlResources.ResumeLayout(False)
        Me.pnlResources.PerformLayout()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
