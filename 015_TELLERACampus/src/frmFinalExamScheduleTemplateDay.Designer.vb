<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamScheduleTemplateDay
    Inherits TELLERA.Common.BaseObjects.GenericForm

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
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.timFinalExamEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.timFinalExamStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoSecond = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFirst = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlSingleDay = New System.Windows.Forms.Panel()
        Me.pnlFinalExamSettings = New System.Windows.Forms.Panel()
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdoMonday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSunday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoTuesday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWednesday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoThursday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFriday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSaturday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.pnlSingleDay.SuspendLayout()
        Me.pnlFinalExamSettings.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(391, 259)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(310, 259)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 253)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(463, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(9, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Day Pattern:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timStartTime.Location = New System.Drawing.Point(145, 45)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(101, 20)
        Me.timStartTime.TabIndex = 1
        Me.timStartTime.Tag = "StartTime"
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.IntervalMinutes_30
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(9, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Course Start Time"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(9, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Course End Time"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timEndTime.Location = New System.Drawing.Point(145, 71)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(101, 20)
        Me.timEndTime.TabIndex = 2
        Me.timEndTime.Tag = "EndTime"
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.IntervalMinutes_30
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(9, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Final Exam End Time"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timFinalExamEndTime
        '
        Me.timFinalExamEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timFinalExamEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timFinalExamEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timFinalExamEndTime.Location = New System.Drawing.Point(145, 94)
        Me.timFinalExamEndTime.LockTimeSelection = False
        Me.timFinalExamEndTime.Name = "timFinalExamEndTime"
        Me.timFinalExamEndTime.Size = New System.Drawing.Size(101, 20)
        Me.timFinalExamEndTime.TabIndex = 5
        Me.timFinalExamEndTime.Tag = "FinalExamEndTime"
        Me.timFinalExamEndTime.TimeFormat = "h:mm tt"
        Me.timFinalExamEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.IntervalMinutes_30
        Me.timFinalExamEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(9, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Final Exam Start Time"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timFinalExamStartTime
        '
        Me.timFinalExamStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timFinalExamStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timFinalExamStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timFinalExamStartTime.Location = New System.Drawing.Point(145, 68)
        Me.timFinalExamStartTime.LockTimeSelection = False
        Me.timFinalExamStartTime.Name = "timFinalExamStartTime"
        Me.timFinalExamStartTime.Size = New System.Drawing.Size(101, 20)
        Me.timFinalExamStartTime.TabIndex = 4
        Me.timFinalExamStartTime.Tag = "FinalExamStartTime"
        Me.timFinalExamStartTime.TimeFormat = "h:mm tt"
        Me.timFinalExamStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.IntervalMinutes_30
        Me.timFinalExamStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(3, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Final Exam Day Of Week:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoSecond)
        Me.Panel1.Controls.Add(Me.rdoFirst)
        Me.Panel1.Location = New System.Drawing.Point(133, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(167, 23)
        Me.Panel1.TabIndex = 15
        '
        'rdoSecond
        '
        Me.rdoSecond.AutoSize = True
        Me.rdoSecond.Location = New System.Drawing.Point(81, 3)
        Me.rdoSecond.Name = "rdoSecond"
        Me.rdoSecond.Size = New System.Drawing.Size(62, 17)
        Me.rdoSecond.TabIndex = 1
        Me.rdoSecond.Text = "Second"
        Me.rdoSecond.UseVisualStyleBackColor = True
        '
        'rdoFirst
        '
        Me.rdoFirst.AutoSize = True
        Me.rdoFirst.Checked = True
        Me.rdoFirst.Location = New System.Drawing.Point(12, 3)
        Me.rdoFirst.Name = "rdoFirst"
        Me.rdoFirst.Size = New System.Drawing.Size(44, 17)
        Me.rdoFirst.TabIndex = 0
        Me.rdoFirst.TabStop = True
        Me.rdoFirst.Text = "First"
        Me.rdoFirst.UseVisualStyleBackColor = True
        '
        'pnlSingleDay
        '
        Me.pnlSingleDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSingleDay.Controls.Add(Me.Panel3)
        Me.pnlSingleDay.Controls.Add(Me.Label2)
        Me.pnlSingleDay.Controls.Add(Me.timStartTime)
        Me.pnlSingleDay.Controls.Add(Me.Label3)
        Me.pnlSingleDay.Controls.Add(Me.timEndTime)
        Me.pnlSingleDay.Controls.Add(Me.Label4)
        Me.pnlSingleDay.Location = New System.Drawing.Point(3, 4)
        Me.pnlSingleDay.Name = "pnlSingleDay"
        Me.pnlSingleDay.Size = New System.Drawing.Size(460, 111)
        Me.pnlSingleDay.TabIndex = 0
        '
        'pnlFinalExamSettings
        '
        Me.pnlFinalExamSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFinalExamSettings.Controls.Add(Me.Panel2)
        Me.pnlFinalExamSettings.Controls.Add(Me.Label7)
        Me.pnlFinalExamSettings.Controls.Add(Me.Panel1)
        Me.pnlFinalExamSettings.Controls.Add(Me.timFinalExamStartTime)
        Me.pnlFinalExamSettings.Controls.Add(Me.Label5)
        Me.pnlFinalExamSettings.Controls.Add(Me.Label6)
        Me.pnlFinalExamSettings.Controls.Add(Me.timFinalExamEndTime)
        Me.pnlFinalExamSettings.Location = New System.Drawing.Point(3, 121)
        Me.pnlFinalExamSettings.Name = "pnlFinalExamSettings"
        Me.pnlFinalExamSettings.Size = New System.Drawing.Size(460, 127)
        Me.pnlFinalExamSettings.TabIndex = 1
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSunday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSunday.Location = New System.Drawing.Point(0, 0)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(40, 36)
        Me.chkSunday.TabIndex = 11
        Me.chkSunday.Text = "U"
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
        Me.chkMonday.Size = New System.Drawing.Size(40, 36)
        Me.chkMonday.TabIndex = 12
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
        Me.chkTuesday.Size = New System.Drawing.Size(40, 36)
        Me.chkTuesday.TabIndex = 13
        Me.chkTuesday.Text = "T"
        Me.chkTuesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkWednesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkWednesday.Location = New System.Drawing.Point(120, 0)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(40, 36)
        Me.chkWednesday.TabIndex = 14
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
        Me.chkThursday.Size = New System.Drawing.Size(40, 36)
        Me.chkThursday.TabIndex = 15
        Me.chkThursday.Text = "R"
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
        Me.chkFriday.Size = New System.Drawing.Size(40, 36)
        Me.chkFriday.TabIndex = 16
        Me.chkFriday.Text = "F"
        Me.chkFriday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSaturday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSaturday.Location = New System.Drawing.Point(240, 0)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(40, 36)
        Me.chkSaturday.TabIndex = 17
        Me.chkSaturday.Text = "S"
        Me.chkSaturday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdoSaturday)
        Me.Panel2.Controls.Add(Me.rdoFriday)
        Me.Panel2.Controls.Add(Me.rdoThursday)
        Me.Panel2.Controls.Add(Me.rdoWednesday)
        Me.Panel2.Controls.Add(Me.rdoTuesday)
        Me.Panel2.Controls.Add(Me.rdoMonday)
        Me.Panel2.Controls.Add(Me.rdoSunday)
        Me.Panel2.Location = New System.Drawing.Point(145, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(359, 30)
        Me.Panel2.TabIndex = 16
        '
        'rdoMonday
        '
        Me.rdoMonday.AutoEllipsis = True
        Me.rdoMonday.Checked = True
        Me.rdoMonday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoMonday.Location = New System.Drawing.Point(44, 0)
        Me.rdoMonday.Name = "rdoMonday"
        Me.rdoMonday.Size = New System.Drawing.Size(44, 30)
        Me.rdoMonday.TabIndex = 0
        Me.rdoMonday.TabStop = True
        Me.rdoMonday.Text = "M"
        Me.rdoMonday.UseVisualStyleBackColor = True
        '
        'rdoSunday
        '
        Me.rdoSunday.AutoEllipsis = True
        Me.rdoSunday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoSunday.Location = New System.Drawing.Point(0, 0)
        Me.rdoSunday.Name = "rdoSunday"
        Me.rdoSunday.Size = New System.Drawing.Size(44, 30)
        Me.rdoSunday.TabIndex = 1
        Me.rdoSunday.TabStop = True
        Me.rdoSunday.Text = "U"
        Me.rdoSunday.UseVisualStyleBackColor = True
        '
        'rdoTuesday
        '
        Me.rdoTuesday.AutoEllipsis = True
        Me.rdoTuesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoTuesday.Location = New System.Drawing.Point(88, 0)
        Me.rdoTuesday.Name = "rdoTuesday"
        Me.rdoTuesday.Size = New System.Drawing.Size(44, 30)
        Me.rdoTuesday.TabIndex = 2
        Me.rdoTuesday.TabStop = True
        Me.rdoTuesday.Text = "T"
        Me.rdoTuesday.UseVisualStyleBackColor = True
        '
        'rdoWednesday
        '
        Me.rdoWednesday.AutoEllipsis = True
        Me.rdoWednesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoWednesday.Location = New System.Drawing.Point(132, 0)
        Me.rdoWednesday.Name = "rdoWednesday"
        Me.rdoWednesday.Size = New System.Drawing.Size(44, 30)
        Me.rdoWednesday.TabIndex = 3
        Me.rdoWednesday.TabStop = True
        Me.rdoWednesday.Text = "W"
        Me.rdoWednesday.UseVisualStyleBackColor = True
        '
        'rdoThursday
        '
        Me.rdoThursday.AutoEllipsis = True
        Me.rdoThursday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoThursday.Location = New System.Drawing.Point(176, 0)
        Me.rdoThursday.Name = "rdoThursday"
        Me.rdoThursday.Size = New System.Drawing.Size(44, 30)
        Me.rdoThursday.TabIndex = 4
        Me.rdoThursday.TabStop = True
        Me.rdoThursday.Text = "R"
        Me.rdoThursday.UseVisualStyleBackColor = True
        '
        'rdoFriday
        '
        Me.rdoFriday.AutoEllipsis = True
        Me.rdoFriday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoFriday.Location = New System.Drawing.Point(220, 0)
        Me.rdoFriday.Name = "rdoFriday"
        Me.rdoFriday.Size = New System.Drawing.Size(44, 30)
        Me.rdoFriday.TabIndex = 5
        Me.rdoFriday.TabStop = True
        Me.rdoFriday.Text = "F"
        Me.rdoFriday.UseVisualStyleBackColor = True
        '
        'rdoSaturday
        '
        Me.rdoSaturday.AutoEllipsis = True
        Me.rdoSaturday.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoSaturday.Location = New System.Drawing.Point(264, 0)
        Me.rdoSaturday.Name = "rdoSaturday"
        Me.rdoSaturday.Size = New System.Drawing.Size(44, 30)
        Me.rdoSaturday.TabIndex = 6
        Me.rdoSaturday.TabStop = True
        Me.rdoSaturday.Text = "S"
        Me.rdoSaturday.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkSaturday)
        Me.Panel3.Controls.Add(Me.chkFriday)
        Me.Panel3.Controls.Add(Me.chkThursday)
        Me.Panel3.Controls.Add(Me.chkWednesday)
        Me.Panel3.Controls.Add(Me.chkTuesday)
        Me.Panel3.Controls.Add(Me.chkMonday)
        Me.Panel3.Controls.Add(Me.chkSunday)
        Me.Panel3.Location = New System.Drawing.Point(133, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(370, 36)
        Me.Panel3.TabIndex = 18
        '
        'frmFinalExamScheduleTemplateDay
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(469, 285)
        Me.Controls.Add(Me.pnlFinalExamSettings)
        Me.Controls.Add(Me.pnlSingleDay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(485, 323)
        Me.Name = "frmFinalExamScheduleTemplateDay"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Final Exam Schedule Days"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlSingleDay.ResumeLayout(False)
        Me.pnlSingleDay.PerformLayout()
        Me.pnlFinalExamSettings.ResumeLayout(False)
        Me.pnlFinalExamSettings.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents timFinalExamEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents timFinalExamStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoSecond As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFirst As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlSingleDay As System.Windows.Forms.Panel
    Friend WithEvents pnlFinalExamSettings As System.Windows.Forms.Panel
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdoSaturday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFriday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoThursday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWednesday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoTuesday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSunday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoMonday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
