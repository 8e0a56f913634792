Partial Class frmBrowseFilter

	Friend WithEvents pnlCriteria As System.Windows.Forms.Panel
	Friend WithEvents chkShowTimes As Common.Controls.CheckBox
	Friend WithEvents lblAnd As Common.Controls.Label
	Friend WithEvents cboOperator As Common.Controls.ComboBox
	Friend WithEvents pnlNumericValue2 As System.Windows.Forms.Panel
	Friend WithEvents txtValueNumeric2 As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents pnlChildComboBox As System.Windows.Forms.Panel
	Friend WithEvents cboChildValue As Common.Controls.ComboBox
	Friend WithEvents pnlNumericValue1 As System.Windows.Forms.Panel
	Friend WithEvents txtValueNumeric1 As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents pnlParentComboBox As System.Windows.Forms.Panel
	Friend WithEvents cboParent As Common.Controls.ComboBox
	Friend WithEvents pnlSearch As System.Windows.Forms.Panel
	Friend WithEvents txtSearch As System.Windows.Forms.TextBox
	Friend WithEvents btnSearch As TELLERA.Common.Controls.SearchButton
	Friend WithEvents pnlTextValue1 As System.Windows.Forms.Panel
	Friend WithEvents txtValue1 As System.Windows.Forms.TextBox
	Friend WithEvents pnlTimeValue2 As System.Windows.Forms.Panel
	Friend WithEvents timTimeValue2 As Common.Controls.TimeDropDown
	Friend WithEvents pnlTimeValue1 As System.Windows.Forms.Panel
	Friend WithEvents timTimeValue1 As Common.Controls.TimeDropDown
	Friend WithEvents pnlDateTimeValue2 As System.Windows.Forms.Panel
	Friend WithEvents lblAt2 As TELLERA.Common.Controls.Label
	Friend WithEvents timDateTimeValue2 As Common.Controls.TimeDropDown
	Friend WithEvents calDateTimeValue2 As Common.Controls.CalendarDropDown
	Friend WithEvents pnlDateTimeValue1 As System.Windows.Forms.Panel
	Friend WithEvents lblAt1 As Common.Controls.Label
	Friend WithEvents timDateTimeValue1 As Common.Controls.TimeDropDown
	Friend WithEvents calDateTimeValue1 As Common.Controls.CalendarDropDown
	Friend WithEvents pnlTextValue2 As System.Windows.Forms.Panel
	Friend WithEvents txtValue2 As System.Windows.Forms.TextBox
	Friend WithEvents pnlDateValue1 As System.Windows.Forms.Panel
	Friend WithEvents calDateValue1 As Common.Controls.CalendarDropDown
	Friend WithEvents pnlComboValue1 As System.Windows.Forms.Panel
	Friend WithEvents cboValue1 As Common.Controls.ComboBox
	Friend WithEvents pnlDateValue2 As System.Windows.Forms.Panel
	Friend WithEvents calDateValue2 As Common.Controls.CalendarDropDown
	Friend WithEvents btnOK As Common.Controls.Button
	Friend WithEvents btnCancel As Common.Controls.Button
	Friend WithEvents chkSaveFilter As Common.Controls.CheckBox
	Friend WithEvents pnlValues As System.Windows.Forms.Panel
	Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton

#Region " Windows Form Designer generated code "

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
	
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowseFilter))
		Me.pnlCriteria = New System.Windows.Forms.Panel
		Me.pnlComboValue1 = New System.Windows.Forms.Panel
		Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
		Me.cboValue1 = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.pnlChildComboBox = New System.Windows.Forms.Panel
		Me.cboChildValue = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.pnlSearch = New System.Windows.Forms.Panel
		Me.txtSearch = New System.Windows.Forms.TextBox
		Me.btnSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
		Me.pnlDateTimeValue2 = New System.Windows.Forms.Panel
		Me.lblAt2 = New TELLERA.Common.Controls.Label
		Me.timDateTimeValue2 = New TELLERA.Common.Controls.TimeDropDown
		Me.calDateTimeValue2 = New TELLERA.Common.Controls.CalendarDropDown
		Me.pnlDateTimeValue1 = New System.Windows.Forms.Panel
		Me.lblAt1 = New TELLERA.Common.Controls.Label
		Me.timDateTimeValue1 = New TELLERA.Common.Controls.TimeDropDown
		Me.calDateTimeValue1 = New TELLERA.Common.Controls.CalendarDropDown
		Me.pnlParentComboBox = New System.Windows.Forms.Panel
		Me.cboParent = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.pnlTextValue2 = New System.Windows.Forms.Panel
		Me.txtValue2 = New System.Windows.Forms.TextBox
		Me.chkShowTimes = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.lblAnd = New TELLERA.Common.Controls.Label
		Me.cboOperator = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.pnlNumericValue2 = New System.Windows.Forms.Panel
		Me.txtValueNumeric2 = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.pnlNumericValue1 = New System.Windows.Forms.Panel
		Me.txtValueNumeric1 = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.pnlTextValue1 = New System.Windows.Forms.Panel
		Me.txtValue1 = New System.Windows.Forms.TextBox
		Me.pnlTimeValue2 = New System.Windows.Forms.Panel
		Me.timTimeValue2 = New TELLERA.Common.Controls.TimeDropDown
		Me.pnlTimeValue1 = New System.Windows.Forms.Panel
		Me.timTimeValue1 = New TELLERA.Common.Controls.TimeDropDown
		Me.pnlDateValue1 = New System.Windows.Forms.Panel
		Me.calDateValue1 = New TELLERA.Common.Controls.CalendarDropDown
		Me.pnlDateValue2 = New System.Windows.Forms.Panel
		Me.calDateValue2 = New TELLERA.Common.Controls.CalendarDropDown
		Me.btnOK = New TELLERA.Common.Controls.Button
		Me.btnCancel = New TELLERA.Common.Controls.Button
		Me.chkSaveFilter = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.pnlValues = New System.Windows.Forms.Panel
		Me.pnlCriteria.SuspendLayout()
		Me.pnlComboValue1.SuspendLayout()
		Me.pnlChildComboBox.SuspendLayout()
		Me.pnlSearch.SuspendLayout()
		Me.pnlDateTimeValue2.SuspendLayout()
		Me.pnlDateTimeValue1.SuspendLayout()
		Me.pnlParentComboBox.SuspendLayout()
		Me.pnlTextValue2.SuspendLayout()
		Me.pnlNumericValue2.SuspendLayout()
		Me.pnlNumericValue1.SuspendLayout()
		Me.pnlTextValue1.SuspendLayout()
		Me.pnlTimeValue2.SuspendLayout()
		Me.pnlTimeValue1.SuspendLayout()
		Me.pnlDateValue1.SuspendLayout()
		Me.pnlDateValue2.SuspendLayout()
		Me.pnlValues.SuspendLayout()
		Me.SuspendLayout()
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
		'
		'pnlCriteria
		'
		Me.pnlCriteria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
						Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlCriteria.Controls.Add(Me.pnlValues)
		Me.pnlCriteria.Controls.Add(Me.chkShowTimes)
		Me.pnlCriteria.Controls.Add(Me.cboOperator)
		Me.pnlCriteria.Location = New System.Drawing.Point(8, 8)
		Me.pnlCriteria.Name = "pnlCriteria"
		Me.pnlCriteria.Size = New System.Drawing.Size(316, 104)
		Me.pnlCriteria.TabIndex = 2
		Me.pnlCriteria.Visible = False
		'
		'pnlComboValue1
		'
		Me.pnlComboValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlComboValue1.Controls.Add(Me.btnGroupSearch)
		Me.pnlComboValue1.Controls.Add(Me.cboValue1)
		Me.pnlComboValue1.Location = New System.Drawing.Point(3, 3)
		Me.pnlComboValue1.Name = "pnlComboValue1"
		Me.pnlComboValue1.Size = New System.Drawing.Size(305, 28)
		Me.pnlComboValue1.TabIndex = 6
		Me.pnlComboValue1.Visible = False
		'
		'btnGroupSearch
		'
		Me.btnGroupSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
		Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
		Me.btnGroupSearch.Location = New System.Drawing.Point(277, 4)
		Me.btnGroupSearch.Name = "btnGroupSearch"
		Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
		Me.btnGroupSearch.TabIndex = 8
		Me.btnGroupSearch.Visible = False
		'
		'cboValue1
		'
		Me.cboValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboValue1.DisplayMember = "Description"
		Me.cboValue1.InitialValueIsNothing = False
		Me.cboValue1.Location = New System.Drawing.Point(0, 4)
		Me.cboValue1.Name = "cboValue1"
		Me.cboValue1.PreventDropDown = False
		Me.cboValue1.SelectNothingFlag = False
		Me.cboValue1.Size = New System.Drawing.Size(273, 21)
		Me.cboValue1.TabIndex = 4
		Me.cboValue1.ValueMember = "ID"
		'
		'pnlChildComboBox
		'
		Me.pnlChildComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlChildComboBox.Controls.Add(Me.cboChildValue)
		Me.pnlChildComboBox.Location = New System.Drawing.Point(3, 47)
		Me.pnlChildComboBox.Name = "pnlChildComboBox"
		Me.pnlChildComboBox.Size = New System.Drawing.Size(305, 28)
		Me.pnlChildComboBox.TabIndex = 21
		Me.pnlChildComboBox.Visible = False
		'
		'cboChildValue
		'
		Me.cboChildValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboChildValue.DisplayMember = "Description"
		Me.cboChildValue.Enabled = False
		Me.cboChildValue.InitialValueIsNothing = False
		Me.cboChildValue.Location = New System.Drawing.Point(0, 4)
		Me.cboChildValue.Name = "cboChildValue"
		Me.cboChildValue.PreventDropDown = False
		Me.cboChildValue.SelectNothingFlag = False
		Me.cboChildValue.Size = New System.Drawing.Size(273, 21)
		Me.cboChildValue.TabIndex = 4
		Me.cboChildValue.ValueMember = "ID"
		'
		'pnlSearch
		'
		Me.pnlSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlSearch.Controls.Add(Me.txtSearch)
		Me.pnlSearch.Controls.Add(Me.btnSearch)
		Me.pnlSearch.Location = New System.Drawing.Point(3, 3)
		Me.pnlSearch.Name = "pnlSearch"
		Me.pnlSearch.Size = New System.Drawing.Size(305, 28)
		Me.pnlSearch.TabIndex = 17
		Me.pnlSearch.Visible = False
		'
		'txtSearch
		'
		Me.txtSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtSearch.Location = New System.Drawing.Point(0, 3)
		Me.txtSearch.Name = "txtSearch"
		Me.txtSearch.ReadOnly = True
		Me.txtSearch.Size = New System.Drawing.Size(269, 20)
		Me.txtSearch.TabIndex = 6
		'
		'btnSearch
		'
		Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSearch.ForeColor = System.Drawing.SystemColors.Control
		Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
		Me.btnSearch.Location = New System.Drawing.Point(273, 3)
		Me.btnSearch.Name = "btnSearch"
		Me.btnSearch.Size = New System.Drawing.Size(24, 22)
		Me.btnSearch.TabIndex = 7
		'
		'pnlDateTimeValue2
		'
		Me.pnlDateTimeValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlDateTimeValue2.Controls.Add(Me.lblAt2)
		Me.pnlDateTimeValue2.Controls.Add(Me.timDateTimeValue2)
		Me.pnlDateTimeValue2.Controls.Add(Me.calDateTimeValue2)
		Me.pnlDateTimeValue2.Location = New System.Drawing.Point(3, 47)
		Me.pnlDateTimeValue2.Name = "pnlDateTimeValue2"
		Me.pnlDateTimeValue2.Size = New System.Drawing.Size(305, 28)
		Me.pnlDateTimeValue2.TabIndex = 10
		Me.pnlDateTimeValue2.Visible = False
		'
		'lblAt2
		'
		Me.lblAt2.AutoEllipsis = True
		Me.lblAt2.AutoSize = True
		Me.lblAt2.HighlightBorder = False
		Me.lblAt2.Location = New System.Drawing.Point(144, 8)
		Me.lblAt2.Name = "lblAt2"
		Me.lblAt2.Size = New System.Drawing.Size(16, 13)
		Me.lblAt2.TabIndex = 5
		Me.lblAt2.Text = "at"
		Me.lblAt2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'timDateTimeValue2
		'
		Me.timDateTimeValue2.BackColor = System.Drawing.SystemColors.Control
		Me.timDateTimeValue2.DefaultTime = New Date(CType(0, Long))
		Me.timDateTimeValue2.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Blank
		Me.timDateTimeValue2.Location = New System.Drawing.Point(164, 4)
		Me.timDateTimeValue2.LockTimeSelection = False
		Me.timDateTimeValue2.Name = "timDateTimeValue2"
		Me.timDateTimeValue2.Size = New System.Drawing.Size(84, 20)
		Me.timDateTimeValue2.TabIndex = 4
		Me.timDateTimeValue2.TimeFormat = Nothing
		Me.timDateTimeValue2.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half
		Me.timDateTimeValue2.TimeSelected = New Date(CType(0, Long))
		'
		'calDateTimeValue2
		'
		Me.calDateTimeValue2.BackColor = System.Drawing.SystemColors.Control
		Me.calDateTimeValue2.BuildingID = 0
		Me.calDateTimeValue2.DateFormat = Nothing
		Me.calDateTimeValue2.DateSelected = New Date(CType(0, Long))
		Me.calDateTimeValue2.Location = New System.Drawing.Point(0, 4)
		Me.calDateTimeValue2.Name = "calDateTimeValue2"
		Me.calDateTimeValue2.Size = New System.Drawing.Size(136, 20)
		Me.calDateTimeValue2.TabIndex = 1
		'
		'pnlDateTimeValue1
		'
		Me.pnlDateTimeValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlDateTimeValue1.Controls.Add(Me.lblAt1)
		Me.pnlDateTimeValue1.Controls.Add(Me.timDateTimeValue1)
		Me.pnlDateTimeValue1.Controls.Add(Me.calDateTimeValue1)
		Me.pnlDateTimeValue1.Location = New System.Drawing.Point(3, 3)
		Me.pnlDateTimeValue1.Name = "pnlDateTimeValue1"
		Me.pnlDateTimeValue1.Size = New System.Drawing.Size(305, 28)
		Me.pnlDateTimeValue1.TabIndex = 9
		Me.pnlDateTimeValue1.Visible = False
		'
		'lblAt1
		'
		Me.lblAt1.AutoEllipsis = True
		Me.lblAt1.AutoSize = True
		Me.lblAt1.HighlightBorder = False
		Me.lblAt1.Location = New System.Drawing.Point(144, 8)
		Me.lblAt1.Name = "lblAt1"
		Me.lblAt1.Size = New System.Drawing.Size(16, 13)
		Me.lblAt1.TabIndex = 3
		Me.lblAt1.Text = "at"
		Me.lblAt1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'timDateTimeValue1
		'
		Me.timDateTimeValue1.BackColor = System.Drawing.SystemColors.Control
		Me.timDateTimeValue1.DefaultTime = New Date(CType(0, Long))
		Me.timDateTimeValue1.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Blank
		Me.timDateTimeValue1.Location = New System.Drawing.Point(164, 4)
		Me.timDateTimeValue1.LockTimeSelection = False
		Me.timDateTimeValue1.Name = "timDateTimeValue1"
		Me.timDateTimeValue1.Size = New System.Drawing.Size(84, 20)
		Me.timDateTimeValue1.TabIndex = 2
		Me.timDateTimeValue1.TimeFormat = Nothing
		Me.timDateTimeValue1.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half
		Me.timDateTimeValue1.TimeSelected = New Date(CType(0, Long))
		'
		'calDateTimeValue1
		'
		Me.calDateTimeValue1.BackColor = System.Drawing.SystemColors.Control
		Me.calDateTimeValue1.BuildingID = 0
		Me.calDateTimeValue1.DateFormat = Nothing
		Me.calDateTimeValue1.DateSelected = New Date(CType(0, Long))
		Me.calDateTimeValue1.Location = New System.Drawing.Point(0, 4)
		Me.calDateTimeValue1.Name = "calDateTimeValue1"
		Me.calDateTimeValue1.Size = New System.Drawing.Size(136, 20)
		Me.calDateTimeValue1.TabIndex = 1
		'
		'pnlParentComboBox
		'
		Me.pnlParentComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlParentComboBox.Controls.Add(Me.cboParent)
		Me.pnlParentComboBox.Location = New System.Drawing.Point(3, 3)
		Me.pnlParentComboBox.Name = "pnlParentComboBox"
		Me.pnlParentComboBox.Size = New System.Drawing.Size(305, 28)
		Me.pnlParentComboBox.TabIndex = 18
		Me.pnlParentComboBox.Visible = False
		'
		'cboParent
		'
		Me.cboParent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboParent.DisplayMember = "Description"
		Me.cboParent.InitialValueIsNothing = False
		Me.cboParent.Location = New System.Drawing.Point(0, 4)
		Me.cboParent.Name = "cboParent"
		Me.cboParent.PreventDropDown = False
		Me.cboParent.SelectNothingFlag = False
		Me.cboParent.Size = New System.Drawing.Size(301, 21)
		Me.cboParent.TabIndex = 4
		Me.cboParent.ValueMember = "ID"
		'
		'pnlTextValue2
		'
		Me.pnlTextValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlTextValue2.Controls.Add(Me.txtValue2)
		Me.pnlTextValue2.Location = New System.Drawing.Point(3, 47)
		Me.pnlTextValue2.Name = "pnlTextValue2"
		Me.pnlTextValue2.Size = New System.Drawing.Size(305, 28)
		Me.pnlTextValue2.TabIndex = 5
		Me.pnlTextValue2.Visible = False
		'
		'txtValue2
		'
		Me.txtValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtValue2.Location = New System.Drawing.Point(0, 4)
		Me.txtValue2.Name = "txtValue2"
		Me.txtValue2.Size = New System.Drawing.Size(301, 20)
		Me.txtValue2.TabIndex = 0
		'
		'chkShowTimes
		'
		Me.chkShowTimes.AutoEllipsis = True
		Me.chkShowTimes.Location = New System.Drawing.Point(148, 4)
		Me.chkShowTimes.Name = "chkShowTimes"
		Me.chkShowTimes.Size = New System.Drawing.Size(116, 24)
		Me.chkShowTimes.TabIndex = 23
		Me.chkShowTimes.Text = "Show Times"
		Me.chkShowTimes.Visible = False
		'
		'lblAnd
		'
		Me.lblAnd.AutoEllipsis = True
		Me.lblAnd.AutoSize = True
		Me.lblAnd.HighlightBorder = False
		Me.lblAnd.Location = New System.Drawing.Point(3, 31)
		Me.lblAnd.Name = "lblAnd"
		Me.lblAnd.Size = New System.Drawing.Size(25, 13)
		Me.lblAnd.TabIndex = 14
		Me.lblAnd.Text = "and"
		Me.lblAnd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblAnd.Visible = False
		'
		'cboOperator
		'
		Me.cboOperator.DisplayMember = "Description"
		Me.cboOperator.InitialValueIsNothing = False
		Me.cboOperator.Location = New System.Drawing.Point(4, 4)
		Me.cboOperator.Name = "cboOperator"
		Me.cboOperator.PreventDropDown = False
		Me.cboOperator.SelectNothingFlag = False
		Me.cboOperator.Size = New System.Drawing.Size(136, 21)
		Me.cboOperator.TabIndex = 3
		Me.cboOperator.ValueMember = "ID"
		'
		'pnlNumericValue2
		'
		Me.pnlNumericValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlNumericValue2.Controls.Add(Me.txtValueNumeric2)
		Me.pnlNumericValue2.Location = New System.Drawing.Point(3, 47)
		Me.pnlNumericValue2.Name = "pnlNumericValue2"
		Me.pnlNumericValue2.Size = New System.Drawing.Size(305, 28)
		Me.pnlNumericValue2.TabIndex = 20
		Me.pnlNumericValue2.Visible = False
		'
		'txtValueNumeric2
		'
		Me.txtValueNumeric2.DecimalPlaces = 0
		Me.txtValueNumeric2.DefaultValue = 0
		Me.txtValueNumeric2.Location = New System.Drawing.Point(0, 4)
		Me.txtValueNumeric2.MaximumValue = 999999999
		Me.txtValueNumeric2.MinimumValue = -999999
		Me.txtValueNumeric2.Name = "txtValueNumeric2"
		Me.txtValueNumeric2.Nullable = False
		Me.txtValueNumeric2.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
		Me.txtValueNumeric2.Size = New System.Drawing.Size(68, 20)
		Me.txtValueNumeric2.TabIndex = 2
		Me.txtValueNumeric2.Text = "0"
		Me.txtValueNumeric2.Value = 0.0R
		'
		'pnlNumericValue1
		'
		Me.pnlNumericValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlNumericValue1.Controls.Add(Me.txtValueNumeric1)
		Me.pnlNumericValue1.Location = New System.Drawing.Point(3, 3)
		Me.pnlNumericValue1.Name = "pnlNumericValue1"
		Me.pnlNumericValue1.Size = New System.Drawing.Size(305, 28)
		Me.pnlNumericValue1.TabIndex = 19
		Me.pnlNumericValue1.Visible = False
		'
		'txtValueNumeric1
		'
		Me.txtValueNumeric1.DecimalPlaces = 0
		Me.txtValueNumeric1.DefaultValue = 0
		Me.txtValueNumeric1.Location = New System.Drawing.Point(0, 4)
		Me.txtValueNumeric1.MaximumValue = 999999999
		Me.txtValueNumeric1.MinimumValue = -999999
		Me.txtValueNumeric1.Name = "txtValueNumeric1"
		Me.txtValueNumeric1.Nullable = False
		Me.txtValueNumeric1.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
		Me.txtValueNumeric1.Size = New System.Drawing.Size(68, 20)
		Me.txtValueNumeric1.TabIndex = 1
		Me.txtValueNumeric1.Text = "0"
		Me.txtValueNumeric1.Value = 0.0R
		'
		'pnlTextValue1
		'
		Me.pnlTextValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlTextValue1.Controls.Add(Me.txtValue1)
		Me.pnlTextValue1.Location = New System.Drawing.Point(3, 3)
		Me.pnlTextValue1.Name = "pnlTextValue1"
		Me.pnlTextValue1.Size = New System.Drawing.Size(305, 28)
		Me.pnlTextValue1.TabIndex = 4
		Me.pnlTextValue1.Visible = False
		'
		'txtValue1
		'
		Me.txtValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtValue1.Location = New System.Drawing.Point(0, 4)
		Me.txtValue1.Name = "txtValue1"
		Me.txtValue1.Size = New System.Drawing.Size(301, 20)
		Me.txtValue1.TabIndex = 0
		'
		'pnlTimeValue2
		'
		Me.pnlTimeValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlTimeValue2.Controls.Add(Me.timTimeValue2)
		Me.pnlTimeValue2.Location = New System.Drawing.Point(3, 47)
		Me.pnlTimeValue2.Name = "pnlTimeValue2"
		Me.pnlTimeValue2.Size = New System.Drawing.Size(305, 28)
		Me.pnlTimeValue2.TabIndex = 13
		Me.pnlTimeValue2.Visible = False
		'
		'timTimeValue2
		'
		Me.timTimeValue2.BackColor = System.Drawing.SystemColors.Control
		Me.timTimeValue2.DefaultTime = New Date(CType(0, Long))
		Me.timTimeValue2.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Blank
		Me.timTimeValue2.Location = New System.Drawing.Point(0, 4)
		Me.timTimeValue2.LockTimeSelection = False
		Me.timTimeValue2.Name = "timTimeValue2"
		Me.timTimeValue2.Size = New System.Drawing.Size(84, 20)
		Me.timTimeValue2.TabIndex = 4
		Me.timTimeValue2.TimeFormat = Nothing
		Me.timTimeValue2.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half
		Me.timTimeValue2.TimeSelected = New Date(CType(0, Long))
		'
		'pnlTimeValue1
		'
		Me.pnlTimeValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlTimeValue1.Controls.Add(Me.timTimeValue1)
		Me.pnlTimeValue1.Location = New System.Drawing.Point(3, 3)
		Me.pnlTimeValue1.Name = "pnlTimeValue1"
		Me.pnlTimeValue1.Size = New System.Drawing.Size(305, 28)
		Me.pnlTimeValue1.TabIndex = 12
		Me.pnlTimeValue1.Visible = False
		'
		'timTimeValue1
		'
		Me.timTimeValue1.BackColor = System.Drawing.SystemColors.Control
		Me.timTimeValue1.DefaultTime = New Date(CType(0, Long))
		Me.timTimeValue1.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Blank
		Me.timTimeValue1.Location = New System.Drawing.Point(0, 4)
		Me.timTimeValue1.LockTimeSelection = False
		Me.timTimeValue1.Name = "timTimeValue1"
		Me.timTimeValue1.Size = New System.Drawing.Size(84, 20)
		Me.timTimeValue1.TabIndex = 4
		Me.timTimeValue1.TimeFormat = Nothing
		Me.timTimeValue1.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half
		Me.timTimeValue1.TimeSelected = New Date(CType(0, Long))
		'
		'pnlDateValue1
		'
		Me.pnlDateValue1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlDateValue1.Controls.Add(Me.calDateValue1)
		Me.pnlDateValue1.Location = New System.Drawing.Point(3, 3)
		Me.pnlDateValue1.Name = "pnlDateValue1"
		Me.pnlDateValue1.Size = New System.Drawing.Size(305, 28)
		Me.pnlDateValue1.TabIndex = 7
		Me.pnlDateValue1.Visible = False
		'
		'calDateValue1
		'
		Me.calDateValue1.BackColor = System.Drawing.SystemColors.Control
		Me.calDateValue1.BuildingID = 0
		Me.calDateValue1.DateFormat = Nothing
		Me.calDateValue1.DateSelected = New Date(CType(0, Long))
		Me.calDateValue1.Location = New System.Drawing.Point(0, 4)
		Me.calDateValue1.Name = "calDateValue1"
		Me.calDateValue1.Size = New System.Drawing.Size(100, 20)
		Me.calDateValue1.TabIndex = 1
		'
		'pnlDateValue2
		'
		Me.pnlDateValue2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
						Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlDateValue2.Controls.Add(Me.calDateValue2)
		Me.pnlDateValue2.Location = New System.Drawing.Point(3, 47)
		Me.pnlDateValue2.Name = "pnlDateValue2"
		Me.pnlDateValue2.Size = New System.Drawing.Size(305, 28)
		Me.pnlDateValue2.TabIndex = 8
		Me.pnlDateValue2.Visible = False
		'
		'calDateValue2
		'
		Me.calDateValue2.BackColor = System.Drawing.SystemColors.Control
		Me.calDateValue2.BuildingID = 0
		Me.calDateValue2.DateFormat = Nothing
		Me.calDateValue2.DateSelected = New Date(CType(0, Long))
		Me.calDateValue2.Location = New System.Drawing.Point(0, 4)
		Me.calDateValue2.Name = "calDateValue2"
		Me.calDateValue2.Size = New System.Drawing.Size(100, 20)
		Me.calDateValue2.TabIndex = 1
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.AutoEllipsis = True
		Me.btnOK.Location = New System.Drawing.Point(164, 120)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 3
		Me.btnOK.Text = "&OK"
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.AutoEllipsis = True
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(248, 120)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 4
		Me.btnCancel.Text = "&Cancel"
		'
		'chkSaveFilter
		'
		Me.chkSaveFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.chkSaveFilter.AutoEllipsis = True
		Me.chkSaveFilter.Location = New System.Drawing.Point(8, 120)
		Me.chkSaveFilter.Name = "chkSaveFilter"
		Me.chkSaveFilter.Size = New System.Drawing.Size(116, 24)
		Me.chkSaveFilter.TabIndex = 5
		Me.chkSaveFilter.Text = "Save Value"
		'
		'pnlValues
		'
		Me.pnlValues.Controls.Add(Me.pnlChildComboBox)
		Me.pnlValues.Controls.Add(Me.pnlComboValue1)
		Me.pnlValues.Controls.Add(Me.pnlDateValue2)
		Me.pnlValues.Controls.Add(Me.pnlDateValue1)
		Me.pnlValues.Controls.Add(Me.pnlSearch)
		Me.pnlValues.Controls.Add(Me.pnlTimeValue1)
		Me.pnlValues.Controls.Add(Me.pnlDateTimeValue2)
		Me.pnlValues.Controls.Add(Me.pnlTimeValue2)
		Me.pnlValues.Controls.Add(Me.pnlDateTimeValue1)
		Me.pnlValues.Controls.Add(Me.pnlTextValue1)
		Me.pnlValues.Controls.Add(Me.pnlParentComboBox)
		Me.pnlValues.Controls.Add(Me.pnlNumericValue1)
		Me.pnlValues.Controls.Add(Me.pnlTextValue2)
		Me.pnlValues.Controls.Add(Me.pnlNumericValue2)
		Me.pnlValues.Controls.Add(Me.lblAnd)
		Me.pnlValues.Location = New System.Drawing.Point(4, 28)
		Me.pnlValues.Name = "pnlValues"
		Me.pnlValues.Size = New System.Drawing.Size(312, 76)
		Me.pnlValues.TabIndex = 24
		'
		'frmBrowseFilter
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(332, 150)
		Me.ControlBox = False
		Me.Controls.Add(Me.chkSaveFilter)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.pnlCriteria)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(340, 184)
		Me.Name = "frmBrowseFilter"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Filter"
		Me.pnlCriteria.ResumeLayout(False)
		Me.pnlComboValue1.ResumeLayout(False)
		Me.pnlChildComboBox.ResumeLayout(False)
		Me.pnlSearch.ResumeLayout(False)
		Me.pnlSearch.PerformLayout()
		Me.pnlDateTimeValue2.ResumeLayout(False)
		Me.pnlDateTimeValue2.PerformLayout()
		Me.pnlDateTimeValue1.ResumeLayout(False)
		Me.pnlDateTimeValue1.PerformLayout()
		Me.pnlParentComboBox.ResumeLayout(False)
		Me.pnlTextValue2.ResumeLayout(False)
		Me.pnlTextValue2.PerformLayout()
		Me.pnlNumericValue2.ResumeLayout(False)
		Me.pnlNumericValue2.PerformLayout()
		Me.pnlNumericValue1.ResumeLayout(False)
		Me.pnlNumericValue1.PerformLayout()
		Me.pnlTextValue1.ResumeLayout(False)
		Me.pnlTextValue1.PerformLayout()
		Me.pnlTimeValue2.ResumeLayout(False)
		Me.pnlTimeValue1.ResumeLayout(False)
		Me.pnlDateValue1.ResumeLayout(False)
		Me.pnlDateValue2.ResumeLayout(False)
		Me.pnlValues.ResumeLayout(False)
		Me.pnlValues.PerformLayout()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
