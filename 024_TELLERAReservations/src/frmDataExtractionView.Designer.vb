Partial Class frmDataExtractionView
  Inherits TELLERA.Common.BaseObjects.GenericForm

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents btnClose As TELLERA.Common.Controls.Button
  Friend WithEvents btnExport As TELLERA.Common.Controls.Button
  Friend WithEvents btnRefresh As TELLERA.Common.Controls.Button
  Friend WithEvents Label7 As TELLERA.Common.Controls.Label
  Friend WithEvents Label8 As TELLERA.Common.Controls.Label
  Friend WithEvents Label27 As TELLERA.Common.Controls.Label
  Friend WithEvents pnlTimes As System.Windows.Forms.Panel
  Friend WithEvents Label4 As TELLERA.Common.Controls.Label
  Friend WithEvents Label6 As TELLERA.Common.Controls.Label
  Friend WithEvents timEndingTime As TELLERA.Common.Controls.TimeDropDown
  Friend WithEvents timStartingTime As TELLERA.Common.Controls.TimeDropDown
  Friend WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
  Friend WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
  Friend WithEvents Label3 As TELLERA.Common.Controls.Label
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
  Friend WithEvents mnuOptionsDateTime As System.Windows.Forms.MenuItem
  Friend WithEvents mnuBookingStarts As System.Windows.Forms.MenuItem
  Friend WithEvents mnuBookingStartsOrEnds As System.Windows.Forms.MenuItem
  Friend WithEvents lblDateTime As TELLERA.Common.Controls.Label
  Friend WithEvents chkUseSpecificTimes As TELLERA.Common.Controls.CheckBox
  Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
  Friend WithEvents pnlDates As System.Windows.Forms.Panel
  Friend WithEvents pnlResults As System.Windows.Forms.Panel
  Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
  Friend WithEvents Button1 As TELLERA.Common.Controls.Button
  Friend WithEvents Button2 As TELLERA.Common.Controls.Button
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents txtReportComment As System.Windows.Forms.TextBox
  Friend WithEvents mnuIncludeComboRoomComponents As System.Windows.Forms.MenuItem
  Friend WithEvents mnuFilterBySpecificRoom As System.Windows.Forms.MenuItem
  Friend WithEvents mnuNumber As System.Windows.Forms.MenuItem
  Friend WithEvents mnu100 As System.Windows.Forms.MenuItem
  Friend WithEvents mnu250 As System.Windows.Forms.MenuItem
  Friend WithEvents mnu500 As System.Windows.Forms.MenuItem
  Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuUnlimited As System.Windows.Forms.MenuItem
  Friend WithEvents pnlAcademic As System.Windows.Forms.Panel
  Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
  Friend WithEvents Label10 As TELLERA.Common.Controls.Label
  Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
  Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
  Friend WithEvents cboDates As TELLERA.Common.Controls.ComboBox
  Friend WithEvents Label5 As TELLERA.Common.Controls.Label
  Friend WithEvents btnChart As TELLERA.Common.Controls.Button
  Friend WithEvents pnlDatesSpecial As System.Windows.Forms.Panel
  Friend WithEvents pnlDatesSpecific As System.Windows.Forms.Panel
  Friend WithEvents ctxExport As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents XMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents grdData As DevExpress.XtraGrid.GridControl
  Friend WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents ExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents calAcademicStartDate As TELLERA.Common.Controls.CalendarDropDown
  Friend WithEvents lblAcademicEndDate As TELLERA.Common.Controls.Label
  Friend WithEvents lblAcademicStartDate As TELLERA.Common.Controls.Label
  Friend WithEvents calAcademicEndDate As TELLERA.Common.Controls.CalendarDropDown
  Friend WithEvents lblNumberOfRecords As TELLERA.Common.Controls.Label

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.btnClose = New TELLERA.Common.Controls.Button
    Me.btnExport = New TELLERA.Common.Controls.Button
    Me.ctxExport = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.XMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.btnRefresh = New TELLERA.Common.Controls.Button
    Me.Label7 = New TELLERA.Common.Controls.Label
    Me.Label8 = New TELLERA.Common.Controls.Label
    Me.lblDateTime = New TELLERA.Common.Controls.Label
    Me.Label27 = New TELLERA.Common.Controls.Label
    Me.pnlTimes = New System.Windows.Forms.Panel
    Me.Label4 = New TELLERA.Common.Controls.Label
    Me.Label6 = New TELLERA.Common.Controls.Label
    Me.timEndingTime = New TELLERA.Common.Controls.TimeDropDown
    Me.timStartingTime = New TELLERA.Common.Controls.TimeDropDown
    Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown
    Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown
    Me.Label3 = New TELLERA.Common.Controls.Label
    Me.Label2 = New TELLERA.Common.Controls.Label
    Me.ctxOptions = New System.Windows.Forms.ContextMenu
    Me.mnuOptionsDateTime = New System.Windows.Forms.MenuItem
    Me.mnuBookingStarts = New System.Windows.Forms.MenuItem
    Me.mnuBookingStartsOrEnds = New System.Windows.Forms.MenuItem
    Me.mnuFilterBySpecificRoom = New System.Windows.Forms.MenuItem
    Me.mnuIncludeComboRoomComponents = New System.Windows.Forms.MenuItem
    Me.mnuNumber = New System.Windows.Forms.MenuItem
    Me.mnu100 = New System.Windows.Forms.MenuItem
    Me.mnu250 = New System.Windows.Forms.MenuItem
    Me.mnu500 = New System.Windows.Forms.MenuItem
    Me.mnu1000 = New System.Windows.Forms.MenuItem
    Me.mnuUnlimited = New System.Windows.Forms.MenuItem
    Me.chkUseSpecificTimes = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.btnPrint = New TELLERA.Common.Controls.Button
    Me.pnlDates = New System.Windows.Forms.Panel
    Me.pnlAcademic = New System.Windows.Forms.Panel
    Me.lblAcademicEndDate = New TELLERA.Common.Controls.Label
    Me.lblAcademicStartDate = New TELLERA.Common.Controls.Label
    Me.calAcademicEndDate = New TELLERA.Common.Controls.CalendarDropDown
    Me.calAcademicStartDate = New TELLERA.Common.Controls.CalendarDropDown
    Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label10 = New TELLERA.Common.Controls.Label
    Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.lblDomain = New TELLERA.Common.Controls.Label
    Me.pnlDatesSpecific = New System.Windows.Forms.Panel
    Me.pnlDatesSpecial = New System.Windows.Forms.Panel
    Me.Label5 = New TELLERA.Common.Controls.Label
    Me.cboDates = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.mnuOptions = New TELLERA.Common.Controls.MenuItem
    Me.Button1 = New TELLERA.Common.Controls.Button
    Me.Button2 = New TELLERA.Common.Controls.Button
    Me.pnlResults = New System.Windows.Forms.Panel
    Me.grdData = New DevExpress.XtraGrid.GridControl
    Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
    Me.btnChart = New TELLERA.Common.Controls.Button
    Me.lblNumberOfRecords = New TELLERA.Common.Controls.Label
    Me.txtReportComment = New System.Windows.Forms.TextBox
    Me.Label1 = New TELLERA.Common.Controls.Label
    Me.ctxExport.SuspendLayout()
    Me.pnlTimes.SuspendLayout()
    Me.pnlDates.SuspendLayout()
    Me.pnlAcademic.SuspendLayout()
    Me.pnlDatesSpecific.SuspendLayout()
    Me.pnlDatesSpecial.SuspendLayout()
    Me.mnuOptions.SuspendLayout()
    Me.pnlResults.SuspendLayout()
    CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
    '
    'btnClose
    '
    Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btnClose.AutoEllipsis = True
    Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnClose.Location = New System.Drawing.Point(8, 212)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(75, 23)
    Me.btnClose.TabIndex = 5
    Me.btnClose.Text = "&Close"
    '
    'btnExport
    '
    Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnExport.AutoEllipsis = True
    Me.btnExport.ContextMenuStrip = Me.ctxExport
    Me.btnExport.Location = New System.Drawing.Point(451, 212)
    Me.btnExport.Name = "btnExport"
    Me.btnExport.Size = New System.Drawing.Size(75, 23)
    Me.btnExport.TabIndex = 4
    Me.btnExport.Text = "&Export"
    '
    'ctxExport
    '
    Me.ctxExport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcelToolStripMenuItem, Me.XMLToolStripMenuItem})
    Me.ctxExport.Name = "ctxExport"
    Me.ctxExport.Size = New System.Drawing.Size(101, 48)
    '
    'ExcelToolStripMenuItem
    '
    Me.ExcelToolStripMenuItem.Name = "ExcelToolStripMenuItem"
    Me.ExcelToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
    Me.ExcelToolStripMenuItem.Text = "Exce&l"
    '
    'XMLToolStripMenuItem
    '
    Me.XMLToolStripMenuItem.Name = "XMLToolStripMenuItem"
    Me.XMLToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
    Me.XMLToolStripMenuItem.Text = "X&ML"
    '
    'btnRefresh
    '
    Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnRefresh.AutoEllipsis = True
    Me.btnRefresh.Location = New System.Drawing.Point(541, 212)
    Me.btnRefresh.Name = "btnRefresh"
    Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
    Me.btnRefresh.TabIndex = 2
    Me.btnRefresh.Text = "&Get Data"
    '
    'Label7
    '
    Me.Label7.AutoEllipsis = True
    Me.Label7.AutoSize = True
    Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label7.HighlightBorder = False
    Me.Label7.Location = New System.Drawing.Point(24, 28)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(42, 13)
    Me.Label7.TabIndex = 70
    Me.Label7.Text = "Results"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label8
    '
    Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label8.AutoEllipsis = True
    Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label8.HighlightBorder = False
    Me.Label8.Location = New System.Drawing.Point(8, 36)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(608, 2)
    Me.Label8.TabIndex = 69
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblDateTime
    '
    Me.lblDateTime.AutoEllipsis = True
    Me.lblDateTime.AutoSize = True
    Me.lblDateTime.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblDateTime.HighlightBorder = False
    Me.lblDateTime.Location = New System.Drawing.Point(24, 12)
    Me.lblDateTime.Name = "lblDateTime"
    Me.lblDateTime.Size = New System.Drawing.Size(100, 13)
    Me.lblDateTime.TabIndex = 68
    Me.lblDateTime.Text = "Booking Date/Time"
    Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label27
    '
    Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label27.AutoEllipsis = True
    Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label27.HighlightBorder = False
    Me.Label27.Location = New System.Drawing.Point(8, 20)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(608, 2)
    Me.Label27.TabIndex = 67
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlTimes
    '
    Me.pnlTimes.Controls.Add(Me.Label4)
    Me.pnlTimes.Controls.Add(Me.Label6)
    Me.pnlTimes.Controls.Add(Me.timEndingTime)
    Me.pnlTimes.Controls.Add(Me.timStartingTime)
    Me.pnlTimes.Location = New System.Drawing.Point(219, 3)
    Me.pnlTimes.Name = "pnlTimes"
    Me.pnlTimes.Size = New System.Drawing.Size(160, 48)
    Me.pnlTimes.TabIndex = 3
    Me.pnlTimes.Visible = False
    '
    'Label4
    '
    Me.Label4.AutoEllipsis = True
    Me.Label4.HighlightBorder = False
    Me.Label4.Location = New System.Drawing.Point(0, 0)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(76, 20)
    Me.Label4.TabIndex = 12
    Me.Label4.Text = "Starting Time:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label6
    '
    Me.Label6.AutoEllipsis = True
    Me.Label6.HighlightBorder = False
    Me.Label6.Location = New System.Drawing.Point(0, 24)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(76, 20)
    Me.Label6.TabIndex = 14
    Me.Label6.Text = "Ending Time:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'timEndingTime
    '
    Me.timEndingTime.BackColor = System.Drawing.SystemColors.Control
    Me.timEndingTime.DefaultTime = New Date(CType(0, Long))
    Me.timEndingTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Close
    Me.timEndingTime.Location = New System.Drawing.Point(76, 24)
    Me.timEndingTime.LockTimeSelection = False
    Me.timEndingTime.Name = "timEndingTime"
    Me.timEndingTime.Size = New System.Drawing.Size(84, 20)
    Me.timEndingTime.TabIndex = 1
    Me.timEndingTime.TimeFormat = Nothing
    Me.timEndingTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.HalfHour
    Me.timEndingTime.TimeSelected = New Date(CType(0, Long))
    '
    'timStartingTime
    '
    Me.timStartingTime.BackColor = System.Drawing.SystemColors.Control
    Me.timStartingTime.DefaultTime = New Date(CType(0, Long))
    Me.timStartingTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Open
    Me.timStartingTime.Location = New System.Drawing.Point(76, 0)
    Me.timStartingTime.LockTimeSelection = False
    Me.timStartingTime.Name = "timStartingTime"
    Me.timStartingTime.Size = New System.Drawing.Size(84, 20)
    Me.timStartingTime.TabIndex = 0
    Me.timStartingTime.TimeFormat = Nothing
    Me.timStartingTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.HalfHour
    Me.timStartingTime.TimeSelected = New Date(CType(0, Long))
    '
    'calDateEnd
    '
    Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
    Me.calDateEnd.BuildingID = 0
    Me.calDateEnd.DateFormat = Nothing
    Me.calDateEnd.DateSelected = New Date(CType(0, Long))
    Me.calDateEnd.Location = New System.Drawing.Point(115, 27)
    Me.calDateEnd.Name = "calDateEnd"
    Me.calDateEnd.Size = New System.Drawing.Size(100, 20)
    Me.calDateEnd.TabIndex = 2
    '
    'calDateStart
    '
    Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
    Me.calDateStart.BuildingID = 0
    Me.calDateStart.DateFormat = Nothing
    Me.calDateStart.DateSelected = New Date(CType(0, Long))
    Me.calDateStart.Location = New System.Drawing.Point(115, 3)
    Me.calDateStart.Name = "calDateStart"
    Me.calDateStart.Size = New System.Drawing.Size(100, 20)
    Me.calDateStart.TabIndex = 1
    '
    'Label3
    '
    Me.Label3.AutoEllipsis = True
    Me.Label3.HighlightBorder = False
    Me.Label3.Location = New System.Drawing.Point(3, 27)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(108, 20)
    Me.Label3.TabIndex = 66
    Me.Label3.Text = "Ending Date:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.HighlightBorder = False
    Me.Label2.Location = New System.Drawing.Point(3, 3)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(108, 20)
    Me.Label2.TabIndex = 65
    Me.Label2.Text = "Starting Date:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'ctxOptions
    '
    Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsDateTime, Me.mnuFilterBySpecificRoom, Me.mnuNumber})
    '
    'mnuOptionsDateTime
    '
    Me.mnuOptionsDateTime.Index = 0
    Me.mnuOptionsDateTime.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBookingStarts, Me.mnuBookingStartsOrEnds})
    Me.mnuOptionsDateTime.Text = "Date/Time Filter"
    Me.mnuOptionsDateTime.Visible = False
    '
    'mnuBookingStarts
    '
    Me.mnuBookingStarts.Checked = True
    Me.mnuBookingStarts.Index = 0
    Me.mnuBookingStarts.RadioCheck = True
    Me.mnuBookingStarts.Text = "Booking Starts Within Date Range"
    '
    'mnuBookingStartsOrEnds
    '
    Me.mnuBookingStartsOrEnds.Index = 1
    Me.mnuBookingStartsOrEnds.RadioCheck = True
    Me.mnuBookingStartsOrEnds.Text = "Booking Starts Or Ends Within Date Range"
    '
    'mnuFilterBySpecificRoom
    '
    Me.mnuFilterBySpecificRoom.Index = 1
    Me.mnuFilterBySpecificRoom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIncludeComboRoomComponents})
    Me.mnuFilterBySpecificRoom.Text = "When Filtering By Specific Room"
    '
    'mnuIncludeComboRoomComponents
    '
    Me.mnuIncludeComboRoomComponents.Checked = True
    Me.mnuIncludeComboRoomComponents.Index = 0
    Me.mnuIncludeComboRoomComponents.Text = "Include Related Combo Rooms"
    '
    'mnuNumber
    '
    Me.mnuNumber.Index = 2
    Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnuUnlimited})
    Me.mnuNumber.Text = "Number Of Records To Return"
    '
    'mnu100
    '
    Me.mnu100.Index = 0
    Me.mnu100.RadioCheck = True
    Me.mnu100.Text = "100"
    '
    'mnu250
    '
    Me.mnu250.Checked = True
    Me.mnu250.Index = 1
    Me.mnu250.RadioCheck = True
    Me.mnu250.Text = "250"
    '
    'mnu500
    '
    Me.mnu500.Index = 2
    Me.mnu500.RadioCheck = True
    Me.mnu500.Text = "500"
    '
    'mnu1000
    '
    Me.mnu1000.Index = 3
    Me.mnu1000.RadioCheck = True
    Me.mnu1000.Text = "1000"
    '
    'mnuUnlimited
    '
    Me.mnuUnlimited.Index = 4
    Me.mnuUnlimited.RadioCheck = True
    Me.mnuUnlimited.Text = "Unlimited"
    '
    'chkUseSpecificTimes
    '
    Me.chkUseSpecificTimes.AutoEllipsis = True
    Me.chkUseSpecificTimes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkUseSpecificTimes.Enabled = False
    Me.chkUseSpecificTimes.Location = New System.Drawing.Point(3, 51)
    Me.chkUseSpecificTimes.Name = "chkUseSpecificTimes"
    Me.chkUseSpecificTimes.Size = New System.Drawing.Size(128, 24)
    Me.chkUseSpecificTimes.TabIndex = 4
    Me.chkUseSpecificTimes.Text = "Use Specific Times:"
    '
    'btnPrint
    '
    Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnPrint.AutoEllipsis = True
    Me.btnPrint.Location = New System.Drawing.Point(371, 212)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(75, 23)
    Me.btnPrint.TabIndex = 3
    Me.btnPrint.Text = "&Print"
    '
    'pnlDates
    '
    Me.pnlDates.Controls.Add(Me.pnlAcademic)
    Me.pnlDates.Controls.Add(Me.pnlDatesSpecific)
    Me.pnlDates.Controls.Add(Me.pnlDatesSpecial)
    Me.pnlDates.Controls.Add(Me.mnuOptions)
    Me.pnlDates.Controls.Add(Me.lblDateTime)
    Me.pnlDates.Controls.Add(Me.Label27)
    Me.pnlDates.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlDates.Location = New System.Drawing.Point(0, 0)
    Me.pnlDates.Name = "pnlDates"
    Me.pnlDates.Size = New System.Drawing.Size(624, 132)
    Me.pnlDates.TabIndex = 0
    '
    'pnlAcademic
    '
    Me.pnlAcademic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
          Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlAcademic.Controls.Add(Me.lblAcademicEndDate)
    Me.pnlAcademic.Controls.Add(Me.lblAcademicStartDate)
    Me.pnlAcademic.Controls.Add(Me.calAcademicEndDate)
    Me.pnlAcademic.Controls.Add(Me.calAcademicStartDate)
    Me.pnlAcademic.Controls.Add(Me.cboTerm)
    Me.pnlAcademic.Controls.Add(Me.Label10)
    Me.pnlAcademic.Controls.Add(Me.cboDomain)
    Me.pnlAcademic.Controls.Add(Me.lblDomain)
    Me.pnlAcademic.Location = New System.Drawing.Point(8, 28)
    Me.pnlAcademic.Name = "pnlAcademic"
    Me.pnlAcademic.Size = New System.Drawing.Size(613, 98)
    Me.pnlAcademic.TabIndex = 0
    Me.pnlAcademic.Visible = False
    '
    'lblAcademicEndDate
    '
    Me.lblAcademicEndDate.AutoEllipsis = True
    Me.lblAcademicEndDate.HighlightBorder = False
    Me.lblAcademicEndDate.Location = New System.Drawing.Point(344, 35)
    Me.lblAcademicEndDate.Name = "lblAcademicEndDate"
    Me.lblAcademicEndDate.Size = New System.Drawing.Size(80, 20)
    Me.lblAcademicEndDate.TabIndex = 83
    Me.lblAcademicEndDate.Text = "End Date:"
    Me.lblAcademicEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblAcademicStartDate
    '
    Me.lblAcademicStartDate.AutoEllipsis = True
    Me.lblAcademicStartDate.HighlightBorder = False
    Me.lblAcademicStartDate.Location = New System.Drawing.Point(344, 8)
    Me.lblAcademicStartDate.Name = "lblAcademicStartDate"
    Me.lblAcademicStartDate.Size = New System.Drawing.Size(80, 20)
    Me.lblAcademicStartDate.TabIndex = 82
    Me.lblAcademicStartDate.Text = "Start Date:"
    Me.lblAcademicStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'calAcademicEndDate
    '
    Me.calAcademicEndDate.BackColor = System.Drawing.SystemColors.Control
    Me.calAcademicEndDate.BuildingID = 0
    Me.calAcademicEndDate.DateFormat = Nothing
    Me.calAcademicEndDate.DateSelected = New Date(CType(0, Long))
    Me.calAcademicEndDate.Location = New System.Drawing.Point(430, 34)
    Me.calAcademicEndDate.Name = "calAcademicEndDate"
    Me.calAcademicEndDate.Size = New System.Drawing.Size(100, 20)
    Me.calAcademicEndDate.TabIndex = 3
    '
    'calAcademicStartDate
    '
    Me.calAcademicStartDate.BackColor = System.Drawing.SystemColors.Control
    Me.calAcademicStartDate.BuildingID = 0
    Me.calAcademicStartDate.DateFormat = Nothing
    Me.calAcademicStartDate.DateSelected = New Date(CType(0, Long))
    Me.calAcademicStartDate.Location = New System.Drawing.Point(430, 8)
    Me.calAcademicStartDate.Name = "calAcademicStartDate"
    Me.calAcademicStartDate.Size = New System.Drawing.Size(100, 20)
    Me.calAcademicStartDate.TabIndex = 2
    '
    'cboTerm
    '
    Me.cboTerm.DisplayMember = "Description"
    Me.cboTerm.FormattingEnabled = True
    Me.cboTerm.InitialValueIsNothing = False
    Me.cboTerm.Location = New System.Drawing.Point(112, 34)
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
    Me.Label10.AutoSize = True
    Me.Label10.HighlightBorder = False
    Me.Label10.Location = New System.Drawing.Point(0, 39)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(34, 13)
    Me.Label10.TabIndex = 79
    Me.Label10.Text = "Term:"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboDomain
    '
    Me.cboDomain.DisplayMember = "Description"
    Me.cboDomain.FormattingEnabled = True
    Me.cboDomain.InitialValueIsNothing = False
    Me.cboDomain.Location = New System.Drawing.Point(112, 7)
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
    Me.lblDomain.Location = New System.Drawing.Point(0, 8)
    Me.lblDomain.Name = "lblDomain"
    Me.lblDomain.Size = New System.Drawing.Size(108, 20)
    Me.lblDomain.TabIndex = 77
    Me.lblDomain.Text = "Domain:"
    Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlDatesSpecific
    '
    Me.pnlDatesSpecific.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlDatesSpecific.Controls.Add(Me.Label2)
    Me.pnlDatesSpecific.Controls.Add(Me.Label3)
    Me.pnlDatesSpecific.Controls.Add(Me.calDateEnd)
    Me.pnlDatesSpecific.Controls.Add(Me.chkUseSpecificTimes)
    Me.pnlDatesSpecific.Controls.Add(Me.calDateStart)
    Me.pnlDatesSpecific.Controls.Add(Me.pnlTimes)
    Me.pnlDatesSpecific.Location = New System.Drawing.Point(5, 54)
    Me.pnlDatesSpecific.Name = "pnlDatesSpecific"
    Me.pnlDatesSpecific.Size = New System.Drawing.Size(583, 75)
    Me.pnlDatesSpecific.TabIndex = 1
    '
    'pnlDatesSpecial
    '
    Me.pnlDatesSpecial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlDatesSpecial.Controls.Add(Me.Label5)
    Me.pnlDatesSpecial.Controls.Add(Me.cboDates)
    Me.pnlDatesSpecial.Location = New System.Drawing.Point(5, 28)
    Me.pnlDatesSpecial.Name = "pnlDatesSpecial"
    Me.pnlDatesSpecial.Size = New System.Drawing.Size(583, 26)
    Me.pnlDatesSpecial.TabIndex = 0
    '
    'Label5
    '
    Me.Label5.AutoEllipsis = True
    Me.Label5.HighlightBorder = False
    Me.Label5.Location = New System.Drawing.Point(3, 3)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(108, 20)
    Me.Label5.TabIndex = 79
    Me.Label5.Text = "Dates:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboDates
    '
    Me.cboDates.DisplayMember = "Description"
    Me.cboDates.FormattingEnabled = True
    Me.cboDates.InitialValueIsNothing = False
    Me.cboDates.Location = New System.Drawing.Point(115, 2)
    Me.cboDates.Name = "cboDates"
    Me.cboDates.PreventDropDown = False
    Me.cboDates.SelectNothingFlag = False
    Me.cboDates.Size = New System.Drawing.Size(198, 21)
    Me.cboDates.TabIndex = 0
    Me.cboDates.ValueMember = "ID"
    '
    'mnuOptions
    '
    Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.mnuOptions.ContextMenu = Me.ctxOptions
    Me.mnuOptions.Controls.Add(Me.Button1)
    Me.mnuOptions.Controls.Add(Me.Button2)
    Me.mnuOptions.Image = Nothing
    Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.mnuOptions.Location = New System.Drawing.Point(572, 0)
    Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Right
    Me.mnuOptions.MenuText = "&Options"
    Me.mnuOptions.Name = "mnuOptions"
    Me.mnuOptions.ShowMenuOnMouseMove = False
    Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
    Me.mnuOptions.TabIndex = 73
    Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Button1
    '
    Me.Button1.AutoEllipsis = True
    Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button1.Location = New System.Drawing.Point(0, 0)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(50, 20)
    Me.Button1.TabIndex = 0
    Me.Button1.TabStop = False
    Me.Button1.Text = "&Options"
    '
    'Button2
    '
    Me.Button2.AutoEllipsis = True
    Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button2.Location = New System.Drawing.Point(0, 0)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(50, 20)
    Me.Button2.TabIndex = 0
    Me.Button2.TabStop = False
    Me.Button2.Text = "&Options"
    '
    'pnlResults
    '
    Me.pnlResults.Controls.Add(Me.grdData)
    Me.pnlResults.Controls.Add(Me.btnChart)
    Me.pnlResults.Controls.Add(Me.lblNumberOfRecords)
    Me.pnlResults.Controls.Add(Me.txtReportComment)
    Me.pnlResults.Controls.Add(Me.Label1)
    Me.pnlResults.Controls.Add(Me.btnClose)
    Me.pnlResults.Controls.Add(Me.btnExport)
    Me.pnlResults.Controls.Add(Me.btnRefresh)
    Me.pnlResults.Controls.Add(Me.Label7)
    Me.pnlResults.Controls.Add(Me.Label8)
    Me.pnlResults.Controls.Add(Me.btnPrint)
    Me.pnlResults.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlResults.Location = New System.Drawing.Point(0, 132)
    Me.pnlResults.Name = "pnlResults"
    Me.pnlResults.Size = New System.Drawing.Size(624, 242)
    Me.pnlResults.TabIndex = 1
    '
    'grdData
    '
    Me.grdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
          Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grdData.Location = New System.Drawing.Point(8, 44)
    Me.grdData.LookAndFeel.UseDefaultLookAndFeel = False
    Me.grdData.MainView = Me.gvData
    Me.grdData.Name = "grdData"
    Me.grdData.Size = New System.Drawing.Size(608, 162)
    Me.grdData.TabIndex = 74
    Me.grdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData, Me.GridView2})
    '
    'gvData
    '
    Me.gvData.GridControl = Me.grdData
    Me.gvData.Name = "gvData"
    Me.gvData.OptionsBehavior.Editable = False
    Me.gvData.OptionsCustomization.AllowQuickHideColumns = False
    Me.gvData.OptionsMenu.ShowGroupSummaryEditorItem = True
    Me.gvData.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.gvData.OptionsView.ColumnAutoWidth = False
    Me.gvData.OptionsView.ShowFooter = True
    Me.gvData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.gvData.OptionsView.ShowIndicator = False
    Me.gvData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
    '
    'GridView2
    '
    Me.GridView2.GridControl = Me.grdData
    Me.GridView2.Name = "GridView2"
    '
    'btnChart
    '
    Me.btnChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnChart.AutoEllipsis = True
    Me.btnChart.Location = New System.Drawing.Point(290, 212)
    Me.btnChart.Name = "btnChart"
    Me.btnChart.Size = New System.Drawing.Size(75, 23)
    Me.btnChart.TabIndex = 73
    Me.btnChart.Text = "Ch&art"
    '
    'lblNumberOfRecords
    '
    Me.lblNumberOfRecords.AutoEllipsis = True
    Me.lblNumberOfRecords.AutoSize = True
    Me.lblNumberOfRecords.ForeColor = System.Drawing.Color.OrangeRed
    Me.lblNumberOfRecords.HighlightBorder = False
    Me.lblNumberOfRecords.Location = New System.Drawing.Point(72, 28)
    Me.lblNumberOfRecords.Name = "lblNumberOfRecords"
    Me.lblNumberOfRecords.Size = New System.Drawing.Size(158, 13)
    Me.lblNumberOfRecords.TabIndex = 72
    Me.lblNumberOfRecords.Text = "Only first 100 records are shown"
    Me.lblNumberOfRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lblNumberOfRecords.Visible = False
    '
    'txtReportComment
    '
    Me.txtReportComment.Location = New System.Drawing.Point(120, 4)
    Me.txtReportComment.Name = "txtReportComment"
    Me.txtReportComment.Size = New System.Drawing.Size(380, 20)
    Me.txtReportComment.TabIndex = 0
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(8, 4)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(108, 20)
    Me.Label1.TabIndex = 71
    Me.Label1.Text = "Report Comment:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmDataExtractionView
    '
    Me.AcceptButton = Me.btnRefresh
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnClose
    Me.ClientSize = New System.Drawing.Size(624, 374)
    Me.Controls.Add(Me.pnlResults)
    Me.Controls.Add(Me.pnlDates)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(632, 408)
    Me.Name = "frmDataExtractionView"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Query Builder Results"
    Me.ctxExport.ResumeLayout(False)
    Me.pnlTimes.ResumeLayout(False)
    Me.pnlDates.ResumeLayout(False)
    Me.pnlDates.PerformLayout()
    Me.pnlAcademic.ResumeLayout(False)
    Me.pnlAcademic.PerformLayout()
    Me.pnlDatesSpecific.ResumeLayout(False)
    Me.pnlDatesSpecial.ResumeLayout(False)
    Me.mnuOptions.ResumeLayout(False)
    Me.pnlResults.ResumeLayout(False)
    Me.pnlResults.PerformLayout()
    CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
