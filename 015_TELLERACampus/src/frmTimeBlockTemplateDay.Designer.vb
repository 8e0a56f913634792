<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeBlockTemplateDay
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
        Me.pnlSingleDay = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrimeTime = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlSingleDay.SuspendLayout
        Me.Panel3.SuspendLayout
        Me.SuspendLayout
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = true
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(436, 195)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = true
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = true
        Me.btnOK.Location = New System.Drawing.Point(355, 195)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = true
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = true
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = false
        Me.Label1.Location = New System.Drawing.Point(3, 189)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(508, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = true
        Me.Label2.AutoSize = true
        Me.Label2.HighlightBorder = false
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
        Me.timStartTime.DefaultTime = New Date(0L)
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timStartTime.Location = New System.Drawing.Point(145, 45)
        Me.timStartTime.LockTimeSelection = false
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(101, 20)
        Me.timStartTime.TabIndex = 1
        Me.timStartTime.Tag = "StartTime"
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timStartTime.TimeSelected = New Date(0L)
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = true
        Me.Label3.AutoSize = true
        Me.Label3.HighlightBorder = false
        Me.Label3.Location = New System.Drawing.Point(9, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Course Start Time"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = true
        Me.Label4.AutoSize = true
        Me.Label4.HighlightBorder = false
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
        Me.timEndTime.DefaultTime = New Date(0L)
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timEndTime.Location = New System.Drawing.Point(145, 71)
        Me.timEndTime.LockTimeSelection = false
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(101, 20)
        Me.timEndTime.TabIndex = 2
        Me.timEndTime.Tag = "EndTime"
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEndTime.TimeSelected = New Date(0L)
        '
        'pnlSingleDay
        '
        Me.pnlSingleDay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlSingleDay.Controls.Add(Me.chkPrimeTime)
        Me.pnlSingleDay.Controls.Add(Me.Panel3)
        Me.pnlSingleDay.Controls.Add(Me.Label2)
        Me.pnlSingleDay.Controls.Add(Me.timStartTime)
        Me.pnlSingleDay.Controls.Add(Me.Label3)
        Me.pnlSingleDay.Controls.Add(Me.timEndTime)
        Me.pnlSingleDay.Controls.Add(Me.Label4)
        Me.pnlSingleDay.Location = New System.Drawing.Point(3, 4)
        Me.pnlSingleDay.Name = "pnlSingleDay"
        Me.pnlSingleDay.Size = New System.Drawing.Size(505, 178)
        Me.pnlSingleDay.TabIndex = 0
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
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = true
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSaturday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSaturday.Location = New System.Drawing.Point(240, 0)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(40, 36)
        Me.chkSaturday.TabIndex = 17
        Me.chkSaturday.Text = "S"
        Me.chkSaturday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSaturday.UseVisualStyleBackColor = true
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = true
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkFriday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFriday.Location = New System.Drawing.Point(200, 0)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(40, 36)
        Me.chkFriday.TabIndex = 16
        Me.chkFriday.Text = "F"
        Me.chkFriday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkFriday.UseVisualStyleBackColor = true
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = true
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkThursday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkThursday.Location = New System.Drawing.Point(160, 0)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(40, 36)
        Me.chkThursday.TabIndex = 15
        Me.chkThursday.Text = "R"
        Me.chkThursday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkThursday.UseVisualStyleBackColor = true
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = true
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkWednesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkWednesday.Location = New System.Drawing.Point(120, 0)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(40, 36)
        Me.chkWednesday.TabIndex = 14
        Me.chkWednesday.Text = "W"
        Me.chkWednesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkWednesday.UseVisualStyleBackColor = true
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = true
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkTuesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkTuesday.Location = New System.Drawing.Point(80, 0)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(40, 36)
        Me.chkTuesday.TabIndex = 13
        Me.chkTuesday.Text = "T"
        Me.chkTuesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTuesday.UseVisualStyleBackColor = true
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = true
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkMonday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkMonday.Location = New System.Drawing.Point(40, 0)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(40, 36)
        Me.chkMonday.TabIndex = 12
        Me.chkMonday.Text = "M"
        Me.chkMonday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkMonday.UseVisualStyleBackColor = true
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = true
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSunday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSunday.Location = New System.Drawing.Point(0, 0)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(40, 36)
        Me.chkSunday.TabIndex = 11
        Me.chkSunday.Text = "U"
        Me.chkSunday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSunday.UseVisualStyleBackColor = true
        '
        'chkPrimeTime
        '
        Me.chkPrimeTime.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrimeTime.Location = New System.Drawing.Point(8, 97)
        Me.chkPrimeTime.Name = "chkPrimeTime"
        Me.chkPrimeTime.Size = New System.Drawing.Size(150, 24)
        Me.chkPrimeTime.TabIndex = 3
        Me.chkPrimeTime.Text = "Prime Time:"
        Me.chkPrimeTime.UseVisualStyleBackColor = true
        '
        'frmTimeBlockTemplateDay
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(514, 221)
        Me.Controls.Add(Me.pnlSingleDay)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(530, 259)
        Me.Name = "frmTimeBlockTemplateDay"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Text = "Time Block Days"
        Me.pnlSingleDay.ResumeLayout(false)
        Me.pnlSingleDay.PerformLayout
        Me.Panel3.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents pnlSingleDay As System.Windows.Forms.Panel
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkPrimeTime As TELLERA.Common.Controls.CheckBox
End Class
