<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRemindersCommentsDetails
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
    Me.pnlRemindersComments = New System.Windows.Forms.Panel()
    Me.pnlNotes = New System.Windows.Forms.Panel()
    Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
    Me.lblNotes = New TELLERA.Common.Controls.Label()
    Me.pnlReminder = New System.Windows.Forms.Panel()
    Me.cboResponsibleUser = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label2 = New TELLERA.Common.Controls.Label()
    Me.lblDateDue = New TELLERA.Common.Controls.Label()
    Me.calDateDue = New TELLERA.Common.Controls.CalendarDropDown()
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.btnOK = New TELLERA.Common.Controls.Button()
    Me.btnCancel = New TELLERA.Common.Controls.Button()
    Me.pnlRemindersComments.SuspendLayout()
    Me.pnlNotes.SuspendLayout()
    Me.pnlReminder.SuspendLayout()
    Me.SuspendLayout()
    '
    'pnlRemindersComments
    '
    Me.pnlRemindersComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
          Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlRemindersComments.Controls.Add(Me.pnlNotes)
    Me.pnlRemindersComments.Controls.Add(Me.pnlReminder)
    Me.pnlRemindersComments.Location = New System.Drawing.Point(3, 3)
    Me.pnlRemindersComments.Name = "pnlRemindersComments"
    Me.pnlRemindersComments.Size = New System.Drawing.Size(599, 332)
    Me.pnlRemindersComments.TabIndex = 0
    '
    'pnlNotes
    '
    Me.pnlNotes.Controls.Add(Me.txtNotes)
    Me.pnlNotes.Controls.Add(Me.lblNotes)
    Me.pnlNotes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlNotes.Location = New System.Drawing.Point(0, 64)
    Me.pnlNotes.Name = "pnlNotes"
    Me.pnlNotes.Size = New System.Drawing.Size(599, 268)
    Me.pnlNotes.TabIndex = 1
    '
    'txtNotes
    '
    Me.txtNotes.AcceptsReturn = True
    Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
          Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtNotes.Location = New System.Drawing.Point(109, 3)
    Me.txtNotes.Multiline = True
    Me.txtNotes.Name = "txtNotes"
    Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
    Me.txtNotes.Size = New System.Drawing.Size(487, 262)
    Me.txtNotes.TabIndex = 20
    Me.txtNotes.Tag = "Notes"
    '
    'lblNotes
    '
    Me.lblNotes.AutoEllipsis = True
    Me.lblNotes.Location = New System.Drawing.Point(3, 3)
    Me.lblNotes.Name = "lblNotes"
    Me.lblNotes.Size = New System.Drawing.Size(100, 23)
    Me.lblNotes.TabIndex = 21
    Me.lblNotes.Text = "Notes:"
    Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlReminder
    '
    Me.pnlReminder.Controls.Add(Me.cboResponsibleUser)
    Me.pnlReminder.Controls.Add(Me.Label2)
    Me.pnlReminder.Controls.Add(Me.lblDateDue)
    Me.pnlReminder.Controls.Add(Me.calDateDue)
    Me.pnlReminder.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlReminder.Location = New System.Drawing.Point(0, 0)
    Me.pnlReminder.Name = "pnlReminder"
    Me.pnlReminder.Size = New System.Drawing.Size(599, 64)
    Me.pnlReminder.TabIndex = 0
    '
    'cboResponsibleUser
    '
    Me.cboResponsibleUser.DisplayMember = "Description"
    Me.cboResponsibleUser.InitialValueIsNothing = False
    Me.cboResponsibleUser.Location = New System.Drawing.Point(109, 9)
    Me.cboResponsibleUser.Name = "cboResponsibleUser"
    Me.cboResponsibleUser.PreventDropDown = False
    Me.cboResponsibleUser.SelectNothingFlag = False
    Me.cboResponsibleUser.Size = New System.Drawing.Size(188, 21)
    Me.cboResponsibleUser.TabIndex = 19
    Me.cboResponsibleUser.Tag = "ResponsibleUserID"
    Me.cboResponsibleUser.ValueMember = "ID"
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.Location = New System.Drawing.Point(3, 8)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(100, 20)
    Me.Label2.TabIndex = 22
    Me.Label2.Text = "Responsible User:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblDateDue
    '
    Me.lblDateDue.AutoEllipsis = True
    Me.lblDateDue.Location = New System.Drawing.Point(3, 36)
    Me.lblDateDue.Name = "lblDateDue"
    Me.lblDateDue.Size = New System.Drawing.Size(100, 20)
    Me.lblDateDue.TabIndex = 21
    Me.lblDateDue.Text = "Date Due:"
    Me.lblDateDue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'calDateDue
    '
    Me.calDateDue.BackColor = System.Drawing.SystemColors.Control
    Me.calDateDue.BuildingID = 0
    Me.calDateDue.DateFormat = Nothing
    Me.calDateDue.DateSelected = New Date(CType(0, Long))
    Me.calDateDue.Location = New System.Drawing.Point(109, 37)
    Me.calDateDue.Name = "calDateDue"
    Me.calDateDue.Size = New System.Drawing.Size(104, 20)
    Me.calDateDue.TabIndex = 20
    Me.calDateDue.Tag = "DateDue"
    '
    'Label1
    '
    Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
          Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoEllipsis = True
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label1.Location = New System.Drawing.Point(8, 338)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(598, 2)
    Me.Label1.TabIndex = 7
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.AutoEllipsis = True
    Me.btnOK.Location = New System.Drawing.Point(446, 347)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 1
    Me.btnOK.Text = "&OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.AutoEllipsis = True
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(527, 347)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 2
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'frmAddRemindersCommentsDetails
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(605, 373)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.pnlRemindersComments)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.Name = "frmAddRemindersCommentsDetails"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Details"
    Me.pnlRemindersComments.ResumeLayout(False)
    Me.pnlNotes.ResumeLayout(False)
    Me.pnlNotes.PerformLayout()
    Me.pnlReminder.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents pnlRemindersComments As System.Windows.Forms.Panel
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents btnOK As TELLERA.Common.Controls.Button
  Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
  Friend WithEvents pnlNotes As System.Windows.Forms.Panel
  Friend WithEvents pnlReminder As System.Windows.Forms.Panel
  Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
  Friend WithEvents cboResponsibleUser As TELLERA.Common.Controls.ComboBox
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents lblDateDue As TELLERA.Common.Controls.Label
  Friend WithEvents calDateDue As TELLERA.Common.Controls.CalendarDropDown
End Class
