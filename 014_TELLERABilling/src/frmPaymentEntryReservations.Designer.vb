<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentEntryReservations
	Inherits TELLERA.Common.BaseObjects.GenericForm

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents txtGroup As System.Windows.Forms.TextBox
	Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
	Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
	Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
	Friend WithEvents btnClose As TELLERA.Common.Controls.Button
	Friend WithEvents btnSelect As TELLERA.Common.Controls.Button
	Protected WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
	Protected WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
	Protected WithEvents lblEndingDate As TELLERA.Common.Controls.Label
	Protected WithEvents lblStartingDate As TELLERA.Common.Controls.Label
	Protected WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents txtEventName As System.Windows.Forms.TextBox
	Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
	Friend WithEvents Label2 As TELLERA.Common.Controls.Label
	Friend WithEvents dgvReservations As TELLERA.Common.Controls.DataGridView

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentEntryReservations))
		Me.txtGroup = New System.Windows.Forms.TextBox()
		Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
		Me.lblGroup = New TELLERA.Common.Controls.Label()
		Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.dgvReservations = New TELLERA.Common.Controls.DataGridView()
		Me.btnClose = New TELLERA.Common.Controls.Button()
		Me.btnSelect = New TELLERA.Common.Controls.Button()
		Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown()
		Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown()
		Me.lblEndingDate = New TELLERA.Common.Controls.Label()
		Me.lblStartingDate = New TELLERA.Common.Controls.Label()
		Me.Label1 = New TELLERA.Common.Controls.Label()
		Me.txtEventName = New System.Windows.Forms.TextBox()
		Me.btnDisplay = New TELLERA.Common.Controls.Button()
		Me.Label2 = New TELLERA.Common.Controls.Label()
		Me.SuspendLayout()
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
		'
		'txtGroup
		'
		Me.txtGroup.Location = New System.Drawing.Point(340, 8)
		Me.txtGroup.Name = "txtGroup"
		Me.txtGroup.ReadOnly = True
		Me.txtGroup.Size = New System.Drawing.Size(204, 20)
		Me.txtGroup.TabIndex = 53
		'
		'btnGroupSearch
		'
		Me.btnGroupSearch.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
		Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
		Me.btnGroupSearch.Location = New System.Drawing.Point(548, 8)
		Me.btnGroupSearch.Name = "btnGroupSearch"
		Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
		Me.btnGroupSearch.TabIndex = 2
		'
		'lblGroup
		'
		Me.lblGroup.Location = New System.Drawing.Point(228, 8)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(108, 20)
		Me.lblGroup.TabIndex = 54
		Me.lblGroup.Text = "Group:"
		Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboGroup
		'
		Me.cboGroup.DisplayMember = "Description"
		Me.cboGroup.InitialValueIsNothing = False
		Me.cboGroup.Location = New System.Drawing.Point(340, 8)
		Me.cboGroup.Name = "cboGroup"
		Me.cboGroup.PreventDropDown = False
		Me.cboGroup.SelectNothingFlag = False
		Me.cboGroup.Size = New System.Drawing.Size(204, 21)
		Me.cboGroup.TabIndex = 52
		Me.cboGroup.Tag = "GroupID"
		Me.cboGroup.ValueMember = "ID"
		'
		'dgvReservations
		'
		Me.dgvReservations.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.dgvReservations.ColorColumnWidth = 0.0!
		Me.dgvReservations.ColumnsVisible = 6
		Me.dgvReservations.DataSource = Nothing
		Me.dgvReservations.DateColumns.Add(3)
		Me.dgvReservations.DateColumns.Add(4)
		Me.dgvReservations.DateFormat = ""
		Me.dgvReservations.DecimalPlaces = 2
		Me.dgvReservations.GroupBrowse = False
		Me.dgvReservations.Location = New System.Drawing.Point(8, 68)
		Me.dgvReservations.MultiSelect = False
		Me.dgvReservations.Name = "dgvReservations"
		Me.dgvReservations.Navigator = False
		Me.dgvReservations.NavigatorNode = Nothing
		Me.dgvReservations.Size = New System.Drawing.Size(568, 260)
		Me.dgvReservations.TabIndex = 5
		Me.dgvReservations.TimeFormat = Nothing
		'
		'btnClose
		'
		Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnClose.Location = New System.Drawing.Point(584, 304)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(75, 23)
		Me.btnClose.TabIndex = 7
		Me.btnClose.Text = "&Close"
		'
		'btnSelect
		'
		Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnSelect.Location = New System.Drawing.Point(584, 68)
		Me.btnSelect.Name = "btnSelect"
		Me.btnSelect.Size = New System.Drawing.Size(75, 23)
		Me.btnSelect.TabIndex = 6
		Me.btnSelect.Text = "&Select"
		'
		'calDateEnd
		'
		Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
		Me.calDateEnd.BuildingID = 0
		Me.calDateEnd.DateFormat = Nothing
		Me.calDateEnd.DateSelected = New Date(CType(0, Long))
		Me.calDateEnd.Location = New System.Drawing.Point(120, 32)
		Me.calDateEnd.Name = "calDateEnd"
		Me.calDateEnd.Size = New System.Drawing.Size(100, 20)
		Me.calDateEnd.TabIndex = 1
		'
		'calDateStart
		'
		Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
		Me.calDateStart.BuildingID = 0
		Me.calDateStart.DateFormat = Nothing
		Me.calDateStart.DateSelected = New Date(CType(0, Long))
		Me.calDateStart.Location = New System.Drawing.Point(120, 8)
		Me.calDateStart.Name = "calDateStart"
		Me.calDateStart.Size = New System.Drawing.Size(100, 20)
		Me.calDateStart.TabIndex = 0
		'
		'lblEndingDate
		'
		Me.lblEndingDate.Location = New System.Drawing.Point(8, 32)
		Me.lblEndingDate.Name = "lblEndingDate"
		Me.lblEndingDate.Size = New System.Drawing.Size(108, 20)
		Me.lblEndingDate.TabIndex = 58
		Me.lblEndingDate.Text = "Ending Date:"
		Me.lblEndingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblStartingDate
		'
		Me.lblStartingDate.Location = New System.Drawing.Point(8, 8)
		Me.lblStartingDate.Name = "lblStartingDate"
		Me.lblStartingDate.Size = New System.Drawing.Size(108, 20)
		Me.lblStartingDate.TabIndex = 55
		Me.lblStartingDate.Text = "Starting Date:"
		Me.lblStartingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(228, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(108, 20)
		Me.Label1.TabIndex = 59
		Me.Label1.Text = "Event Name:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtEventName
		'
		Me.txtEventName.Location = New System.Drawing.Point(340, 36)
		Me.txtEventName.Name = "txtEventName"
		Me.txtEventName.Size = New System.Drawing.Size(204, 20)
		Me.txtEventName.TabIndex = 3
		'
		'btnDisplay
		'
		Me.btnDisplay.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnDisplay.Location = New System.Drawing.Point(584, 8)
		Me.btnDisplay.Name = "btnDisplay"
		Me.btnDisplay.Size = New System.Drawing.Size(75, 23)
		Me.btnDisplay.TabIndex = 4
		Me.btnDisplay.Text = "&Display"
		'
		'Label2
		'
		Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Location = New System.Drawing.Point(8, 60)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(648, 2)
		Me.Label2.TabIndex = 62
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmPaymentEntryReservations
		'
		Me.AcceptButton = Me.btnDisplay
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(664, 334)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.btnDisplay)
		Me.Controls.Add(Me.txtEventName)
		Me.Controls.Add(Me.txtGroup)
		Me.Controls.Add(Me.cboGroup)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.calDateEnd)
		Me.Controls.Add(Me.calDateStart)
		Me.Controls.Add(Me.lblEndingDate)
		Me.Controls.Add(Me.lblStartingDate)
		Me.Controls.Add(Me.btnGroupSearch)
		Me.Controls.Add(Me.lblGroup)
		Me.Controls.Add(Me.dgvReservations)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.btnSelect)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(672, 368)
		Me.Name = "frmPaymentEntryReservations"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Reservations"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
