Partial Class frmStatusEdit
    Inherits Common.BaseObjects.EditForm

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

    Friend WithEvents tabStatus As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents clrStatus As System.Windows.Forms.ColorDialog
    Friend WithEvents Label4 As Common.Controls.Label
    Friend WithEvents lblReserationColor As Common.Controls.Label
    Friend WithEvents lblEventColor As Common.Controls.Label
    Friend WithEvents Label6 As Common.Controls.Label
    Friend WithEvents btnReservationColor As Common.Controls.Button
    Friend WithEvents btnEventColor As Common.Controls.Button
    Friend WithEvents btnDefaultReservationColor As Common.Controls.Button
    Friend WithEvents btnDefaultEventColor As Common.Controls.Button
    Friend WithEvents cboStatusType As Common.Controls.ComboBox
    Friend WithEvents chkReconfirmDate As Common.Controls.CheckBox
    Friend WithEvents chkCommitInventory As Common.Controls.CheckBox
    Friend WithEvents chkDisplayOnWeb As Common.Controls.CheckBox
    Friend WithEvents chkAllowWebEdit As Common.Controls.CheckBox
    Friend WithEvents lblStatusType As Common.Controls.Label
    Friend WithEvents chkAllowServiceEdit As Common.Controls.CheckBox
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents pnlColors As System.Windows.Forms.Panel
    Friend WithEvents chkAllowBookingCancel As Common.Controls.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabStatus = New System.Windows.Forms.TabPage
        Me.pnlColors = New System.Windows.Forms.Panel
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.lblReserationColor = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.lblEventColor = New TELLERA.Common.Controls.Label
        Me.btnReservationColor = New TELLERA.Common.Controls.Button
        Me.btnDefaultReservationColor = New TELLERA.Common.Controls.Button
        Me.btnEventColor = New TELLERA.Common.Controls.Button
        Me.btnDefaultEventColor = New TELLERA.Common.Controls.Button
        Me.gbVirtual = New System.Windows.Forms.GroupBox
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAllowBookingCancel = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAllowWebEdit = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAllowServiceEdit = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCommitInventory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReconfirmDate = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboStatusType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblStatusType = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.clrStatus = New System.Windows.Forms.ColorDialog
        Me.tabItem.SuspendLayout()
        Me.tabStatus.SuspendLayout()
        Me.pnlColors.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabStatus)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(424, 324)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(357, 340)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(274, 340)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(376, 294)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 340)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(202, 340)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabStatus
        '
        Me.tabStatus.Controls.Add(Me.pnlColors)
        Me.tabStatus.Controls.Add(Me.gbVirtual)
        Me.tabStatus.Controls.Add(Me.chkCommitInventory)
        Me.tabStatus.Controls.Add(Me.chkReconfirmDate)
        Me.tabStatus.Controls.Add(Me.cboStatusType)
        Me.tabStatus.Controls.Add(Me.lblStatusType)
        Me.tabStatus.Controls.Add(Me.Label1)
        Me.tabStatus.Controls.Add(Me.txtDescription)
        Me.tabStatus.Location = New System.Drawing.Point(4, 22)
        Me.tabStatus.Name = "tabStatus"
        Me.tabStatus.Size = New System.Drawing.Size(416, 298)
        Me.tabStatus.TabIndex = 2
        Me.tabStatus.Text = "Status"
        '
        'pnlColors
        '
        Me.pnlColors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlColors.Controls.Add(Me.Label4)
        Me.pnlColors.Controls.Add(Me.lblReserationColor)
        Me.pnlColors.Controls.Add(Me.Label6)
        Me.pnlColors.Controls.Add(Me.lblEventColor)
        Me.pnlColors.Controls.Add(Me.btnReservationColor)
        Me.pnlColors.Controls.Add(Me.btnDefaultReservationColor)
        Me.pnlColors.Controls.Add(Me.btnEventColor)
        Me.pnlColors.Controls.Add(Me.btnDefaultEventColor)
        Me.pnlColors.Location = New System.Drawing.Point(7, 63)
        Me.pnlColors.Name = "pnlColors"
        Me.pnlColors.Size = New System.Drawing.Size(270, 56)
        Me.pnlColors.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 20)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Reserved Color:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReserationColor
        '
        Me.lblReserationColor.AutoEllipsis = True
        Me.lblReserationColor.BackColor = System.Drawing.Color.Black
        Me.lblReserationColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReserationColor.HighlightBorder = False
        Me.lblReserationColor.Location = New System.Drawing.Point(152, 0)
        Me.lblReserationColor.Name = "lblReserationColor"
        Me.lblReserationColor.Size = New System.Drawing.Size(100, 20)
        Me.lblReserationColor.TabIndex = 0
        Me.lblReserationColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(3, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 20)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Event Color:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventColor
        '
        Me.lblEventColor.AutoEllipsis = True
        Me.lblEventColor.BackColor = System.Drawing.Color.Black
        Me.lblEventColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEventColor.HighlightBorder = False
        Me.lblEventColor.Location = New System.Drawing.Point(152, 28)
        Me.lblEventColor.Name = "lblEventColor"
        Me.lblEventColor.Size = New System.Drawing.Size(100, 20)
        Me.lblEventColor.TabIndex = 3
        Me.lblEventColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReservationColor
        '
        Me.btnReservationColor.AutoEllipsis = True
        Me.btnReservationColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReservationColor.Location = New System.Drawing.Point(256, 0)
        Me.btnReservationColor.Name = "btnReservationColor"
        Me.btnReservationColor.Size = New System.Drawing.Size(24, 20)
        Me.btnReservationColor.TabIndex = 1
        Me.btnReservationColor.Text = "..."
        '
        'btnDefaultReservationColor
        '
        Me.btnDefaultReservationColor.AutoEllipsis = True
        Me.btnDefaultReservationColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultReservationColor.Location = New System.Drawing.Point(288, 0)
        Me.btnDefaultReservationColor.Name = "btnDefaultReservationColor"
        Me.btnDefaultReservationColor.Size = New System.Drawing.Size(53, 20)
        Me.btnDefaultReservationColor.TabIndex = 2
        Me.btnDefaultReservationColor.Text = "Default"
        '
        'btnEventColor
        '
        Me.btnEventColor.AutoEllipsis = True
        Me.btnEventColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventColor.Location = New System.Drawing.Point(256, 28)
        Me.btnEventColor.Name = "btnEventColor"
        Me.btnEventColor.Size = New System.Drawing.Size(24, 20)
        Me.btnEventColor.TabIndex = 4
        Me.btnEventColor.Text = "..."
        '
        'btnDefaultEventColor
        '
        Me.btnDefaultEventColor.AutoEllipsis = True
        Me.btnDefaultEventColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultEventColor.Location = New System.Drawing.Point(288, 28)
        Me.btnDefaultEventColor.Name = "btnDefaultEventColor"
        Me.btnDefaultEventColor.Size = New System.Drawing.Size(53, 20)
        Me.btnDefaultEventColor.TabIndex = 5
        Me.btnDefaultEventColor.Text = "Default"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.Controls.Add(Me.chkAllowBookingCancel)
        Me.gbVirtual.Controls.Add(Me.chkAllowWebEdit)
        Me.gbVirtual.Controls.Add(Me.chkAllowServiceEdit)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(4, 174)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(273, 120)
        Me.gbVirtual.TabIndex = 5
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(3, 19)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(168, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'chkAllowBookingCancel
        '
        Me.chkAllowBookingCancel.AutoEllipsis = True
        Me.chkAllowBookingCancel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowBookingCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowBookingCancel.Location = New System.Drawing.Point(3, 91)
        Me.chkAllowBookingCancel.Name = "chkAllowBookingCancel"
        Me.chkAllowBookingCancel.Size = New System.Drawing.Size(168, 24)
        Me.chkAllowBookingCancel.TabIndex = 3
        Me.chkAllowBookingCancel.Text = "Allow Booking Cancellation:"
        '
        'chkAllowWebEdit
        '
        Me.chkAllowWebEdit.AutoEllipsis = True
        Me.chkAllowWebEdit.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowWebEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowWebEdit.Location = New System.Drawing.Point(3, 43)
        Me.chkAllowWebEdit.Name = "chkAllowWebEdit"
        Me.chkAllowWebEdit.Size = New System.Drawing.Size(168, 24)
        Me.chkAllowWebEdit.TabIndex = 1
        Me.chkAllowWebEdit.Text = "Allow Booking Edit:"
        '
        'chkAllowServiceEdit
        '
        Me.chkAllowServiceEdit.AutoEllipsis = True
        Me.chkAllowServiceEdit.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowServiceEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowServiceEdit.Location = New System.Drawing.Point(3, 67)
        Me.chkAllowServiceEdit.Name = "chkAllowServiceEdit"
        Me.chkAllowServiceEdit.Size = New System.Drawing.Size(168, 24)
        Me.chkAllowServiceEdit.TabIndex = 2
        Me.chkAllowServiceEdit.Text = "Allow Service Edit:"
        '
        'chkCommitInventory
        '
        Me.chkCommitInventory.AutoEllipsis = True
        Me.chkCommitInventory.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCommitInventory.Location = New System.Drawing.Point(7, 144)
        Me.chkCommitInventory.Name = "chkCommitInventory"
        Me.chkCommitInventory.Size = New System.Drawing.Size(168, 24)
        Me.chkCommitInventory.TabIndex = 4
        Me.chkCommitInventory.Text = "Commits Inventory:"
        '
        'chkReconfirmDate
        '
        Me.chkReconfirmDate.AutoEllipsis = True
        Me.chkReconfirmDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReconfirmDate.Location = New System.Drawing.Point(7, 120)
        Me.chkReconfirmDate.Name = "chkReconfirmDate"
        Me.chkReconfirmDate.Size = New System.Drawing.Size(168, 24)
        Me.chkReconfirmDate.TabIndex = 3
        Me.chkReconfirmDate.Text = "Reconfirm Date:"
        '
        'cboStatusType
        '
        Me.cboStatusType.DisplayMember = "Description"
        Me.cboStatusType.InitialValueIsNothing = False
        Me.cboStatusType.Location = New System.Drawing.Point(159, 36)
        Me.cboStatusType.Name = "cboStatusType"
        Me.cboStatusType.PreventDropDown = False
        Me.cboStatusType.SelectNothingFlag = False
        Me.cboStatusType.Size = New System.Drawing.Size(189, 21)
        Me.cboStatusType.TabIndex = 1
        Me.cboStatusType.Tag = "StatusTypeID"
        Me.cboStatusType.ValueMember = "ID"
        '
        'lblStatusType
        '
        Me.lblStatusType.AutoEllipsis = True
        Me.lblStatusType.HighlightBorder = False
        Me.lblStatusType.Location = New System.Drawing.Point(10, 36)
        Me.lblStatusType.Name = "lblStatusType"
        Me.lblStatusType.Size = New System.Drawing.Size(143, 20)
        Me.lblStatusType.TabIndex = 13
        Me.lblStatusType.Text = "Status Type:"
        Me.lblStatusType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Status:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(159, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(189, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmStatusEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(440, 366)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(448, 400)
        Me.Name = "frmStatusEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Status"
        Me.tabItem.ResumeLayout(False)
        Me.tabStatus.ResumeLayout(False)
        Me.tabStatus.PerformLayout()
        Me.pnlColors.ResumeLayout(False)
        Me.gbVirtual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
