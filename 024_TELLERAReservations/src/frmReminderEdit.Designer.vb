<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminderEdit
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
    Friend WithEvents cboReminderType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlTempDescription As System.Windows.Forms.Panel
    Friend WithEvents pnlReminder As System.Windows.Forms.Panel
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents calDateCompleted As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calDateDue As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents cboResponsibleUser As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnGoTo As TELLERA.Common.Controls.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.btnGoTo = New TELLERA.Common.Controls.Button
        Me.pnlReminder = New System.Windows.Forms.Panel
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.cboResponsibleUser = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.calDateCompleted = New TELLERA.Common.Controls.CalendarDropDown
        Me.calDateDue = New TELLERA.Common.Controls.CalendarDropDown
        Me.pnlTempDescription = New System.Windows.Forms.Panel
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.cboReminderType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnView = New TELLERA.Common.Controls.Button
        Me.tabHistory = New System.Windows.Forms.TabPage
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlReminder.SuspendLayout()
        Me.pnlTempDescription.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabHistory)
        Me.tabItem.Size = New System.Drawing.Size(524, 247)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(457, 263)
        Me.btnCancel.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(374, 263)
        Me.btnOK.TabIndex = 0
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 263)
        Me.chkInactive.TabIndex = 2
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(302, 263)
        Me.mnuCheckSpelling.TabIndex = 3
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.btnGoTo)
        Me.tabDescription.Controls.Add(Me.pnlReminder)
        Me.tabDescription.Controls.Add(Me.pnlTempDescription)
        Me.tabDescription.Controls.Add(Me.cboReminderType)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(516, 221)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Reminder"
        '
        'btnGoTo
        '
        Me.btnGoTo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnGoTo.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnGoTo.Location = New System.Drawing.Point(436, 8)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(75, 23)
        Me.btnGoTo.TabIndex = 3
        Me.btnGoTo.Text = "&Go To"
        '
        'pnlReminder
        '
        Me.pnlReminder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlReminder.Controls.Add(Me.txtNotes)
        Me.pnlReminder.Controls.Add(Me.cboResponsibleUser)
        Me.pnlReminder.Controls.Add(Me.Label2)
        Me.pnlReminder.Controls.Add(Me.Label6)
        Me.pnlReminder.Controls.Add(Me.Label5)
        Me.pnlReminder.Controls.Add(Me.Label4)
        Me.pnlReminder.Controls.Add(Me.calDateCompleted)
        Me.pnlReminder.Controls.Add(Me.calDateDue)
        Me.pnlReminder.Enabled = False
        Me.pnlReminder.Location = New System.Drawing.Point(4, 60)
        Me.pnlReminder.Name = "pnlReminder"
        Me.pnlReminder.Size = New System.Drawing.Size(508, 158)
        Me.pnlReminder.TabIndex = 2
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(100, 84)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(404, 70)
        Me.txtNotes.TabIndex = 3
        Me.txtNotes.Tag = "Notes"
        '
        'cboResponsibleUser
        '
        Me.cboResponsibleUser.DisplayMember = "Description"
        Me.cboResponsibleUser.InitialValueIsNothing = False
        Me.cboResponsibleUser.Location = New System.Drawing.Point(100, 0)
        Me.cboResponsibleUser.Name = "cboResponsibleUser"
        Me.cboResponsibleUser.PreventDropDown = False
        Me.cboResponsibleUser.SelectNothingFlag = False
        Me.cboResponsibleUser.Size = New System.Drawing.Size(188, 21)
        Me.cboResponsibleUser.TabIndex = 0
        Me.cboResponsibleUser.Tag = "ResponsibleUserID"
        Me.cboResponsibleUser.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Responsible User:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Notes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Date Completed:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Date Due:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDateCompleted
        '
        Me.calDateCompleted.BackColor = System.Drawing.SystemColors.Control
        Me.calDateCompleted.BuildingID = 0
        Me.calDateCompleted.DateFormat = Nothing
        Me.calDateCompleted.DateSelected = New Date(CType(0, Long))
        Me.calDateCompleted.Location = New System.Drawing.Point(100, 56)
        Me.calDateCompleted.Name = "calDateCompleted"
        Me.calDateCompleted.Size = New System.Drawing.Size(104, 20)
        Me.calDateCompleted.TabIndex = 2
        Me.calDateCompleted.Tag = "DateCompleted"
        '
        'calDateDue
        '
        Me.calDateDue.BackColor = System.Drawing.SystemColors.Control
        Me.calDateDue.BuildingID = 0
        Me.calDateDue.DateFormat = Nothing
        Me.calDateDue.DateSelected = New Date(CType(0, Long))
        Me.calDateDue.Location = New System.Drawing.Point(100, 28)
        Me.calDateDue.Name = "calDateDue"
        Me.calDateDue.Size = New System.Drawing.Size(104, 20)
        Me.calDateDue.TabIndex = 1
        Me.calDateDue.Tag = "DateDue"
        '
        'pnlTempDescription
        '
        Me.pnlTempDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTempDescription.Controls.Add(Me.txtDescription)
        Me.pnlTempDescription.Controls.Add(Me.Label3)
        Me.pnlTempDescription.Enabled = False
        Me.pnlTempDescription.Location = New System.Drawing.Point(4, 32)
        Me.pnlTempDescription.Name = "pnlTempDescription"
        Me.pnlTempDescription.Size = New System.Drawing.Size(508, 28)
        Me.pnlTempDescription.TabIndex = 1
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(100, 4)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(404, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Description:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReminderType
        '
        Me.cboReminderType.DisplayMember = "Description"
        Me.cboReminderType.InitialValueIsNothing = False
        Me.cboReminderType.Location = New System.Drawing.Point(104, 8)
        Me.cboReminderType.Name = "cboReminderType"
        Me.cboReminderType.PreventDropDown = False
        Me.cboReminderType.SelectNothingFlag = False
        Me.cboReminderType.Size = New System.Drawing.Size(188, 21)
        Me.cboReminderType.TabIndex = 0
        Me.cboReminderType.Tag = "TicklerTypeID"
        Me.cboReminderType.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reminder Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnView
        '
        Me.btnView.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnView.Location = New System.Drawing.Point(436, 12)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 1
        Me.btnView.Text = "&View"
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.btnView)
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(516, 221)
        Me.tabHistory.TabIndex = 2
        Me.tabHistory.Text = "History"
        '
        'dgvHistory
        '
        Me.dgvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHistory.ColumnsVisible = 5
        Me.dgvHistory.DateColumns.Add(0)
        Me.dgvHistory.DecimalPlaces = 2
        Me.dgvHistory.Location = New System.Drawing.Point(8, 8)
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Size = New System.Drawing.Size(420, 206)
        Me.dgvHistory.TabIndex = 0
        '
        'frmReminderEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(532, 290)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(540, 324)
        Me.Name = "frmReminderEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reminder"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.pnlReminder.ResumeLayout(False)
        Me.pnlReminder.PerformLayout()
        Me.pnlTempDescription.ResumeLayout(False)
        Me.pnlTempDescription.PerformLayout()
        Me.tabHistory.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
