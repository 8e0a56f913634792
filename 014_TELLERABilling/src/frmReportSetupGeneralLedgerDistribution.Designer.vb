<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupGeneralLedgerDistribution
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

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

    Friend WithEvents chkPaymentsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents numGroupID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents btnResetGroup As TELLERA.Common.Controls.Button
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkShowAppliedDeposits As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboCurrency As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSetupGeneralLedgerDistribution))
        Me.chkPaymentsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDepartment = New TELLERA.Common.Controls.Label()
        Me.numGroupID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.btnResetGroup = New TELLERA.Common.Controls.Button()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkShowAppliedDeposits = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboCurrency = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.numGroupID)
        Me.tabDateRange.Controls.Add(Me.btnResetGroup)
        Me.tabDateRange.Controls.Add(Me.lblGroup)
        Me.tabDateRange.Controls.Add(Me.txtGroup)
        Me.tabDateRange.Controls.Add(Me.btnGroupSearch)
        Me.tabDateRange.Controls.Add(Me.cboGroup)
        Me.tabDateRange.Controls.Add(Me.cboDepartment)
        Me.tabDateRange.Controls.Add(Me.lblDepartment)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDepartment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboDepartment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnGroupSearch, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnResetGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.numGroupID, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.cboCurrency)
        Me.tabOptions.Controls.Add(Me.Label2)
        Me.tabOptions.Controls.Add(Me.chkShowAppliedDeposits)
        Me.tabOptions.Controls.Add(Me.chkPaymentsOnly)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 140)
        Me.lblFormat.Size = New System.Drawing.Size(132, 23)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(248, 36)
        Me.pnlTimes.TabIndex = 3
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(4, 84)
        Me.chkUseSpecificTimes.Size = New System.Drawing.Size(152, 24)
        Me.chkUseSpecificTimes.TabIndex = 4
        Me.chkUseSpecificTimes.Visible = False
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(4, 60)
        Me.lblEndingDate.Size = New System.Drawing.Size(132, 23)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(4, 36)
        Me.lblStartingDate.Size = New System.Drawing.Size(132, 23)
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(140, 60)
        Me.calDateEnd.TabIndex = 2
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(140, 168)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(392, 20)
        Me.txtReportComment.TabIndex = 9
        Me.txtReportComment.Visible = False
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 168)
        Me.lblReportComment.Size = New System.Drawing.Size(132, 23)
        Me.lblReportComment.Visible = False
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(140, 140)
        Me.cboFormat.Size = New System.Drawing.Size(196, 21)
        Me.cboFormat.TabIndex = 8
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(140, 36)
        Me.calDateStart.TabIndex = 1
        '
        'chkPaymentsOnly
        '
        Me.chkPaymentsOnly.AutoEllipsis = True
        Me.chkPaymentsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPaymentsOnly.Location = New System.Drawing.Point(13, 36)
        Me.chkPaymentsOnly.Name = "chkPaymentsOnly"
        Me.chkPaymentsOnly.Size = New System.Drawing.Size(214, 24)
        Me.chkPaymentsOnly.TabIndex = 1
        Me.chkPaymentsOnly.Tag = "InvoicesWithPaymentsOnly"
        Me.chkPaymentsOnly.Text = "Invoices With Payments Only:"
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(140, 8)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(256, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.Tag = ""
        Me.cboDepartment.ValueMember = "ID"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoEllipsis = True
        Me.lblDepartment.HighlightBorder = False
        Me.lblDepartment.Location = New System.Drawing.Point(4, 8)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(132, 21)
        Me.lblDepartment.TabIndex = 19
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numGroupID
        '
        Me.numGroupID.DecimalPlaces = 0
        Me.numGroupID.DefaultValue = -1.0R
        Me.numGroupID.Location = New System.Drawing.Point(426, 115)
        Me.numGroupID.MaximumValue = 99999999999.0R
        Me.numGroupID.MinimumValue = -1.0R
        Me.numGroupID.Name = "numGroupID"
        Me.numGroupID.Nullable = False
        Me.numGroupID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numGroupID.Size = New System.Drawing.Size(38, 20)
        Me.numGroupID.TabIndex = 119
        Me.numGroupID.Tag = "GroupID"
        Me.numGroupID.Text = "0"
        Me.numGroupID.Value = 0.0R
        Me.numGroupID.Visible = False
        '
        'btnResetGroup
        '
        Me.btnResetGroup.AutoEllipsis = True
        Me.btnResetGroup.Location = New System.Drawing.Point(370, 114)
        Me.btnResetGroup.Name = "btnResetGroup"
        Me.btnResetGroup.Size = New System.Drawing.Size(49, 22)
        Me.btnResetGroup.TabIndex = 7
        Me.btnResetGroup.Text = "&Reset"
        Me.btnResetGroup.UseVisualStyleBackColor = True
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(4, 114)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 118
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(140, 114)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 5
        Me.txtGroup.Tag = "GroupName"
        Me.txtGroup.Text = "(all)"
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(340, 114)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 6
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(140, 114)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 117
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'chkShowAppliedDeposits
        '
        Me.chkShowAppliedDeposits.AutoEllipsis = True
        Me.chkShowAppliedDeposits.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowAppliedDeposits.Checked = True
        Me.chkShowAppliedDeposits.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowAppliedDeposits.Location = New System.Drawing.Point(13, 62)
        Me.chkShowAppliedDeposits.Name = "chkShowAppliedDeposits"
        Me.chkShowAppliedDeposits.Size = New System.Drawing.Size(214, 24)
        Me.chkShowAppliedDeposits.TabIndex = 2
        Me.chkShowAppliedDeposits.Tag = "ShowAppliedDeposits"
        Me.chkShowAppliedDeposits.Text = "Show Applied Deposits/Pre-payments:"
        '
        'cboCurrency
        '
        Me.cboCurrency.DisplayMember = "Description"
        Me.cboCurrency.InitialValueIsNothing = False
        Me.cboCurrency.Location = New System.Drawing.Point(212, 8)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.PreventDropDown = False
        Me.cboCurrency.SelectNothingFlag = False
        Me.cboCurrency.Size = New System.Drawing.Size(180, 21)
        Me.cboCurrency.TabIndex = 0
        Me.cboCurrency.Tag = "CurrencyID"
        Me.cboCurrency.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(15, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Currency:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReportSetupGeneralLedgerDistribution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupGeneralLedgerDistribution"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "General Ledger Distribution"
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
