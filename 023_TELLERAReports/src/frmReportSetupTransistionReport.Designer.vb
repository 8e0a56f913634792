<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupTransistionReport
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

    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay1 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDayName1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay2 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDayName3 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay3 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDayName4 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay4 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDayName5 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay5 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDayName6 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay6 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDayName7 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDay7 As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblDays As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowDetail As TELLERA.Common.Controls.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.chkDay1 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDayName1 = New TELLERA.Common.Controls.Label()
        Me.lblDayName2 = New TELLERA.Common.Controls.Label()
        Me.chkDay2 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDayName3 = New TELLERA.Common.Controls.Label()
        Me.chkDay3 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDayName4 = New TELLERA.Common.Controls.Label()
        Me.chkDay4 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDayName5 = New TELLERA.Common.Controls.Label()
        Me.chkDay5 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDayName6 = New TELLERA.Common.Controls.Label()
        Me.chkDay6 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDayName7 = New TELLERA.Common.Controls.Label()
        Me.chkDay7 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblDays = New TELLERA.Common.Controls.Label()
        Me.chkShowDetail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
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
        Me.tabDateRange.Controls.Add(Me.lblDayName7)
        Me.tabDateRange.Controls.Add(Me.chkDay7)
        Me.tabDateRange.Controls.Add(Me.lblDayName6)
        Me.tabDateRange.Controls.Add(Me.chkDay6)
        Me.tabDateRange.Controls.Add(Me.lblDayName5)
        Me.tabDateRange.Controls.Add(Me.chkDay5)
        Me.tabDateRange.Controls.Add(Me.lblDayName4)
        Me.tabDateRange.Controls.Add(Me.chkDay4)
        Me.tabDateRange.Controls.Add(Me.lblDayName3)
        Me.tabDateRange.Controls.Add(Me.chkDay3)
        Me.tabDateRange.Controls.Add(Me.lblDayName2)
        Me.tabDateRange.Controls.Add(Me.chkDay2)
        Me.tabDateRange.Controls.Add(Me.lblDayName1)
        Me.tabDateRange.Controls.Add(Me.chkDay1)
        Me.tabDateRange.Controls.Add(Me.Label2)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay1, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName1, 0)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName2, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay3, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName3, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay4, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName4, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay5, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName5, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay6, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName6, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkDay7, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDayName7, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkShowDetail)
        Me.tabOptions.Controls.Add(Me.txtDays)
        Me.tabOptions.Controls.Add(Me.lblDays)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(240, 8)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Size = New System.Drawing.Size(144, 24)
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(132, 32)
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(132, 112)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(400, 20)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(132, 84)
        Me.cboFormat.Size = New System.Drawing.Size(204, 21)
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(132, 8)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(4, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Include Days of Week:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay1
        '
        Me.chkDay1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay1.Location = New System.Drawing.Point(132, 160)
        Me.chkDay1.Name = "chkDay1"
        Me.chkDay1.Size = New System.Drawing.Size(20, 24)
        Me.chkDay1.TabIndex = 9
        Me.chkDay1.Tag = "Day1"
        '
        'lblDayName1
        '
        Me.lblDayName1.AutoEllipsis = True
        Me.lblDayName1.Location = New System.Drawing.Point(132, 140)
        Me.lblDayName1.Name = "lblDayName1"
        Me.lblDayName1.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName1.TabIndex = 10
        Me.lblDayName1.Text = "S"
        Me.lblDayName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDayName2
        '
        Me.lblDayName2.AutoEllipsis = True
        Me.lblDayName2.Location = New System.Drawing.Point(156, 140)
        Me.lblDayName2.Name = "lblDayName2"
        Me.lblDayName2.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName2.TabIndex = 12
        Me.lblDayName2.Text = "M"
        Me.lblDayName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay2
        '
        Me.chkDay2.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay2.Location = New System.Drawing.Point(156, 160)
        Me.chkDay2.Name = "chkDay2"
        Me.chkDay2.Size = New System.Drawing.Size(20, 24)
        Me.chkDay2.TabIndex = 10
        Me.chkDay2.Tag = "Day2"
        '
        'lblDayName3
        '
        Me.lblDayName3.AutoEllipsis = True
        Me.lblDayName3.Location = New System.Drawing.Point(180, 140)
        Me.lblDayName3.Name = "lblDayName3"
        Me.lblDayName3.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName3.TabIndex = 14
        Me.lblDayName3.Text = "T"
        Me.lblDayName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay3
        '
        Me.chkDay3.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay3.Location = New System.Drawing.Point(180, 160)
        Me.chkDay3.Name = "chkDay3"
        Me.chkDay3.Size = New System.Drawing.Size(20, 24)
        Me.chkDay3.TabIndex = 11
        Me.chkDay3.Tag = "Day3"
        '
        'lblDayName4
        '
        Me.lblDayName4.AutoEllipsis = True
        Me.lblDayName4.Location = New System.Drawing.Point(204, 140)
        Me.lblDayName4.Name = "lblDayName4"
        Me.lblDayName4.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName4.TabIndex = 16
        Me.lblDayName4.Text = "W"
        Me.lblDayName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay4
        '
        Me.chkDay4.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay4.Location = New System.Drawing.Point(204, 160)
        Me.chkDay4.Name = "chkDay4"
        Me.chkDay4.Size = New System.Drawing.Size(20, 24)
        Me.chkDay4.TabIndex = 12
        Me.chkDay4.Tag = "Day4"
        '
        'lblDayName5
        '
        Me.lblDayName5.AutoEllipsis = True
        Me.lblDayName5.Location = New System.Drawing.Point(228, 140)
        Me.lblDayName5.Name = "lblDayName5"
        Me.lblDayName5.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName5.TabIndex = 18
        Me.lblDayName5.Text = "T"
        Me.lblDayName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay5
        '
        Me.chkDay5.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay5.Location = New System.Drawing.Point(228, 160)
        Me.chkDay5.Name = "chkDay5"
        Me.chkDay5.Size = New System.Drawing.Size(20, 24)
        Me.chkDay5.TabIndex = 13
        Me.chkDay5.Tag = "Day5"
        '
        'lblDayName6
        '
        Me.lblDayName6.AutoEllipsis = True
        Me.lblDayName6.Location = New System.Drawing.Point(252, 140)
        Me.lblDayName6.Name = "lblDayName6"
        Me.lblDayName6.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName6.TabIndex = 20
        Me.lblDayName6.Text = "F"
        Me.lblDayName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay6
        '
        Me.chkDay6.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay6.Location = New System.Drawing.Point(252, 160)
        Me.chkDay6.Name = "chkDay6"
        Me.chkDay6.Size = New System.Drawing.Size(20, 24)
        Me.chkDay6.TabIndex = 14
        Me.chkDay6.Tag = "Day6"
        '
        'lblDayName7
        '
        Me.lblDayName7.AutoEllipsis = True
        Me.lblDayName7.Location = New System.Drawing.Point(276, 140)
        Me.lblDayName7.Name = "lblDayName7"
        Me.lblDayName7.Size = New System.Drawing.Size(16, 23)
        Me.lblDayName7.TabIndex = 22
        Me.lblDayName7.Text = "S"
        Me.lblDayName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDay7
        '
        Me.chkDay7.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDay7.Location = New System.Drawing.Point(276, 160)
        Me.chkDay7.Name = "chkDay7"
        Me.chkDay7.Size = New System.Drawing.Size(20, 24)
        Me.chkDay7.TabIndex = 15
        Me.chkDay7.Tag = "Day7"
        '
        'txtDays
        '
        Me.txtDays.DecimalPlaces = 0
        Me.txtDays.DefaultValue = 0.0R
        Me.txtDays.Location = New System.Drawing.Point(212, 36)
        Me.txtDays.MaximumValue = 999999.0R
        Me.txtDays.MinimumValue = 0.0R
        Me.txtDays.Name = "txtDays"
        Me.txtDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtDays.Size = New System.Drawing.Size(60, 20)
        Me.txtDays.TabIndex = 1
        Me.txtDays.Tag = "HighlightDays"
        Me.txtDays.Text = "0"
        Me.txtDays.Value = 0.0R
        '
        'lblDays
        '
        Me.lblDays.AutoEllipsis = True
        Me.lblDays.Location = New System.Drawing.Point(8, 36)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(200, 20)
        Me.lblDays.TabIndex = 5
        Me.lblDays.Text = "Highlight Changes Made Within: (days)"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowDetail
        '
        Me.chkShowDetail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDetail.Location = New System.Drawing.Point(8, 8)
        Me.chkShowDetail.Name = "chkShowDetail"
        Me.chkShowDetail.Size = New System.Drawing.Size(220, 24)
        Me.chkShowDetail.TabIndex = 0
        Me.chkShowDetail.Text = "Show Details:"
        Me.chkShowDetail.Tag = "ShowDetails"
        '
        'frmReportSetupTransistionReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupTransistionReport"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Transition Report"
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptions.PerformLayout()
        Me.pnlTimes.ResumeLayout(False)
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
