<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewCourseDates
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboCourseType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkRoomNotRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.pnlDays = New System.Windows.Forms.Panel()
        Me.btnTimeBlocks = New TELLERA.Common.Controls.Button()
        Me.pnlDays.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboCourseType
        '
        Me.cboCourseType.DisplayMember = "Description"
        Me.cboCourseType.FormattingEnabled = CType(True, Boolean)
        Me.cboCourseType.InitialValueIsNothing = CType(False, Boolean)
        Me.cboCourseType.Location = New System.Drawing.Point(133, 12)
        Me.cboCourseType.Name = "cboCourseType"
        Me.cboCourseType.PreventDropDown = CType(False, Boolean)
        Me.cboCourseType.SelectNothingFlag = CType(False, Boolean)
        Me.cboCourseType.Size = New System.Drawing.Size(184, 21)
        Me.cboCourseType.TabIndex = 0
        Me.cboCourseType.Tag = "CourseTypeID"
        Me.cboCourseType.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(14, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 21)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Course Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timEndTime.Location = New System.Drawing.Point(310, 65)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(97, 20)
        Me.timEndTime.TabIndex = 5
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timStartTime.Location = New System.Drawing.Point(310, 39)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(97, 20)
        Me.timStartTime.TabIndex = 4
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(133, 65)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(97, 20)
        Me.calEndDate.TabIndex = 3
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(133, 39)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(97, 20)
        Me.calStartDate.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(14, 39)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Start Date:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSunday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSunday.Location = New System.Drawing.Point(0, 0)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(40, 38)
        Me.chkSunday.TabIndex = 0
        Me.chkSunday.Text = "Su"
        Me.chkSunday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSunday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = True
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkMonday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkMonday.Location = New System.Drawing.Point(40, 0)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(40, 38)
        Me.chkMonday.TabIndex = 1
        Me.chkMonday.Text = "M"
        Me.chkMonday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = True
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkTuesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkTuesday.Location = New System.Drawing.Point(80, 0)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(40, 38)
        Me.chkTuesday.TabIndex = 2
        Me.chkTuesday.Text = "Tu"
        Me.chkTuesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkRoomNotRequired
        '
        Me.chkRoomNotRequired.AutoEllipsis = True
        Me.chkRoomNotRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRoomNotRequired.Location = New System.Drawing.Point(324, 109)
        Me.chkRoomNotRequired.Name = "chkRoomNotRequired"
        Me.chkRoomNotRequired.Size = New System.Drawing.Size(162, 24)
        Me.chkRoomNotRequired.TabIndex = 7
        Me.chkRoomNotRequired.Text = "Room Not Required:"
        Me.chkRoomNotRequired.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkWednesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkWednesday.Location = New System.Drawing.Point(120, 0)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(40, 38)
        Me.chkWednesday.TabIndex = 3
        Me.chkWednesday.Text = "W"
        Me.chkWednesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = True
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkThursday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkThursday.Location = New System.Drawing.Point(160, 0)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(40, 38)
        Me.chkThursday.TabIndex = 4
        Me.chkThursday.Text = "Th"
        Me.chkThursday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = True
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkFriday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFriday.Location = New System.Drawing.Point(200, 0)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(40, 38)
        Me.chkFriday.TabIndex = 5
        Me.chkFriday.Text = "F"
        Me.chkFriday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.AutoSize = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(246, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "End Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSaturday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSaturday.Location = New System.Drawing.Point(240, 0)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(40, 38)
        Me.chkSaturday.TabIndex = 6
        Me.chkSaturday.Text = "Sa"
        Me.chkSaturday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(246, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Start Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(14, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "End Date:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(413, 157)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(332, 157)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'pnlDays
        '
        Me.pnlDays.Controls.Add(Me.chkSaturday)
        Me.pnlDays.Controls.Add(Me.chkFriday)
        Me.pnlDays.Controls.Add(Me.chkThursday)
        Me.pnlDays.Controls.Add(Me.chkWednesday)
        Me.pnlDays.Controls.Add(Me.chkTuesday)
        Me.pnlDays.Controls.Add(Me.chkMonday)
        Me.pnlDays.Controls.Add(Me.chkSunday)
        Me.pnlDays.Location = New System.Drawing.Point(12, 100)
        Me.pnlDays.Name = "pnlDays"
        Me.pnlDays.Size = New System.Drawing.Size(292, 38)
        Me.pnlDays.TabIndex = 6
        '
        'btnTimeBlocks
        '
        Me.btnTimeBlocks.AutoEllipsis = True
        Me.btnTimeBlocks.Location = New System.Drawing.Point(324, 10)
        Me.btnTimeBlocks.Name = "btnTimeBlocks"
        Me.btnTimeBlocks.Size = New System.Drawing.Size(75, 23)
        Me.btnTimeBlocks.TabIndex = 1
        Me.btnTimeBlocks.Text = "&Time Blocks"
        Me.btnTimeBlocks.UseVisualStyleBackColor = True
        '
        'frmNewCourseDates
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(500, 192)
        Me.Controls.Add(Me.btnTimeBlocks)
        Me.Controls.Add(Me.pnlDays)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cboCourseType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.timEndTime)
        Me.Controls.Add(Me.timStartTime)
        Me.Controls.Add(Me.calEndDate)
        Me.Controls.Add(Me.calStartDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chkRoomNotRequired)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmNewCourseDates"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Course Dates"
        Me.pnlDays.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboCourseType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkRoomNotRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents pnlDays As System.Windows.Forms.Panel
    Friend WithEvents btnTimeBlocks As TELLERA.Common.Controls.Button
End Class
