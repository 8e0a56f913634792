Partial Class frmReportSetupSales
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDisplayAmount As TELLERA.Common.Controls.Label
    Friend WithEvents cboDisplayAmount As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkIncludeReportCriteria As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkNoCharges As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowZeroAmounts As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnResetGroup As TELLERA.Common.Controls.Button
    Friend WithEvents numGroupID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents btnAnalyze As TELLERA.Common.Controls.Button
    Friend WithEvents chkShowDetail As TELLERA.Common.Controls.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSetupSales))
        Me.lblDisplayAmount = New TELLERA.Common.Controls.Label
        Me.cboDisplayAmount = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkIncludeReportCriteria = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkNoCharges = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowDetail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowZeroAmounts = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblGroup = New TELLERA.Common.Controls.Label
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnResetGroup = New TELLERA.Common.Controls.Button
        Me.numGroupID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.btnAnalyze = New TELLERA.Common.Controls.Button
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
        Me.tabDateRange.Controls.SetChildIndex(Me.cboGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnGroupSearch, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnResetGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.numGroupID, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkShowZeroAmounts)
        Me.tabOptions.Controls.Add(Me.chkShowDetail)
        Me.tabOptions.Controls.Add(Me.chkNoCharges)
        Me.tabOptions.Controls.Add(Me.chkIncludeReportCriteria)
        Me.tabOptions.Controls.Add(Me.cboDisplayAmount)
        Me.tabOptions.Controls.Add(Me.lblDisplayAmount)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 113)
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(116, 141)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.TabIndex = 8
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 141)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(116, 113)
        Me.cboFormat.TabIndex = 7
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(540, 220)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 220)
        Me.chkIncludeInactiveRooms.Visible = True
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblDisplayAmount
        '
        Me.lblDisplayAmount.AutoEllipsis = True
        Me.lblDisplayAmount.HighlightBorder = False
        Me.lblDisplayAmount.Location = New System.Drawing.Point(8, 16)
        Me.lblDisplayAmount.Name = "lblDisplayAmount"
        Me.lblDisplayAmount.Size = New System.Drawing.Size(120, 20)
        Me.lblDisplayAmount.TabIndex = 1
        Me.lblDisplayAmount.Text = "Display Amount:"
        Me.lblDisplayAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDisplayAmount
        '
        Me.cboDisplayAmount.DisplayMember = "Description"
        Me.cboDisplayAmount.InitialValueIsNothing = False
        Me.cboDisplayAmount.Location = New System.Drawing.Point(136, 16)
        Me.cboDisplayAmount.Name = "cboDisplayAmount"
        Me.cboDisplayAmount.PreventDropDown = False
        Me.cboDisplayAmount.SelectNothingFlag = False
        Me.cboDisplayAmount.Size = New System.Drawing.Size(121, 21)
        Me.cboDisplayAmount.TabIndex = 0
        Me.cboDisplayAmount.Tag = "DisplayAmount"
        Me.cboDisplayAmount.ValueMember = "ID"
        '
        'chkIncludeReportCriteria
        '
        Me.chkIncludeReportCriteria.AutoEllipsis = True
        Me.chkIncludeReportCriteria.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeReportCriteria.Location = New System.Drawing.Point(8, 40)
        Me.chkIncludeReportCriteria.Name = "chkIncludeReportCriteria"
        Me.chkIncludeReportCriteria.Size = New System.Drawing.Size(144, 24)
        Me.chkIncludeReportCriteria.TabIndex = 1
        Me.chkIncludeReportCriteria.Tag = "IncludeReportCriteria"
        Me.chkIncludeReportCriteria.Text = "Include Report Criteria:"
        '
        'chkNoCharges
        '
        Me.chkNoCharges.AutoEllipsis = True
        Me.chkNoCharges.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNoCharges.Enabled = False
        Me.chkNoCharges.Location = New System.Drawing.Point(8, 64)
        Me.chkNoCharges.Name = "chkNoCharges"
        Me.chkNoCharges.Size = New System.Drawing.Size(144, 24)
        Me.chkNoCharges.TabIndex = 2
        Me.chkNoCharges.Tag = "IncludeZeroCharges"
        Me.chkNoCharges.Text = "Include Zero Charges:"
        '
        'chkShowDetail
        '
        Me.chkShowDetail.AutoEllipsis = True
        Me.chkShowDetail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDetail.Enabled = False
        Me.chkShowDetail.Location = New System.Drawing.Point(8, 88)
        Me.chkShowDetail.Name = "chkShowDetail"
        Me.chkShowDetail.Size = New System.Drawing.Size(144, 24)
        Me.chkShowDetail.TabIndex = 3
        Me.chkShowDetail.Tag = "ShowDetails"
        Me.chkShowDetail.Text = "Show Details:"
        '
        'chkShowZeroAmounts
        '
        Me.chkShowZeroAmounts.AutoEllipsis = True
        Me.chkShowZeroAmounts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowZeroAmounts.Location = New System.Drawing.Point(8, 114)
        Me.chkShowZeroAmounts.Name = "chkShowZeroAmounts"
        Me.chkShowZeroAmounts.Size = New System.Drawing.Size(144, 24)
        Me.chkShowZeroAmounts.TabIndex = 4
        Me.chkShowZeroAmounts.Tag = "ShowZeroAmount"
        Me.chkShowZeroAmounts.Text = "Show Zero Amounts:"
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(4, 86)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 106
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(116, 86)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 4
        Me.txtGroup.Tag = "GroupName"
        Me.txtGroup.Text = "(all)"
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(316, 86)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 5
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(116, 86)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 4
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'btnResetGroup
        '
        Me.btnResetGroup.AutoEllipsis = True
        Me.btnResetGroup.Location = New System.Drawing.Point(346, 86)
        Me.btnResetGroup.Name = "btnResetGroup"
        Me.btnResetGroup.Size = New System.Drawing.Size(49, 22)
        Me.btnResetGroup.TabIndex = 6
        Me.btnResetGroup.Text = "&Reset"
        Me.btnResetGroup.UseVisualStyleBackColor = True
        '
        'numGroupID
        '
        Me.numGroupID.DecimalPlaces = 0
        Me.numGroupID.DefaultValue = -1
        Me.numGroupID.Location = New System.Drawing.Point(402, 87)
        Me.numGroupID.MaximumValue = 99999999999
        Me.numGroupID.MinimumValue = -1
        Me.numGroupID.Name = "numGroupID"
        Me.numGroupID.Nullable = False
        Me.numGroupID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numGroupID.Size = New System.Drawing.Size(38, 20)
        Me.numGroupID.TabIndex = 107
        Me.numGroupID.Tag = "GroupID"
        Me.numGroupID.Text = "0"
        Me.numGroupID.Value = 0
        Me.numGroupID.Visible = False
        '
        'btnAnalyze
        '
        Me.btnAnalyze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnalyze.AutoEllipsis = True
        Me.btnAnalyze.Location = New System.Drawing.Point(177, 302)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(75, 23)
        Me.btnAnalyze.TabIndex = 6
        Me.btnAnalyze.Text = "&Analyze"
        Me.btnAnalyze.UseVisualStyleBackColor = True
        '
        'frmReportSetupSales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.Controls.Add(Me.btnAnalyze)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupSales"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Controls.SetChildIndex(Me.btnAnalyze, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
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
