<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationImportSessionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkOverrideExistingBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblOverrideConflictStatus = New TELLERA.Common.Controls.Label()
        Me.cboOverrideConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboReservationSource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblReservationSource = New TELLERA.Common.Controls.Label()
        Me.lblConflictStatus = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(508, 257)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(441, 273)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(358, 273)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 273)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(286, 273)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkOverrideExistingBookings)
        Me.tabDescription.Controls.Add(Me.lblOverrideConflictStatus)
        Me.tabDescription.Controls.Add(Me.cboOverrideConflictStatus)
        Me.tabDescription.Controls.Add(Me.cboReservationSource)
        Me.tabDescription.Controls.Add(Me.lblReservationSource)
        Me.tabDescription.Controls.Add(Me.lblConflictStatus)
        Me.tabDescription.Controls.Add(Me.cboStatus)
        Me.tabDescription.Controls.Add(Me.cboConflictStatus)
        Me.tabDescription.Controls.Add(Me.cboSetupType)
        Me.tabDescription.Controls.Add(Me.cboEventType)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.Label6)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(500, 231)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Reservation Import Session"
        '
        'chkOverrideExistingBookings
        '
        Me.chkOverrideExistingBookings.AutoEllipsis = True
        Me.chkOverrideExistingBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOverrideExistingBookings.Location = New System.Drawing.Point(9, 142)
        Me.chkOverrideExistingBookings.Name = "chkOverrideExistingBookings"
        Me.chkOverrideExistingBookings.Size = New System.Drawing.Size(164, 24)
        Me.chkOverrideExistingBookings.TabIndex = 5
        Me.chkOverrideExistingBookings.Text = "Override Existing Bookings:"
        '
        'lblOverrideConflictStatus
        '
        Me.lblOverrideConflictStatus.AutoEllipsis = True
        Me.lblOverrideConflictStatus.HighlightBorder = False
        Me.lblOverrideConflictStatus.Location = New System.Drawing.Point(9, 172)
        Me.lblOverrideConflictStatus.Name = "lblOverrideConflictStatus"
        Me.lblOverrideConflictStatus.Size = New System.Drawing.Size(144, 20)
        Me.lblOverrideConflictStatus.TabIndex = 124
        Me.lblOverrideConflictStatus.Text = "Override Conflict Status:"
        Me.lblOverrideConflictStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOverrideConflictStatus
        '
        Me.cboOverrideConflictStatus.DisplayMember = "Description"
        Me.cboOverrideConflictStatus.InitialValueIsNothing = False
        Me.cboOverrideConflictStatus.Location = New System.Drawing.Point(157, 172)
        Me.cboOverrideConflictStatus.Name = "cboOverrideConflictStatus"
        Me.cboOverrideConflictStatus.PreventDropDown = False
        Me.cboOverrideConflictStatus.SelectNothingFlag = False
        Me.cboOverrideConflictStatus.Size = New System.Drawing.Size(172, 21)
        Me.cboOverrideConflictStatus.TabIndex = 6
        Me.cboOverrideConflictStatus.Tag = "OverrideConflictStatusID"
        Me.cboOverrideConflictStatus.ValueMember = "ID"
        '
        'cboReservationSource
        '
        Me.cboReservationSource.DisplayMember = "Description"
        Me.cboReservationSource.InitialValueIsNothing = False
        Me.cboReservationSource.Location = New System.Drawing.Point(157, 199)
        Me.cboReservationSource.Name = "cboReservationSource"
        Me.cboReservationSource.PreventDropDown = False
        Me.cboReservationSource.SelectNothingFlag = False
        Me.cboReservationSource.Size = New System.Drawing.Size(172, 21)
        Me.cboReservationSource.TabIndex = 7
        Me.cboReservationSource.Tag = "ReservationSourceID"
        Me.cboReservationSource.ValueMember = "ID"
        '
        'lblReservationSource
        '
        Me.lblReservationSource.AutoEllipsis = True
        Me.lblReservationSource.HighlightBorder = False
        Me.lblReservationSource.Location = New System.Drawing.Point(9, 199)
        Me.lblReservationSource.Name = "lblReservationSource"
        Me.lblReservationSource.Size = New System.Drawing.Size(144, 20)
        Me.lblReservationSource.TabIndex = 123
        Me.lblReservationSource.Text = "Reservation Source:"
        Me.lblReservationSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConflictStatus
        '
        Me.lblConflictStatus.AutoEllipsis = True
        Me.lblConflictStatus.HighlightBorder = False
        Me.lblConflictStatus.Location = New System.Drawing.Point(9, 115)
        Me.lblConflictStatus.Name = "lblConflictStatus"
        Me.lblConflictStatus.Size = New System.Drawing.Size(144, 20)
        Me.lblConflictStatus.TabIndex = 122
        Me.lblConflictStatus.Text = "Conflict Status:"
        Me.lblConflictStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(157, 88)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(172, 21)
        Me.cboStatus.TabIndex = 3
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'cboConflictStatus
        '
        Me.cboConflictStatus.DisplayMember = "Description"
        Me.cboConflictStatus.InitialValueIsNothing = False
        Me.cboConflictStatus.Location = New System.Drawing.Point(157, 115)
        Me.cboConflictStatus.Name = "cboConflictStatus"
        Me.cboConflictStatus.PreventDropDown = False
        Me.cboConflictStatus.SelectNothingFlag = False
        Me.cboConflictStatus.Size = New System.Drawing.Size(172, 21)
        Me.cboConflictStatus.TabIndex = 4
        Me.cboConflictStatus.Tag = "ConflictStatusID"
        Me.cboConflictStatus.ValueMember = "ID"
        '
        'cboSetupType
        '
        Me.cboSetupType.DisplayMember = "Description"
        Me.cboSetupType.InitialValueIsNothing = False
        Me.cboSetupType.Location = New System.Drawing.Point(157, 61)
        Me.cboSetupType.Name = "cboSetupType"
        Me.cboSetupType.PreventDropDown = False
        Me.cboSetupType.SelectNothingFlag = False
        Me.cboSetupType.Size = New System.Drawing.Size(172, 21)
        Me.cboSetupType.TabIndex = 2
        Me.cboSetupType.Tag = "SetupTypeID"
        Me.cboSetupType.ValueMember = "ID"
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(157, 34)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(172, 21)
        Me.cboEventType.TabIndex = 1
        Me.cboEventType.Tag = "EventTypeID"
        Me.cboEventType.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(9, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 20)
        Me.Label7.TabIndex = 117
        Me.Label7.Text = "Status:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(9, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 20)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "Setup Type:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(9, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 20)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Event Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(156, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(329, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmReservationImportSessionEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(524, 302)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(540, 338)
        Me.Name = "frmReservationImportSessionEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reservation Import Session"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents chkOverrideExistingBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblOverrideConflictStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboOverrideConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboReservationSource As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblReservationSource As TELLERA.Common.Controls.Label
    Friend WithEvents lblConflictStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
End Class
