<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailBookings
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmailBookings))
        Me.pnlEmail = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblLegend = New TELLERA.Common.Controls.Label
        Me.pnlFrom = New System.Windows.Forms.Panel
        Me.rdoDepartment = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUser = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.pnlCC = New System.Windows.Forms.Panel
        Me.chkCCWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlTo = New System.Windows.Forms.Panel
        Me.chkToWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.cboEmailFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboEmailHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.txtSubject = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtBody = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.lblAttachment = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.mnuSpellCheck = New TELLERA.Common.Controls.MenuItem
        Me.Button1 = New TELLERA.Common.Controls.Button
        Me.Label12 = New TELLERA.Common.Controls.Label
        Me.mnuAttachments = New TELLERA.Common.Controls.MenuItem
        Me.Button2 = New TELLERA.Common.Controls.Button
        Me.lblMsg = New TELLERA.Common.Controls.Label
        Me.prgEmail = New System.Windows.Forms.ProgressBar
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnSend = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.opnAttachment = New System.Windows.Forms.OpenFileDialog
        Me.txtBodyHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
        Me.pnlEmail.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlFrom.SuspendLayout()
        Me.pnlCC.SuspendLayout()
        Me.pnlTo.SuspendLayout()
        Me.mnuSpellCheck.SuspendLayout()
        Me.mnuAttachments.SuspendLayout()
        Me.txtBodyHTML.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEmail
        '
        Me.pnlEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlEmail.Controls.Add(Me.txtBodyHTML)
        Me.pnlEmail.Controls.Add(Me.GroupBox1)
        Me.pnlEmail.Controls.Add(Me.pnlFrom)
        Me.pnlEmail.Controls.Add(Me.Label13)
        Me.pnlEmail.Controls.Add(Me.Label11)
        Me.pnlEmail.Controls.Add(Me.pnlCC)
        Me.pnlEmail.Controls.Add(Me.pnlTo)
        Me.pnlEmail.Controls.Add(Me.Label7)
        Me.pnlEmail.Controls.Add(Me.cboEmailFooterMessage)
        Me.pnlEmail.Controls.Add(Me.cboEmailHeaderMessage)
        Me.pnlEmail.Controls.Add(Me.Label8)
        Me.pnlEmail.Controls.Add(Me.Label4)
        Me.pnlEmail.Controls.Add(Me.txtSubject)
        Me.pnlEmail.Controls.Add(Me.txtBody)
        Me.pnlEmail.Controls.Add(Me.Label9)
        Me.pnlEmail.Controls.Add(Me.lblAttachment)
        Me.pnlEmail.Controls.Add(Me.Label6)
        Me.pnlEmail.Controls.Add(Me.Label5)
        Me.pnlEmail.Controls.Add(Me.txtFrom)
        Me.pnlEmail.Controls.Add(Me.Label3)
        Me.pnlEmail.Controls.Add(Me.mnuSpellCheck)
        Me.pnlEmail.Controls.Add(Me.Label12)
        Me.pnlEmail.Controls.Add(Me.mnuAttachments)
        Me.pnlEmail.Location = New System.Drawing.Point(0, 0)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(714, 413)
        Me.pnlEmail.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.lblLegend)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(535, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 114)
        Me.GroupBox1.TabIndex = 105
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Subject Legend"
        '
        'lblLegend
        '
        Me.lblLegend.AutoEllipsis = True
        Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLegend.HighlightBorder = False
        Me.lblLegend.Location = New System.Drawing.Point(3, 16)
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Size = New System.Drawing.Size(170, 95)
        Me.lblLegend.TabIndex = 1
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFrom
        '
        Me.pnlFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFrom.Controls.Add(Me.rdoDepartment)
        Me.pnlFrom.Controls.Add(Me.rdoUser)
        Me.pnlFrom.Location = New System.Drawing.Point(359, 24)
        Me.pnlFrom.Name = "pnlFrom"
        Me.pnlFrom.Size = New System.Drawing.Size(347, 20)
        Me.pnlFrom.TabIndex = 21
        '
        'rdoDepartment
        '
        Me.rdoDepartment.Location = New System.Drawing.Point(68, 0)
        Me.rdoDepartment.Name = "rdoDepartment"
        Me.rdoDepartment.Size = New System.Drawing.Size(92, 20)
        Me.rdoDepartment.TabIndex = 1
        Me.rdoDepartment.Text = "Department"
        '
        'rdoUser
        '
        Me.rdoUser.Location = New System.Drawing.Point(0, 0)
        Me.rdoUser.Name = "rdoUser"
        Me.rdoUser.Size = New System.Drawing.Size(56, 20)
        Me.rdoUser.TabIndex = 0
        Me.rdoUser.Text = "User"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(7, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 20)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "Email CC:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(8, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 20)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Email To:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCC
        '
        Me.pnlCC.Controls.Add(Me.chkCCWebUser)
        Me.pnlCC.Controls.Add(Me.chkCCGroup)
        Me.pnlCC.Controls.Add(Me.chkCCAltContact)
        Me.pnlCC.Controls.Add(Me.chkCCContact)
        Me.pnlCC.Location = New System.Drawing.Point(119, 74)
        Me.pnlCC.Name = "pnlCC"
        Me.pnlCC.Size = New System.Drawing.Size(459, 20)
        Me.pnlCC.TabIndex = 23
        '
        'chkCCWebUser
        '
        Me.chkCCWebUser.AutoEllipsis = True
        Me.chkCCWebUser.Location = New System.Drawing.Point(362, 1)
        Me.chkCCWebUser.Name = "chkCCWebUser"
        Me.chkCCWebUser.Size = New System.Drawing.Size(96, 20)
        Me.chkCCWebUser.TabIndex = 3
        Me.chkCCWebUser.Text = "Everyday User"
        '
        'chkCCGroup
        '
        Me.chkCCGroup.AutoEllipsis = True
        Me.chkCCGroup.Location = New System.Drawing.Point(240, 0)
        Me.chkCCGroup.Name = "chkCCGroup"
        Me.chkCCGroup.Size = New System.Drawing.Size(116, 20)
        Me.chkCCGroup.TabIndex = 2
        Me.chkCCGroup.Text = "Group"
        '
        'chkCCAltContact
        '
        Me.chkCCAltContact.AutoEllipsis = True
        Me.chkCCAltContact.Location = New System.Drawing.Point(120, 0)
        Me.chkCCAltContact.Name = "chkCCAltContact"
        Me.chkCCAltContact.Size = New System.Drawing.Size(116, 20)
        Me.chkCCAltContact.TabIndex = 1
        Me.chkCCAltContact.Text = "Alt Contact"
        '
        'chkCCContact
        '
        Me.chkCCContact.AutoEllipsis = True
        Me.chkCCContact.Location = New System.Drawing.Point(0, 0)
        Me.chkCCContact.Name = "chkCCContact"
        Me.chkCCContact.Size = New System.Drawing.Size(116, 20)
        Me.chkCCContact.TabIndex = 0
        Me.chkCCContact.Text = "Contact"
        '
        'pnlTo
        '
        Me.pnlTo.Controls.Add(Me.chkToWebUser)
        Me.pnlTo.Controls.Add(Me.chkToGroup)
        Me.pnlTo.Controls.Add(Me.chkToAltContact)
        Me.pnlTo.Controls.Add(Me.chkToContact)
        Me.pnlTo.Location = New System.Drawing.Point(119, 50)
        Me.pnlTo.Name = "pnlTo"
        Me.pnlTo.Size = New System.Drawing.Size(459, 20)
        Me.pnlTo.TabIndex = 22
        '
        'chkToWebUser
        '
        Me.chkToWebUser.AutoEllipsis = True
        Me.chkToWebUser.Location = New System.Drawing.Point(362, -2)
        Me.chkToWebUser.Name = "chkToWebUser"
        Me.chkToWebUser.Size = New System.Drawing.Size(96, 20)
        Me.chkToWebUser.TabIndex = 3
        Me.chkToWebUser.Text = "Everyday User"
        '
        'chkToGroup
        '
        Me.chkToGroup.AutoEllipsis = True
        Me.chkToGroup.Location = New System.Drawing.Point(240, 0)
        Me.chkToGroup.Name = "chkToGroup"
        Me.chkToGroup.Size = New System.Drawing.Size(116, 20)
        Me.chkToGroup.TabIndex = 2
        Me.chkToGroup.Text = "Group"
        '
        'chkToAltContact
        '
        Me.chkToAltContact.AutoEllipsis = True
        Me.chkToAltContact.Location = New System.Drawing.Point(120, 0)
        Me.chkToAltContact.Name = "chkToAltContact"
        Me.chkToAltContact.Size = New System.Drawing.Size(116, 20)
        Me.chkToAltContact.TabIndex = 1
        Me.chkToAltContact.Text = "Alt Contact"
        '
        'chkToContact
        '
        Me.chkToContact.AutoEllipsis = True
        Me.chkToContact.Location = New System.Drawing.Point(0, 0)
        Me.chkToContact.Name = "chkToContact"
        Me.chkToContact.Size = New System.Drawing.Size(116, 20)
        Me.chkToContact.TabIndex = 0
        Me.chkToContact.Text = "Contact"
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(0, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(714, 2)
        Me.Label7.TabIndex = 66
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEmailFooterMessage
        '
        Me.cboEmailFooterMessage.DisplayMember = "Description"
        Me.cboEmailFooterMessage.InitialValueIsNothing = False
        Me.cboEmailFooterMessage.Location = New System.Drawing.Point(119, 201)
        Me.cboEmailFooterMessage.Name = "cboEmailFooterMessage"
        Me.cboEmailFooterMessage.PreventDropDown = False
        Me.cboEmailFooterMessage.SelectNothingFlag = False
        Me.cboEmailFooterMessage.Size = New System.Drawing.Size(236, 21)
        Me.cboEmailFooterMessage.TabIndex = 2
        Me.cboEmailFooterMessage.Tag = "EmailFooterMessageID"
        Me.cboEmailFooterMessage.ValueMember = "ID"
        '
        'cboEmailHeaderMessage
        '
        Me.cboEmailHeaderMessage.DisplayMember = "Description"
        Me.cboEmailHeaderMessage.InitialValueIsNothing = False
        Me.cboEmailHeaderMessage.Location = New System.Drawing.Point(119, 174)
        Me.cboEmailHeaderMessage.Name = "cboEmailHeaderMessage"
        Me.cboEmailHeaderMessage.PreventDropDown = False
        Me.cboEmailHeaderMessage.SelectNothingFlag = False
        Me.cboEmailHeaderMessage.Size = New System.Drawing.Size(236, 21)
        Me.cboEmailHeaderMessage.TabIndex = 1
        Me.cboEmailHeaderMessage.Tag = "EmailHeaderMessageID"
        Me.cboEmailHeaderMessage.ValueMember = "ID"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(7, 174)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 20)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Header Message:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(7, 201)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Footer Message:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.Location = New System.Drawing.Point(119, 112)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtSubject.Size = New System.Drawing.Size(410, 20)
        Me.txtSubject.TabIndex = 0
        '
        'txtBody
        '
        Me.txtBody.AcceptsReturn = True
        Me.txtBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBody.Location = New System.Drawing.Point(8, 253)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtBody.Size = New System.Drawing.Size(698, 152)
        Me.txtBody.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(8, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 20)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Attachments:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttachment
        '
        Me.lblAttachment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAttachment.AutoEllipsis = True
        Me.lblAttachment.Enabled = False
        Me.lblAttachment.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAttachment.HighlightBorder = False
        Me.lblAttachment.Location = New System.Drawing.Point(119, 137)
        Me.lblAttachment.Name = "lblAttachment"
        Me.lblAttachment.Size = New System.Drawing.Size(410, 34)
        Me.lblAttachment.TabIndex = 25
        Me.lblAttachment.Text = "No Files Attached"
        Me.lblAttachment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(7, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 20)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Message:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(7, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 20)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Subject:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFrom
        '
        Me.txtFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFrom.Location = New System.Drawing.Point(119, 24)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.txtFrom.Size = New System.Drawing.Size(234, 20)
        Me.txtFrom.TabIndex = 20
        Me.txtFrom.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 20)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "From:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuSpellCheck
        '
        Me.mnuSpellCheck.Controls.Add(Me.Button1)
        Me.mnuSpellCheck.Image = CType(resources.GetObject("mnuSpellCheck.Image"), System.Drawing.Image)
        Me.mnuSpellCheck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuSpellCheck.Location = New System.Drawing.Point(0, 0)
        Me.mnuSpellCheck.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuSpellCheck.MenuText = "Spelling"
        Me.mnuSpellCheck.Name = "mnuSpellCheck"
        Me.mnuSpellCheck.ShowMenuOnMouseMove = False
        Me.mnuSpellCheck.Size = New System.Drawing.Size(64, 19)
        Me.mnuSpellCheck.TabIndex = 64
        Me.mnuSpellCheck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 19)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "Spelling"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(64, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(2, 19)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuAttachments
        '
        Me.mnuAttachments.Controls.Add(Me.Button2)
        Me.mnuAttachments.Image = CType(resources.GetObject("mnuAttachments.Image"), System.Drawing.Image)
        Me.mnuAttachments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuAttachments.Location = New System.Drawing.Point(64, 0)
        Me.mnuAttachments.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuAttachments.MenuText = "Attachments"
        Me.mnuAttachments.Name = "mnuAttachments"
        Me.mnuAttachments.ShowMenuOnMouseMove = False
        Me.mnuAttachments.Size = New System.Drawing.Size(98, 19)
        Me.mnuAttachments.TabIndex = 63
        Me.mnuAttachments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 19)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "Attachments"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMsg
        '
        Me.lblMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMsg.AutoEllipsis = True
        Me.lblMsg.AutoSize = True
        Me.lblMsg.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMsg.HighlightBorder = False
        Me.lblMsg.Location = New System.Drawing.Point(96, 421)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(106, 13)
        Me.lblMsg.TabIndex = 15
        Me.lblMsg.Text = "Sending Messages..."
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMsg.Visible = False
        '
        'prgEmail
        '
        Me.prgEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prgEmail.Location = New System.Drawing.Point(96, 437)
        Me.prgEmail.Name = "prgEmail"
        Me.prgEmail.Size = New System.Drawing.Size(518, 12)
        Me.prgEmail.TabIndex = 14
        Me.prgEmail.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 417)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(698, 2)
        Me.Label1.TabIndex = 13
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.AutoEllipsis = True
        Me.btnSend.Location = New System.Drawing.Point(630, 425)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 11
        Me.btnSend.Text = "&Send"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(8, 425)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        '
        'opnAttachment
        '
        Me.opnAttachment.Filter = "All Files|*.*"
        Me.opnAttachment.Multiselect = True
        Me.opnAttachment.RestoreDirectory = True
        Me.opnAttachment.Title = "Find Attachment"
        '
        'txtBodyHTML
        '
        Me.txtBodyHTML.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBodyHTML.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtBodyHTML.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtBodyHTML.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtBodyHTML.BackgroundImagePath = ""
        Me.txtBodyHTML.BaseUrl = ""
        Me.txtBodyHTML.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBodyHTML.BodyCSSClassName = Nothing
        Me.txtBodyHTML.BodyHtml = ""
        Me.txtBodyHTML.BodyStyle = "FONT-FAMILY: Arial"
        Me.txtBodyHTML.Charset = "unicode"
        Me.txtBodyHTML.DefaultFontFamily = "Arial"
        Me.txtBodyHTML.DefaultForeColor = System.Drawing.Color.Black
        Me.txtBodyHTML.DocumentCSSFilePath = ""
        Me.txtBodyHTML.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta content=""text/html; charset=unicode"" http-equiv=""Content-Type"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</h" & _
            "ead>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""font-family: Arial""></body></html>"
        Me.txtBodyHTML.DocumentTitle = ""
        Me.txtBodyHTML.EditorContextMenuStrip = Nothing
        Me.txtBodyHTML.HeaderStyleContent = ""
        Me.txtBodyHTML.HeaderStyleContentElementID = "page_style"
        Me.txtBodyHTML.HorizontalScroll = Nothing
        Me.txtBodyHTML.Location = New System.Drawing.Point(8, 253)
        Me.txtBodyHTML.Name = "txtBodyHTML"
        Me.txtBodyHTML.Options.ConvertFileUrlsToLocalPaths = True
        Me.txtBodyHTML.Options.CustomDOCTYPE = Nothing
        Me.txtBodyHTML.Options.FooterTagNavigatorFont = Nothing
        Me.txtBodyHTML.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.txtBodyHTML.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.txtBodyHTML.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.txtBodyHTML.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.txtBodyHTML.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.txtBodyHTML.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.txtBodyHTML.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.Both
        Me.txtBodyHTML.Size = New System.Drawing.Size(698, 152)
        Me.txtBodyHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtBodyHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtBodyHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtBodyHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtBodyHTML.TabIndex = 106
        Me.txtBodyHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtBodyHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtBodyHTML.Toolbar1.Size = New System.Drawing.Size(698, 29)
        Me.txtBodyHTML.Toolbar1.TabIndex = 0
        Me.txtBodyHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtBodyHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtBodyHTML.Toolbar2.Size = New System.Drawing.Size(698, 29)
        Me.txtBodyHTML.Toolbar2.TabIndex = 0
        Me.txtBodyHTML.ToolbarContextMenuStrip = Nothing
        Me.txtBodyHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBodyHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 127)
        Me.txtBodyHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtBodyHTML.ToolbarFooter.Size = New System.Drawing.Size(698, 25)
        Me.txtBodyHTML.ToolbarFooter.TabIndex = 7
        Me.txtBodyHTML.VerticalScroll = Nothing
        Me.txtBodyHTML.z__ignore = False
        '
        'frmEmailBookings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(714, 455)
        Me.Controls.Add(Me.pnlEmail)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.prgEmail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(730, 494)
        Me.Name = "frmEmailBookings"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Email"
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlFrom.ResumeLayout(False)
        Me.pnlCC.ResumeLayout(False)
        Me.pnlTo.ResumeLayout(False)
        Me.mnuSpellCheck.ResumeLayout(False)
        Me.mnuAttachments.ResumeLayout(False)
        Me.txtBodyHTML.ResumeLayout(False)
        Me.txtBodyHTML.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlEmail As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Protected WithEvents pnlFrom As System.Windows.Forms.Panel
    Friend WithEvents rdoDepartment As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoUser As TELLERA.Common.Controls.RadioButton
    Protected WithEvents Label13 As TELLERA.Common.Controls.Label
    Protected WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlCC As System.Windows.Forms.Panel
    Protected WithEvents chkCCWebUser As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCGroup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlTo As System.Windows.Forms.Panel
    Protected WithEvents chkToWebUser As TELLERA.Common.Controls.CheckBox
    Protected WithEvents chkToGroup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkToAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkToContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents cboEmailFooterMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboEmailHeaderMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Protected WithEvents txtSubject As TELLERA.Common.Controls.RichTextBox
    Protected WithEvents txtBody As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Protected WithEvents lblAttachment As TELLERA.Common.Controls.Label
    Protected WithEvents Label6 As TELLERA.Common.Controls.Label
    Protected WithEvents Label5 As TELLERA.Common.Controls.Label
    Protected WithEvents txtFrom As System.Windows.Forms.TextBox
    Protected WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents mnuSpellCheck As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents mnuAttachments As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents lblMsg As TELLERA.Common.Controls.Label
    Friend WithEvents prgEmail As System.Windows.Forms.ProgressBar
    Protected WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnSend As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents opnAttachment As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtBodyHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
End Class
