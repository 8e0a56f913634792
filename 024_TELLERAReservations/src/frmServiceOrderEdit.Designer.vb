<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServiceOrderEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlCount = New System.Windows.Forms.Panel()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtActualCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtEstimatedCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtGuaranteedCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboService = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlReviewed = New System.Windows.Forms.Panel()
        Me.chkReviewed = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlState = New System.Windows.Forms.Panel()
        Me.cboState = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.tmrEnableService = New System.Windows.Forms.Timer(Me.components)
        Me.pnlService = New System.Windows.Forms.Panel()
        Me.tabItem.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.pnlCount.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlReviewed.SuspendLayout()
        Me.pnlState.SuspendLayout()
        Me.pnlService.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(408, 241)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(341, 257)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(258, 257)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 257)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(186, 257)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'pnlTime
        '
        Me.pnlTime.Controls.Add(Me.timEndTime)
        Me.pnlTime.Controls.Add(Me.Label1)
        Me.pnlTime.Controls.Add(Me.timStartTime)
        Me.pnlTime.Controls.Add(Me.Label3)
        Me.pnlTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTime.Location = New System.Drawing.Point(0, 85)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(400, 52)
        Me.pnlTime.TabIndex = 3
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
        Me.timEndTime.Location = New System.Drawing.Point(104, 28)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(92, 20)
        Me.timEndTime.TabIndex = 1
        Me.timEndTime.Tag = "TimeEnd"
        Me.timEndTime.TimeFormat = Nothing
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Start Time:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timStartTime.Location = New System.Drawing.Point(104, 4)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(92, 20)
        Me.timStartTime.TabIndex = 0
        Me.timStartTime.Tag = "TimeStart"
        Me.timStartTime.TimeFormat = Nothing
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "End Time:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCount
        '
        Me.pnlCount.Controls.Add(Me.Label5)
        Me.pnlCount.Controls.Add(Me.Label6)
        Me.pnlCount.Controls.Add(Me.Label4)
        Me.pnlCount.Controls.Add(Me.txtActualCount)
        Me.pnlCount.Controls.Add(Me.txtEstimatedCount)
        Me.pnlCount.Controls.Add(Me.txtGuaranteedCount)
        Me.pnlCount.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCount.Location = New System.Drawing.Point(0, 137)
        Me.pnlCount.Name = "pnlCount"
        Me.pnlCount.Size = New System.Drawing.Size(400, 76)
        Me.pnlCount.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Guaranteed Count:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Actual Count:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Estimated Count:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActualCount
        '
        Me.txtActualCount.DecimalPlaces = 0
        Me.txtActualCount.DefaultValue = 0.0R
        Me.txtActualCount.Location = New System.Drawing.Point(104, 52)
        Me.txtActualCount.MaximumValue = 999999.0R
        Me.txtActualCount.MinimumValue = 0.0R
        Me.txtActualCount.Name = "txtActualCount"
        Me.txtActualCount.Nullable = False
        Me.txtActualCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtActualCount.Size = New System.Drawing.Size(72, 20)
        Me.txtActualCount.TabIndex = 5
        Me.txtActualCount.Text = "0"
        Me.txtActualCount.Value = 0.0R
        '
        'txtEstimatedCount
        '
        Me.txtEstimatedCount.DecimalPlaces = 0
        Me.txtEstimatedCount.DefaultValue = 0.0R
        Me.txtEstimatedCount.Location = New System.Drawing.Point(104, 4)
        Me.txtEstimatedCount.MaximumValue = 999999.0R
        Me.txtEstimatedCount.MinimumValue = 0.0R
        Me.txtEstimatedCount.Name = "txtEstimatedCount"
        Me.txtEstimatedCount.Nullable = False
        Me.txtEstimatedCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtEstimatedCount.Size = New System.Drawing.Size(72, 20)
        Me.txtEstimatedCount.TabIndex = 3
        Me.txtEstimatedCount.Text = "0"
        Me.txtEstimatedCount.Value = 0.0R
        '
        'txtGuaranteedCount
        '
        Me.txtGuaranteedCount.DecimalPlaces = 0
        Me.txtGuaranteedCount.DefaultValue = 0.0R
        Me.txtGuaranteedCount.Location = New System.Drawing.Point(104, 28)
        Me.txtGuaranteedCount.MaximumValue = 999999.0R
        Me.txtGuaranteedCount.MinimumValue = 0.0R
        Me.txtGuaranteedCount.Name = "txtGuaranteedCount"
        Me.txtGuaranteedCount.Nullable = False
        Me.txtGuaranteedCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtGuaranteedCount.Size = New System.Drawing.Size(72, 20)
        Me.txtGuaranteedCount.TabIndex = 4
        Me.txtGuaranteedCount.Text = "0"
        Me.txtGuaranteedCount.Value = 0.0R
        '
        'cboService
        '
        Me.cboService.DisplayMember = "Description"
        Me.cboService.Enabled = False
        Me.cboService.InitialValueIsNothing = False
        Me.cboService.Location = New System.Drawing.Point(103, 4)
        Me.cboService.Name = "cboService"
        Me.cboService.PreventDropDown = False
        Me.cboService.SelectNothingFlag = False
        Me.cboService.Size = New System.Drawing.Size(204, 21)
        Me.cboService.TabIndex = 0
        Me.cboService.Tag = "ServeTypeID"
        Me.cboService.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Service:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlCount)
        Me.tabDescription.Controls.Add(Me.pnlTime)
        Me.tabDescription.Controls.Add(Me.pnlState)
        Me.tabDescription.Controls.Add(Me.pnlReviewed)
        Me.tabDescription.Controls.Add(Me.pnlService)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(400, 215)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Booking Detail"
        '
        'pnlReviewed
        '
        Me.pnlReviewed.Controls.Add(Me.chkReviewed)
        Me.pnlReviewed.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlReviewed.Location = New System.Drawing.Point(0, 30)
        Me.pnlReviewed.Name = "pnlReviewed"
        Me.pnlReviewed.Size = New System.Drawing.Size(400, 24)
        Me.pnlReviewed.TabIndex = 1
        '
        'chkReviewed
        '
        Me.chkReviewed.AutoEllipsis = True
        Me.chkReviewed.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReviewed.Location = New System.Drawing.Point(3, 0)
        Me.chkReviewed.Name = "chkReviewed"
        Me.chkReviewed.Size = New System.Drawing.Size(116, 24)
        Me.chkReviewed.TabIndex = 0
        Me.chkReviewed.Text = "Reviewed"
        Me.chkReviewed.UseVisualStyleBackColor = True
        '
        'pnlState
        '
        Me.pnlState.Controls.Add(Me.cboState)
        Me.pnlState.Controls.Add(Me.Label7)
        Me.pnlState.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlState.Location = New System.Drawing.Point(0, 54)
        Me.pnlState.Name = "pnlState"
        Me.pnlState.Size = New System.Drawing.Size(400, 31)
        Me.pnlState.TabIndex = 2
        '
        'cboState
        '
        Me.cboState.DisplayMember = "Description"
        Me.cboState.InitialValueIsNothing = False
        Me.cboState.Location = New System.Drawing.Point(104, 3)
        Me.cboState.Name = "cboState"
        Me.cboState.PreventDropDown = False
        Me.cboState.SelectNothingFlag = False
        Me.cboState.Size = New System.Drawing.Size(204, 21)
        Me.cboState.TabIndex = 0
        Me.cboState.Tag = "StateID"
        Me.cboState.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "State:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrEnableService
        '
        Me.tmrEnableService.Interval = 1
        '
        'pnlService
        '
        Me.pnlService.Controls.Add(Me.Label2)
        Me.pnlService.Controls.Add(Me.cboService)
        Me.pnlService.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlService.Location = New System.Drawing.Point(0, 0)
        Me.pnlService.Name = "pnlService"
        Me.pnlService.Size = New System.Drawing.Size(400, 30)
        Me.pnlService.TabIndex = 0
        '
        'frmServiceOrderEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(424, 284)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(440, 322)
        Me.Name = "frmServiceOrderEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Booking Detail"
        Me.tabItem.ResumeLayout(False)
        Me.pnlTime.ResumeLayout(False)
        Me.pnlCount.ResumeLayout(False)
        Me.pnlCount.PerformLayout()
        Me.tabDescription.ResumeLayout(False)
        Me.pnlReviewed.ResumeLayout(False)
        Me.pnlState.ResumeLayout(False)
        Me.pnlService.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTime As System.Windows.Forms.Panel
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlCount As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboService As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents txtEstimatedCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtGuaranteedCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents tmrEnableService As Timer
    Friend WithEvents pnlReviewed As Panel
    Friend WithEvents chkReviewed As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlState As Panel
    Friend WithEvents cboState As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlService As Panel
    Friend WithEvents txtActualCount As TELLERA.Common.Controls.NumericTextBox
End Class
