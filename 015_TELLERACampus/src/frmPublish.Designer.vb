<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPublish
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPublish))
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.btnPublish = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.txtActiveScenario = New System.Windows.Forms.TextBox()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.cboReservationSource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.cboConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.cboOverrideConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.cboCrossListConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.gbDomain = New System.Windows.Forms.GroupBox()
        Me.txtRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.btnSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtDomain = New System.Windows.Forms.TextBox()
        Me.txtTerm = New System.Windows.Forms.TextBox()
        Me.chkOverrideExistingBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblNotificationMode = New TELLERA.Common.Controls.Label()
        Me.cboNotificationMode = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.gbDomain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(9, 15)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(207, 18)
        Me.lblDomain.TabIndex = 119
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPublish
        '
        Me.btnPublish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPublish.AutoEllipsis = True
        Me.btnPublish.Location = New System.Drawing.Point(307, 339)
        Me.btnPublish.Name = "btnPublish"
        Me.btnPublish.Size = New System.Drawing.Size(75, 23)
        Me.btnPublish.TabIndex = 11
        Me.btnPublish.Text = "&Publish"
        Me.btnPublish.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(388, 339)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtActiveScenario
        '
        Me.txtActiveScenario.Location = New System.Drawing.Point(229, 66)
        Me.txtActiveScenario.Name = "txtActiveScenario"
        Me.txtActiveScenario.ReadOnly = True
        Me.txtActiveScenario.Size = New System.Drawing.Size(196, 20)
        Me.txtActiveScenario.TabIndex = 2
        '
        'txtDescription
        '
        Me.txtDescription.AcceptsReturn = True
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(232, 12)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(371, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(4, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 13)
        Me.Label17.TabIndex = 142
        Me.Label17.Text = "Reservation Source:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReservationSource
        '
        Me.cboReservationSource.DisplayMember = "Description"
        Me.cboReservationSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboReservationSource.FormattingEnabled = True
        Me.cboReservationSource.InitialValueIsNothing = False
        Me.cboReservationSource.Location = New System.Drawing.Point(224, 19)
        Me.cboReservationSource.Name = "cboReservationSource"
        Me.cboReservationSource.PreventDropDown = False
        Me.cboReservationSource.SelectNothingFlag = False
        Me.cboReservationSource.Size = New System.Drawing.Size(196, 21)
        Me.cboReservationSource.TabIndex = 4
        Me.cboReservationSource.Tag = "ReservationSourceID"
        Me.cboReservationSource.ValueMember = "ID"

        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(9, 118)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(144, 20)
        Me.Label19.TabIndex = 140
        Me.Label19.Text = "Conflict Status:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboConflictStatus
        '
        Me.cboConflictStatus.DisplayMember = "Description"
        Me.cboConflictStatus.InitialValueIsNothing = False
        Me.cboConflictStatus.Location = New System.Drawing.Point(229, 119)
        Me.cboConflictStatus.Name = "cboConflictStatus"
        Me.cboConflictStatus.PreventDropDown = False
        Me.cboConflictStatus.SelectNothingFlag = False
        Me.cboConflictStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboConflictStatus.TabIndex = 4
        Me.cboConflictStatus.Tag = "ConflictStatusID"
        Me.cboConflictStatus.ValueMember = "ID"

        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(9, 206)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(121, 13)
        Me.Label20.TabIndex = 139
        Me.Label20.Text = "Override Conflict Status:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOverrideConflictStatus
        '
        Me.cboOverrideConflictStatus.DisplayMember = "Description"
        Me.cboOverrideConflictStatus.InitialValueIsNothing = False
        Me.cboOverrideConflictStatus.Location = New System.Drawing.Point(229, 203)
        Me.cboOverrideConflictStatus.Name = "cboOverrideConflictStatus"
        Me.cboOverrideConflictStatus.PreventDropDown = False
        Me.cboOverrideConflictStatus.SelectNothingFlag = False
        Me.cboOverrideConflictStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboOverrideConflictStatus.TabIndex = 7
        Me.cboOverrideConflictStatus.Tag = "OverrideConflictStatusID"
        Me.cboOverrideConflictStatus.ValueMember = "ID"

        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.AutoSize = True
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(9, 149)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 13)
        Me.Label21.TabIndex = 138
        Me.Label21.Text = "Cross List Status:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCrossListConflictStatus
        '
        Me.cboCrossListConflictStatus.DisplayMember = "Description"
        Me.cboCrossListConflictStatus.InitialValueIsNothing = False
        Me.cboCrossListConflictStatus.Location = New System.Drawing.Point(229, 146)
        Me.cboCrossListConflictStatus.Name = "cboCrossListConflictStatus"
        Me.cboCrossListConflictStatus.PreventDropDown = False
        Me.cboCrossListConflictStatus.SelectNothingFlag = False
        Me.cboCrossListConflictStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboCrossListConflictStatus.TabIndex = 5
        Me.cboCrossListConflictStatus.Tag = "CrossListStatusID"
        Me.cboCrossListConflictStatus.ValueMember = "ID"

        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(229, 92)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboStatus.TabIndex = 3
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"

        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(9, 95)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 137
        Me.Label22.Text = "Status:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbDomain
        '
        Me.gbDomain.Controls.Add(Me.txtRoomDescription)
        Me.gbDomain.Controls.Add(Me.lblRoom)
        Me.gbDomain.Controls.Add(Me.btnSearchRoom)
        Me.gbDomain.Controls.Add(Me.cboReservationSource)
        Me.gbDomain.Controls.Add(Me.Label17)
        Me.gbDomain.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDomain.Location = New System.Drawing.Point(5, 257)
        Me.gbDomain.Name = "gbDomain"
        Me.gbDomain.Size = New System.Drawing.Size(458, 76)
        Me.gbDomain.TabIndex = 9
        Me.gbDomain.TabStop = False
        Me.gbDomain.Text = "Domain Settings"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoomDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRoomDescription.Location = New System.Drawing.Point(224, 46)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.ReadOnly = True
        Me.txtRoomDescription.Size = New System.Drawing.Size(196, 20)
        Me.txtRoomDescription.TabIndex = 5
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(4, 45)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(207, 20)
        Me.lblRoom.TabIndex = 149
        Me.lblRoom.Text = "Room for Unassigned Courses:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearchRoom
        '
        Me.btnSearchRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSearchRoom.Image = CType(resources.GetObject("btnSearchRoom.Image"), System.Drawing.Image)
        Me.btnSearchRoom.Location = New System.Drawing.Point(424, 46)
        Me.btnSearchRoom.Name = "btnSearchRoom"
        Me.btnSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchRoom.TabIndex = 6

        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(9, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "Scenario:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(9, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Term:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDomain
        '
        Me.txtDomain.Location = New System.Drawing.Point(229, 15)
        Me.txtDomain.Name = "txtDomain"
        Me.txtDomain.ReadOnly = True
        Me.txtDomain.Size = New System.Drawing.Size(196, 20)
        Me.txtDomain.TabIndex = 0
        '
        'txtTerm
        '
        Me.txtTerm.Location = New System.Drawing.Point(229, 41)
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.ReadOnly = True
        Me.txtTerm.Size = New System.Drawing.Size(196, 20)
        Me.txtTerm.TabIndex = 1
        '
        'chkOverrideExistingBookings
        '
        Me.chkOverrideExistingBookings.AutoEllipsis = True
        Me.chkOverrideExistingBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOverrideExistingBookings.Location = New System.Drawing.Point(7, 173)
        Me.chkOverrideExistingBookings.Name = "chkOverrideExistingBookings"
        Me.chkOverrideExistingBookings.Size = New System.Drawing.Size(238, 24)
        Me.chkOverrideExistingBookings.TabIndex = 6
        Me.chkOverrideExistingBookings.Text = "Override Existing Bookings:"
        Me.chkOverrideExistingBookings.UseVisualStyleBackColor = True
        '
        'lblNotificationMode
        '
        Me.lblNotificationMode.AutoEllipsis = True
        Me.lblNotificationMode.AutoSize = True
        Me.lblNotificationMode.HighlightBorder = False
        Me.lblNotificationMode.Location = New System.Drawing.Point(9, 233)
        Me.lblNotificationMode.Name = "lblNotificationMode"
        Me.lblNotificationMode.Size = New System.Drawing.Size(93, 13)
        Me.lblNotificationMode.TabIndex = 142
        Me.lblNotificationMode.Text = "Notification Mode:"
        Me.lblNotificationMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNotificationMode
        '
        Me.cboNotificationMode.DisplayMember = "Description"
        Me.cboNotificationMode.InitialValueIsNothing = False
        Me.cboNotificationMode.Location = New System.Drawing.Point(229, 230)
        Me.cboNotificationMode.Name = "cboNotificationMode"
        Me.cboNotificationMode.PreventDropDown = False
        Me.cboNotificationMode.SelectNothingFlag = False
        Me.cboNotificationMode.Size = New System.Drawing.Size(196, 21)
        Me.cboNotificationMode.TabIndex = 8
        Me.cboNotificationMode.Tag = "NotificationMode"
        Me.cboNotificationMode.ValueMember = "ID"

        '
        'frmPublish
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(466, 365)
        Me.Controls.Add(Me.lblNotificationMode)
        Me.Controls.Add(Me.cboNotificationMode)
        Me.Controls.Add(Me.chkOverrideExistingBookings)
        Me.Controls.Add(Me.txtTerm)
        Me.Controls.Add(Me.txtDomain)
        Me.Controls.Add(Me.gbDomain)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cboConflictStatus)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cboOverrideConflictStatus)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cboCrossListConflictStatus)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtActiveScenario)
        Me.Controls.Add(Me.btnPublish)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblDomain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(482, 404)
        Me.Name = "frmPublish"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Publish Term"
        Me.gbDomain.ResumeLayout(False)
        Me.gbDomain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents btnPublish As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents txtActiveScenario As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents cboReservationSource As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents cboConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents cboOverrideConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCrossListConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents gbDomain As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents btnSearchRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtDomain As System.Windows.Forms.TextBox
    Friend WithEvents txtTerm As System.Windows.Forms.TextBox
    Friend WithEvents chkOverrideExistingBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblNotificationMode As TELLERA.Common.Controls.Label
    Friend WithEvents cboNotificationMode As TELLERA.Common.Controls.ComboBox
End Class
