<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBuildingHours
  Inherits TELLERA.Common.BaseObjects.GenericForm

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Friend WithEvents btnOK As TELLERA.Common.Controls.Button
  Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents Label3 As TELLERA.Common.Controls.Label
  Friend WithEvents Label5 As TELLERA.Common.Controls.Label
  Friend WithEvents Label4 As TELLERA.Common.Controls.Label
  Friend WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
  Friend WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
  Friend WithEvents Label6 As TELLERA.Common.Controls.Label
  Friend WithEvents timOpen As TELLERA.Common.Controls.TimeDropDown
  Friend WithEvents Label7 As TELLERA.Common.Controls.Label
  Friend WithEvents timClose As TELLERA.Common.Controls.TimeDropDown
  Friend WithEvents chkClosedAllDay As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName1 As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName2 As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName3 As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName4 As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName5 As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName6 As TELLERA.Common.Controls.CheckBox
  Friend WithEvents chkDayName7 As TELLERA.Common.Controls.CheckBox
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.Label5 = New TELLERA.Common.Controls.Label()
    Me.btnOK = New TELLERA.Common.Controls.Button()
    Me.btnCancel = New TELLERA.Common.Controls.Button()
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.Label2 = New TELLERA.Common.Controls.Label()
    Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown()
    Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown()
    Me.Label4 = New TELLERA.Common.Controls.Label()
    Me.Label3 = New TELLERA.Common.Controls.Label()
    Me.timOpen = New TELLERA.Common.Controls.TimeDropDown()
    Me.Label6 = New TELLERA.Common.Controls.Label()
    Me.Label7 = New TELLERA.Common.Controls.Label()
    Me.timClose = New TELLERA.Common.Controls.TimeDropDown()
    Me.chkClosedAllDay = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName1 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName2 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName3 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName4 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName5 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName6 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkDayName7 = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.SuspendLayout()
    '
    'Label5
    '
    Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label5.Location = New System.Drawing.Point(8, 272)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(354, 2)
    Me.Label5.TabIndex = 32
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Standard
    Me.btnOK.Location = New System.Drawing.Point(208, 280)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 12
    Me.btnOK.Text = "&OK"
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
    Me.btnCancel.Location = New System.Drawing.Point(288, 280)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 13
    Me.btnCancel.Text = "&Cancel"
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(8, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(64, 20)
    Me.Label1.TabIndex = 35
    Me.Label1.Text = "Start Date:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(8, 32)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(64, 20)
    Me.Label2.TabIndex = 36
    Me.Label2.Text = "End Date:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'calDateStart
    '
    Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
    Me.calDateStart.BuildingID = 0
    Me.calDateStart.DateFormat = Nothing
    Me.calDateStart.DateSelected = New Date(0)
    Me.calDateStart.Location = New System.Drawing.Point(72, 8)
    Me.calDateStart.Name = "calDateStart"
    Me.calDateStart.Size = New System.Drawing.Size(96, 20)
    Me.calDateStart.TabIndex = 0
    '
    'calDateEnd
    '
    Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
    Me.calDateEnd.BuildingID = 0
    Me.calDateEnd.DateFormat = Nothing
    Me.calDateEnd.DateSelected = New Date(0)
    Me.calDateEnd.Location = New System.Drawing.Point(72, 32)
    Me.calDateEnd.Name = "calDateEnd"
    Me.calDateEnd.Size = New System.Drawing.Size(96, 20)
    Me.calDateEnd.TabIndex = 1
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label4.Location = New System.Drawing.Point(32, 76)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(93, 13)
    Me.Label4.TabIndex = 40
    Me.Label4.Text = "Days of the Week"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label3
    '
    Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label3.Location = New System.Drawing.Point(8, 84)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(160, 2)
    Me.Label3.TabIndex = 39
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'timOpen
    '
    Me.timOpen.BackColor = System.Drawing.SystemColors.Control
    Me.timOpen.DefaultTime = New Date(0)
    Me.timOpen.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
    Me.timOpen.Location = New System.Drawing.Point(272, 8)
    Me.timOpen.LockTimeSelection = False
    Me.timOpen.Name = "timOpen"
    Me.timOpen.Size = New System.Drawing.Size(88, 20)
    Me.timOpen.TabIndex = 2
    Me.timOpen.TimeFormat = Nothing
    Me.timOpen.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.IntervalsOf30
    Me.timOpen.TimeSelected = New Date(0)
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(184, 8)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(88, 20)
    Me.Label6.TabIndex = 42
    Me.Label6.Text = "Open:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label7
    '
    Me.Label7.Location = New System.Drawing.Point(184, 32)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(88, 20)
    Me.Label7.TabIndex = 44
    Me.Label7.Text = "Close:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'timClose
    '
    Me.timClose.BackColor = System.Drawing.SystemColors.Control
    Me.timClose.DefaultTime = New Date(0)
    Me.timClose.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
    Me.timClose.Location = New System.Drawing.Point(272, 32)
    Me.timClose.LockTimeSelection = False
    Me.timClose.Name = "timClose"
    Me.timClose.Size = New System.Drawing.Size(88, 20)
    Me.timClose.TabIndex = 3
    Me.timClose.TimeFormat = Nothing
    Me.timClose.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.IntervalsOf30
    Me.timClose.TimeSelected = New Date(0)
    '
    'chkClosedAllDay
    '
    Me.chkClosedAllDay.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkClosedAllDay.Location = New System.Drawing.Point(184, 56)
    Me.chkClosedAllDay.Name = "chkClosedAllDay"
    Me.chkClosedAllDay.Size = New System.Drawing.Size(104, 24)
    Me.chkClosedAllDay.TabIndex = 4
    Me.chkClosedAllDay.Text = "Closed All Day:"
    '
    'chkDayName1
    '
    Me.chkDayName1.Location = New System.Drawing.Point(32, 100)
    Me.chkDayName1.Name = "chkDayName1"
    Me.chkDayName1.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName1.TabIndex = 5
    Me.chkDayName1.Text = "Sunday"
    '
    'chkDayName2
    '
    Me.chkDayName2.Location = New System.Drawing.Point(32, 124)
    Me.chkDayName2.Name = "chkDayName2"
    Me.chkDayName2.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName2.TabIndex = 6
    Me.chkDayName2.Text = "Monday"
    '
    'chkDayName3
    '
    Me.chkDayName3.Location = New System.Drawing.Point(32, 148)
    Me.chkDayName3.Name = "chkDayName3"
    Me.chkDayName3.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName3.TabIndex = 7
    Me.chkDayName3.Text = "Tuesday"
    '
    'chkDayName4
    '
    Me.chkDayName4.Location = New System.Drawing.Point(32, 172)
    Me.chkDayName4.Name = "chkDayName4"
    Me.chkDayName4.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName4.TabIndex = 8
    Me.chkDayName4.Text = "Wednesday"
    '
    'chkDayName5
    '
    Me.chkDayName5.Location = New System.Drawing.Point(32, 196)
    Me.chkDayName5.Name = "chkDayName5"
    Me.chkDayName5.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName5.TabIndex = 9
    Me.chkDayName5.Text = "Thursday"
    '
    'chkDayName6
    '
    Me.chkDayName6.Location = New System.Drawing.Point(32, 220)
    Me.chkDayName6.Name = "chkDayName6"
    Me.chkDayName6.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName6.TabIndex = 10
    Me.chkDayName6.Text = "Friday"
    '
    'chkDayName7
    '
    Me.chkDayName7.Location = New System.Drawing.Point(32, 244)
    Me.chkDayName7.Name = "chkDayName7"
    Me.chkDayName7.Size = New System.Drawing.Size(116, 24)
    Me.chkDayName7.TabIndex = 11
    Me.chkDayName7.Text = "Saturday"
    '
    'frmBuildingHours
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(368, 310)
    Me.ControlBox = False
    Me.Controls.Add(Me.chkDayName7)
    Me.Controls.Add(Me.chkDayName6)
    Me.Controls.Add(Me.chkDayName5)
    Me.Controls.Add(Me.chkDayName4)
    Me.Controls.Add(Me.chkDayName3)
    Me.Controls.Add(Me.chkDayName2)
    Me.Controls.Add(Me.chkDayName1)
    Me.Controls.Add(Me.chkClosedAllDay)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.timClose)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.timOpen)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.calDateEnd)
    Me.Controls.Add(Me.calDateStart)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.Label5)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(376, 344)
    Me.Name = "frmBuildingHours"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Building Hours"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
End Class
