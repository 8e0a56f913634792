<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationAttendeeEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents chkInvited As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkExternalAttendee As TELLERA.Common.Controls.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.chkExternalAttendee = New TELLERA.Common.Controls.CheckBox
        Me.chkInvited = New TELLERA.Common.Controls.CheckBox
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Name = "tabItem"
        Me.tabItem.Size = New System.Drawing.Size(380, 157)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(313, 173)
        Me.btnCancel.Name = "btnCancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(230, 173)
        Me.btnOK.Name = "btnOK"
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabAudit.Name = "tabAudit"
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 173)
        Me.chkInactive.Name = "chkInactive"
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(158, 173)
        Me.mnuCheckSpelling.Name = "mnuCheckSpelling"
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkExternalAttendee)
        Me.tabDescription.Controls.Add(Me.chkInvited)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.txtPhone)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtEmailAddress)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtName)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(372, 131)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Attendee"
        '
        'chkExternalAttendee
        '
        Me.chkExternalAttendee.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExternalAttendee.Text = "External:"
        Me.chkExternalAttendee.Checked = False
        Me.chkExternalAttendee.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkExternalAttendee.Location = New System.Drawing.Point(8, 104)
        Me.chkExternalAttendee.Name = "chkExternalAttendee"
        Me.chkExternalAttendee.Size = New System.Drawing.Size(128, 24)
        Me.chkExternalAttendee.TabIndex = 5
        Me.chkExternalAttendee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkExternalAttendee.ThreeState = False
        '
        'chkInvited
        '
        Me.chkInvited.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInvited.Text = "Invited:"
        Me.chkInvited.Checked = False
        Me.chkInvited.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkInvited.Location = New System.Drawing.Point(8, 80)
        Me.chkInvited.Name = "chkInvited"
        Me.chkInvited.Size = New System.Drawing.Size(128, 24)
        Me.chkInvited.TabIndex = 4
        Me.chkInvited.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkInvited.ThreeState = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Phone:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(120, 56)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(244, 20)
        Me.txtPhone.TabIndex = 3
        Me.txtPhone.Tag = "Phone"
        Me.txtPhone.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Email Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(120, 32)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(244, 20)
        Me.txtEmailAddress.TabIndex = 2
        Me.txtEmailAddress.Tag = "EmailAddress"
        Me.txtEmailAddress.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(120, 8)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(244, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Tag = "Name"
        Me.txtName.Text = ""
        '
        'frmReservationAttendeeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(396, 202)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(404, 236)
        Me.Name = "frmReservationAttendeeEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Attendee"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
