Partial Class frmReportSetupRoomUtilizationByHour
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)

    End Sub

    ' Note: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer. 
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlRoomUtilizationTimes = New System.Windows.Forms.Panel
        Me.timEnd = New TELLERA.Common.Controls.TimeDropDown
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.timStart = New TELLERA.Common.Controls.TimeDropDown
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.timTimeframeStart = New TELLERA.Common.Controls.TimeDropDown
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.timTimeframeEnd = New TELLERA.Common.Controls.TimeDropDown
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDisplayChart = New TELLERA.Common.Controls.CheckBox(Me.components)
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
        Me.pnlRoomUtilizationTimes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.timTimeframeEnd)
        Me.tabDateRange.Controls.Add(Me.Label7)
        Me.tabDateRange.Controls.Add(Me.Label6)
        Me.tabDateRange.Controls.Add(Me.timTimeframeStart)
        Me.tabDateRange.Controls.Add(Me.pnlRoomUtilizationTimes)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlRoomUtilizationTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.timTimeframeStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label6, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label7, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.timTimeframeEnd, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkDisplayChart)
        Me.tabOptions.Controls.Add(Me.chkSunday)
        Me.tabOptions.Controls.Add(Me.chkSaturday)
        Me.tabOptions.Controls.Add(Me.chkFriday)
        Me.tabOptions.Controls.Add(Me.chkThursday)
        Me.tabOptions.Controls.Add(Me.chkWednesday)
        Me.tabOptions.Controls.Add(Me.chkTuesday)
        Me.tabOptions.Controls.Add(Me.chkMonday)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 86)
        '
        'pnlTimes
        '
        Me.pnlTimes.TabIndex = 3
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(116, 114)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.TabIndex = 6
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 114)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(116, 86)
        Me.cboFormat.TabIndex = 6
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
        'pnlRoomUtilizationTimes
        '
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.timEnd)
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.Label3)
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.timStart)
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.Label2)
        Me.pnlRoomUtilizationTimes.Location = New System.Drawing.Point(224, 8)
        Me.pnlRoomUtilizationTimes.Name = "pnlRoomUtilizationTimes"
        Me.pnlRoomUtilizationTimes.Size = New System.Drawing.Size(228, 44)
        Me.pnlRoomUtilizationTimes.TabIndex = 2
        '
        'timEnd
        '
        Me.timEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timEnd.DefaultTime = New Date(CType(0, Long))
        Me.timEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndDay
        Me.timEnd.Location = New System.Drawing.Point(140, 24)
        Me.timEnd.LockTimeSelection = False
        Me.timEnd.Name = "timEnd"
        Me.timEnd.Size = New System.Drawing.Size(84, 20)
        Me.timEnd.TabIndex = 1
        Me.timEnd.Tag = "EndingTime"
        Me.timEnd.TimeFormat = "h:mm tt"
        Me.timEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.OneHour
        Me.timEnd.TimeSelected = New Date(CType(0, Long))
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Ending Time (inclusive):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStart
        '
        Me.timStart.BackColor = System.Drawing.SystemColors.Control
        Me.timStart.DefaultTime = New Date(CType(0, Long))
        Me.timStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartDay
        Me.timStart.Location = New System.Drawing.Point(140, 0)
        Me.timStart.LockTimeSelection = False
        Me.timStart.Name = "timStart"
        Me.timStart.Size = New System.Drawing.Size(84, 20)
        Me.timStart.TabIndex = 0
        Me.timStart.Tag = "StartingTime"
        Me.timStart.TimeFormat = "h:mm tt"
        Me.timStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.OneHour
        Me.timStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Starting Time (inclusive):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timTimeframeStart
        '
        Me.timTimeframeStart.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeframeStart.DefaultTime = New Date(CType(0, Long))
        Me.timTimeframeStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartDay
        Me.timTimeframeStart.Location = New System.Drawing.Point(116, 58)
        Me.timTimeframeStart.LockTimeSelection = False
        Me.timTimeframeStart.Name = "timTimeframeStart"
        Me.timTimeframeStart.Size = New System.Drawing.Size(84, 20)
        Me.timTimeframeStart.TabIndex = 3
        Me.timTimeframeStart.Tag = "TimeframeStart"
        Me.timTimeframeStart.TimeFormat = "h:mm tt"
        Me.timTimeframeStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.OneHour
        Me.timTimeframeStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Timeframe Start:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(206, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "to"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timTimeframeEnd
        '
        Me.timTimeframeEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeframeEnd.DefaultTime = New Date(CType(0, Long))
        Me.timTimeframeEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartDay
        Me.timTimeframeEnd.Enabled = False
        Me.timTimeframeEnd.Location = New System.Drawing.Point(227, 58)
        Me.timTimeframeEnd.LockTimeSelection = False
        Me.timTimeframeEnd.Name = "timTimeframeEnd"
        Me.timTimeframeEnd.Size = New System.Drawing.Size(84, 20)
        Me.timTimeframeEnd.TabIndex = 4
        Me.timTimeframeEnd.Tag = "TimeframeEnd"
        Me.timTimeframeEnd.TimeFormat = "h:mm tt"
        Me.timTimeframeEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.OneHour
        Me.timTimeframeEnd.TimeSelected = New Date(CType(0, Long))
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSunday.Location = New System.Drawing.Point(206, 37)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(160, 24)
        Me.chkSunday.TabIndex = 28
        Me.chkSunday.Tag = "IncludeSunday"
        Me.chkSunday.Text = "Include Sundays?"
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSaturday.Location = New System.Drawing.Point(206, 13)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(160, 24)
        Me.chkSaturday.TabIndex = 27
        Me.chkSaturday.Tag = "IncludeSaturday"
        Me.chkSaturday.Text = "Include Saturdays?"
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = True
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFriday.Location = New System.Drawing.Point(14, 109)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(160, 24)
        Me.chkFriday.TabIndex = 26
        Me.chkFriday.Tag = "IncludeFriday"
        Me.chkFriday.Text = "Include Fridays?"
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = True
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkThursday.Location = New System.Drawing.Point(14, 85)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(160, 24)
        Me.chkThursday.TabIndex = 25
        Me.chkThursday.Tag = "IncludeThursday"
        Me.chkThursday.Text = "Include Thursdays?"
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWednesday.Location = New System.Drawing.Point(14, 61)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(160, 24)
        Me.chkWednesday.TabIndex = 24
        Me.chkWednesday.Tag = "IncludeWednesday"
        Me.chkWednesday.Text = "Include Wednesdays?"
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = True
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTuesday.Location = New System.Drawing.Point(14, 37)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(160, 24)
        Me.chkTuesday.TabIndex = 23
        Me.chkTuesday.Tag = "IncludeTuesday"
        Me.chkTuesday.Text = "Include Tuesdays?"
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = True
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMonday.Location = New System.Drawing.Point(14, 13)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(160, 24)
        Me.chkMonday.TabIndex = 22
        Me.chkMonday.Tag = "IncludeMonday"
        Me.chkMonday.Text = "Include Mondays?"
        '
        'chkDisplayChart
        '
        Me.chkDisplayChart.AutoEllipsis = True
        Me.chkDisplayChart.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayChart.Location = New System.Drawing.Point(206, 85)
        Me.chkDisplayChart.Name = "chkDisplayChart"
        Me.chkDisplayChart.Size = New System.Drawing.Size(160, 24)
        Me.chkDisplayChart.TabIndex = 29
        Me.chkDisplayChart.Tag = "DisplayChart"
        Me.chkDisplayChart.Text = "Display Chart"
        '
        'frmReportSetupRoomUtilizationByHour
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 330)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupRoomUtilizationByHour"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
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
        Me.pnlRoomUtilizationTimes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

#Region " Windows Form Designer Variable Declarations "

    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlRoomUtilizationTimes As System.Windows.Forms.Panel
    Friend WithEvents timEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents timStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents timTimeframeStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timTimeframeEnd As Common.Controls.TimeDropDown
    Friend WithEvents Label7 As Common.Controls.Label
    Friend WithEvents Label6 As Common.Controls.Label
    Friend WithEvents chkSunday As Common.Controls.CheckBox
    Friend WithEvents chkSaturday As Common.Controls.CheckBox
    Friend WithEvents chkFriday As Common.Controls.CheckBox
    Friend WithEvents chkThursday As Common.Controls.CheckBox
    Friend WithEvents chkWednesday As Common.Controls.CheckBox
    Friend WithEvents chkTuesday As Common.Controls.CheckBox
    Friend WithEvents chkDisplayChart As Common.Controls.CheckBox
    Friend WithEvents chkMonday As Common.Controls.CheckBox

#End Region

End Class
