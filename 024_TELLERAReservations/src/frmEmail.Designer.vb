<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmail))
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtCC = New System.Windows.Forms.TextBox()
        Me.txtBCC = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.lblMessage = New TELLERA.Common.Controls.Label()
        Me.btnSend = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.mnuAttachments = New TELLERA.Common.Controls.MenuItem()
        Me.opnAttachment = New System.Windows.Forms.OpenFileDialog()
        Me.lblAttachment = New TELLERA.Common.Controls.Label()
        Me.HtmlExport = New DataDynamics.ActiveReports.Export.Html.HtmlExport()
        Me.XlsExport = New DataDynamics.ActiveReports.Export.Xls.XlsExport()
        Me.TiffExport = New DataDynamics.ActiveReports.Export.Tiff.TiffExport()
        Me.RtfExport = New DataDynamics.ActiveReports.Export.Rtf.RtfExport()
        Me.TextExport = New DataDynamics.ActiveReports.Export.Text.TextExport()
        Me.PdfExport = New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.pnlReport = New System.Windows.Forms.Panel()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.mcbExportType = New TELLERA.Common.Controls.MenuComboBox()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.mtxReportName = New TELLERA.Common.Controls.MenuTextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtBodyPlain = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtSubject = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.mnuSpellCheck = New TELLERA.Common.Controls.MenuItem()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.pnlFrom = New System.Windows.Forms.Panel()
        Me.rdoDepartment = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUser = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlTo = New System.Windows.Forms.Panel()
        Me.chkToWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlCC = New System.Windows.Forms.Panel()
        Me.chkCCWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnTo = New TELLERA.Common.Controls.Button()
        Me.btnCC = New TELLERA.Common.Controls.Button()
        Me.btnBCC = New TELLERA.Common.Controls.Button()
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.txtBodyHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.pnlHeaderFooter = New System.Windows.Forms.Panel()
        Me.cboEmailFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboEmailHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.tmrSetFieldWidths = New System.Windows.Forms.Timer(Me.components)
        Me.pnlReport.SuspendLayout()
        Me.pnlFrom.SuspendLayout()
        Me.pnlTo.SuspendLayout()
        Me.pnlCC.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.txtBodyHTML.SuspendLayout()
        Me.pnlHeaderFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFrom
        '
        Me.txtFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFrom.Location = New System.Drawing.Point(84, 24)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.txtFrom.Size = New System.Drawing.Size(253, 20)
        Me.txtFrom.TabIndex = 1
        Me.txtFrom.TabStop = False
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.Location = New System.Drawing.Point(84, 50)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(148, 20)
        Me.txtTo.TabIndex = 4
        '
        'txtCC
        '
        Me.txtCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCC.Location = New System.Drawing.Point(84, 74)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(148, 20)
        Me.txtCC.TabIndex = 7
        '
        'txtBCC
        '
        Me.txtBCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBCC.Location = New System.Drawing.Point(84, 98)
        Me.txtBCC.Name = "txtBCC"
        Me.txtBCC.Size = New System.Drawing.Size(609, 20)
        Me.txtBCC.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Subject:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.AutoEllipsis = True
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMessage.HighlightBorder = False
        Me.lblMessage.Location = New System.Drawing.Point(0, 52)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(685, 20)
        Me.lblMessage.TabIndex = 10
        Me.lblMessage.Text = "Message:"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.AutoEllipsis = True
        Me.btnSend.Location = New System.Drawing.Point(541, 455)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 13
        Me.btnSend.TabStop = False
        Me.btnSend.Text = "Send"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(621, 455)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "&Cancel"
        '
        'mnuAttachments
        '
        Me.mnuAttachments.Image = CType(resources.GetObject("mnuAttachments.Image"), System.Drawing.Image)
        Me.mnuAttachments.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuAttachments.Location = New System.Drawing.Point(66, 0)
        Me.mnuAttachments.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuAttachments.MenuText = "Attachments"
        Me.mnuAttachments.Name = "mnuAttachments"
        Me.mnuAttachments.ShowMenuOnMouseMove = False
        Me.mnuAttachments.Size = New System.Drawing.Size(98, 19)
        Me.mnuAttachments.TabIndex = 14
        Me.mnuAttachments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'opnAttachment
        '
        Me.opnAttachment.Filter = "All Files|*.*"
        Me.opnAttachment.Multiselect = True
        Me.opnAttachment.RestoreDirectory = True
        Me.opnAttachment.Title = "Find Attachment"
        '
        'lblAttachment
        '
        Me.lblAttachment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAttachment.AutoEllipsis = True
        Me.lblAttachment.Enabled = False
        Me.lblAttachment.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAttachment.HighlightBorder = False
        Me.lblAttachment.Location = New System.Drawing.Point(84, 158)
        Me.lblAttachment.Name = "lblAttachment"
        Me.lblAttachment.Size = New System.Drawing.Size(609, 30)
        Me.lblAttachment.TabIndex = 15
        Me.lblAttachment.Text = "No Files Attached"
        Me.lblAttachment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XlsExport
        '
        Me.XlsExport.Tweak = 0
        '
        'RtfExport
        '
        Me.RtfExport.EnableShapes = False
        '
        'TextExport
        '
        Me.TextExport.Encoding = CType(resources.GetObject("TextExport.Encoding"), System.Text.Encoding)
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(0, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(701, 2)
        Me.Label7.TabIndex = 16
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlReport
        '
        Me.pnlReport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReport.Controls.Add(Me.Label11)
        Me.pnlReport.Controls.Add(Me.mcbExportType)
        Me.pnlReport.Controls.Add(Me.Label10)
        Me.pnlReport.Controls.Add(Me.mtxReportName)
        Me.pnlReport.Controls.Add(Me.Label8)
        Me.pnlReport.Location = New System.Drawing.Point(164, 0)
        Me.pnlReport.Name = "pnlReport"
        Me.pnlReport.Size = New System.Drawing.Size(533, 19)
        Me.pnlReport.TabIndex = 17
        Me.pnlReport.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 19)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "Label11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mcbExportType
        '
        Me.mcbExportType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcbExportType.BuildingComboBox = False
        Me.mcbExportType.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Buildings
        Me.mcbExportType.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbExportType.DataSource = Nothing
        Me.mcbExportType.DisplayMember = ""
        Me.mcbExportType.DroppedDown = False
        Me.mcbExportType.LabelText = ""
        Me.mcbExportType.Location = New System.Drawing.Point(405, 0)
        Me.mcbExportType.Name = "mcbExportType"
        Me.mcbExportType.SelectedBuildings = CType(resources.GetObject("mcbExportType.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbExportType.SelectedIndex = -1
        Me.mcbExportType.SelectedItem = Nothing
        Me.mcbExportType.SelectedValue = -9999
        Me.mcbExportType.Size = New System.Drawing.Size(124, 18)
        Me.mcbExportType.TabIndex = 4
        Me.mcbExportType.ValueMember = ""
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(349, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 20)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "File Type:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mtxReportName
        '
        Me.mtxReportName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mtxReportName.Location = New System.Drawing.Point(96, 1)
        Me.mtxReportName.Name = "mtxReportName"
        Me.mtxReportName.Size = New System.Drawing.Size(249, 18)
        Me.mtxReportName.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.HighlightBorder = False
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.ImageIndex = 0
        Me.Label8.ImageList = Me.imgImages
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Attach Report:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "report16.gif")
        Me.imgImages.Images.SetKeyName(1, "spellcheck16.gif")
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(8, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Attachments:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBodyPlain
        '
        Me.txtBodyPlain.AcceptsReturn = True
        Me.txtBodyPlain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBodyPlain.Location = New System.Drawing.Point(6, 76)
        Me.txtBodyPlain.Multiline = True
        Me.txtBodyPlain.Name = "txtBodyPlain"
        Me.txtBodyPlain.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtBodyPlain.Size = New System.Drawing.Size(676, 182)
        Me.txtBodyPlain.TabIndex = 12
        Me.txtBodyPlain.Visible = False
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.Location = New System.Drawing.Point(84, 130)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtSubject.Size = New System.Drawing.Size(609, 20)
        Me.txtSubject.TabIndex = 11
        '
        'mnuSpellCheck
        '
        Me.mnuSpellCheck.Image = CType(resources.GetObject("mnuSpellCheck.Image"), System.Drawing.Image)
        Me.mnuSpellCheck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuSpellCheck.Location = New System.Drawing.Point(0, 0)
        Me.mnuSpellCheck.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuSpellCheck.MenuText = "Spelling"
        Me.mnuSpellCheck.Name = "mnuSpellCheck"
        Me.mnuSpellCheck.ShowMenuOnMouseMove = False
        Me.mnuSpellCheck.Size = New System.Drawing.Size(64, 19)
        Me.mnuSpellCheck.TabIndex = 20
        Me.mnuSpellCheck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(64, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(2, 19)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFrom
        '
        Me.pnlFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFrom.Controls.Add(Me.rdoDepartment)
        Me.pnlFrom.Controls.Add(Me.rdoUser)
        Me.pnlFrom.Location = New System.Drawing.Point(341, 24)
        Me.pnlFrom.Name = "pnlFrom"
        Me.pnlFrom.Size = New System.Drawing.Size(356, 20)
        Me.pnlFrom.TabIndex = 2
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
        'pnlTo
        '
        Me.pnlTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTo.Controls.Add(Me.chkToWebUser)
        Me.pnlTo.Controls.Add(Me.chkToGroup)
        Me.pnlTo.Controls.Add(Me.chkToAltContact)
        Me.pnlTo.Controls.Add(Me.chkToContact)
        Me.pnlTo.Location = New System.Drawing.Point(238, 50)
        Me.pnlTo.Name = "pnlTo"
        Me.pnlTo.Size = New System.Drawing.Size(459, 20)
        Me.pnlTo.TabIndex = 5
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
        'pnlCC
        '
        Me.pnlCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCC.Controls.Add(Me.chkCCWebUser)
        Me.pnlCC.Controls.Add(Me.chkCCGroup)
        Me.pnlCC.Controls.Add(Me.chkCCAltContact)
        Me.pnlCC.Controls.Add(Me.chkCCContact)
        Me.pnlCC.Location = New System.Drawing.Point(238, 74)
        Me.pnlCC.Name = "pnlCC"
        Me.pnlCC.Size = New System.Drawing.Size(459, 20)
        Me.pnlCC.TabIndex = 8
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
        'btnTo
        '
        Me.btnTo.AutoEllipsis = True
        Me.btnTo.Location = New System.Drawing.Point(8, 50)
        Me.btnTo.Name = "btnTo"
        Me.btnTo.Size = New System.Drawing.Size(56, 20)
        Me.btnTo.TabIndex = 3
        Me.btnTo.Text = "&To..."
        Me.btnTo.UseVisualStyleBackColor = True
        '
        'btnCC
        '
        Me.btnCC.AutoEllipsis = True
        Me.btnCC.Location = New System.Drawing.Point(8, 74)
        Me.btnCC.Name = "btnCC"
        Me.btnCC.Size = New System.Drawing.Size(56, 20)
        Me.btnCC.TabIndex = 6
        Me.btnCC.Text = "Cc&..."
        Me.btnCC.UseVisualStyleBackColor = True
        '
        'btnBCC
        '
        Me.btnBCC.AutoEllipsis = True
        Me.btnBCC.Location = New System.Drawing.Point(8, 98)
        Me.btnBCC.Name = "btnBCC"
        Me.btnBCC.Size = New System.Drawing.Size(56, 20)
        Me.btnBCC.TabIndex = 9
        Me.btnBCC.Text = "&Bcc..."
        Me.btnBCC.UseVisualStyleBackColor = True
        '
        'pnlMessage
        '
        Me.pnlMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMessage.Controls.Add(Me.txtBodyHTML)
        Me.pnlMessage.Controls.Add(Me.lblMessage)
        Me.pnlMessage.Controls.Add(Me.pnlHeaderFooter)
        Me.pnlMessage.Controls.Add(Me.txtBodyPlain)
        Me.pnlMessage.Location = New System.Drawing.Point(8, 190)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(685, 260)
        Me.pnlMessage.TabIndex = 12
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
        Me.txtBodyHTML.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta content=""text/html; charset=unicode" & _
        """ http-equiv=""Content-Type"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<style id=""page_style""></style>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body st" & _
        "yle=""font-family: Arial""></body></html>"
        Me.txtBodyHTML.DocumentTitle = ""
        Me.txtBodyHTML.EditorContextMenuStrip = Nothing
        Me.txtBodyHTML.HeaderStyleContent = ""
        Me.txtBodyHTML.HeaderStyleContentElementID = "page_style"
        Me.txtBodyHTML.HorizontalScroll = Nothing
        Me.txtBodyHTML.Location = New System.Drawing.Point(6, 75)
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
        Me.txtBodyHTML.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.Auto
        Me.txtBodyHTML.Size = New System.Drawing.Size(676, 182)
        Me.txtBodyHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtBodyHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtBodyHTML.SpellCheckOptions.FireInlineSpellCheckingOnKeyStroke = True
        Me.txtBodyHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtBodyHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtBodyHTML.TabIndex = 14
        '
        'txtBodyHTML.Toolbar1
        '
        Me.txtBodyHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtBodyHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtBodyHTML.Toolbar1.Size = New System.Drawing.Size(676, 29)
        Me.txtBodyHTML.Toolbar1.TabIndex = 0
        '
        'txtBodyHTML.Toolbar2
        '
        Me.txtBodyHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtBodyHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtBodyHTML.Toolbar2.Size = New System.Drawing.Size(676, 29)
        Me.txtBodyHTML.Toolbar2.TabIndex = 0
        Me.txtBodyHTML.ToolbarContextMenuStrip = Nothing
        '
        'txtBodyHTML.ToolbarFooter
        '
        Me.txtBodyHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBodyHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 157)
        Me.txtBodyHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtBodyHTML.ToolbarFooter.Size = New System.Drawing.Size(676, 25)
        Me.txtBodyHTML.ToolbarFooter.TabIndex = 7
        Me.txtBodyHTML.VerticalScroll = Nothing
        Me.txtBodyHTML.z__ignore = False
        '
        'pnlHeaderFooter
        '
        Me.pnlHeaderFooter.Controls.Add(Me.cboEmailFooterMessage)
        Me.pnlHeaderFooter.Controls.Add(Me.cboEmailHeaderMessage)
        Me.pnlHeaderFooter.Controls.Add(Me.Label2)
        Me.pnlHeaderFooter.Controls.Add(Me.Label4)
        Me.pnlHeaderFooter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeaderFooter.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeaderFooter.Name = "pnlHeaderFooter"
        Me.pnlHeaderFooter.Size = New System.Drawing.Size(685, 52)
        Me.pnlHeaderFooter.TabIndex = 1
        '
        'cboEmailFooterMessage
        '
        Me.cboEmailFooterMessage.DisplayMember = "Description"
        Me.cboEmailFooterMessage.InitialValueIsNothing = False
        Me.cboEmailFooterMessage.Location = New System.Drawing.Point(112, 27)
        Me.cboEmailFooterMessage.Name = "cboEmailFooterMessage"
        Me.cboEmailFooterMessage.PreventDropDown = False
        Me.cboEmailFooterMessage.SelectNothingFlag = False
        Me.cboEmailFooterMessage.Size = New System.Drawing.Size(236, 21)
        Me.cboEmailFooterMessage.TabIndex = 32
        Me.cboEmailFooterMessage.Tag = "EmailFooterMessageID"
        Me.cboEmailFooterMessage.ValueMember = "ID"
        '
        'cboEmailHeaderMessage
        '
        Me.cboEmailHeaderMessage.DisplayMember = "Description"
        Me.cboEmailHeaderMessage.InitialValueIsNothing = False
        Me.cboEmailHeaderMessage.Location = New System.Drawing.Point(112, 0)
        Me.cboEmailHeaderMessage.Name = "cboEmailHeaderMessage"
        Me.cboEmailHeaderMessage.PreventDropDown = False
        Me.cboEmailHeaderMessage.SelectNothingFlag = False
        Me.cboEmailHeaderMessage.Size = New System.Drawing.Size(236, 21)
        Me.cboEmailHeaderMessage.TabIndex = 31
        Me.cboEmailHeaderMessage.Tag = "EmailHeaderMessageID"
        Me.cboEmailHeaderMessage.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Header Message:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(0, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Footer Message:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(701, 481)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.btnBCC)
        Me.Controls.Add(Me.btnCC)
        Me.Controls.Add(Me.btnTo)
        Me.Controls.Add(Me.pnlCC)
        Me.Controls.Add(Me.pnlTo)
        Me.Controls.Add(Me.pnlFrom)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.mnuSpellCheck)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.pnlReport)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblAttachment)
        Me.Controls.Add(Me.mnuAttachments)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBCC)
        Me.Controls.Add(Me.txtCC)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(717, 459)
        Me.Name = "frmEmail"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Email"
        Me.pnlReport.ResumeLayout(False)
        Me.pnlFrom.ResumeLayout(False)
        Me.pnlTo.ResumeLayout(False)
        Me.pnlCC.ResumeLayout(False)
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlMessage.PerformLayout()
        Me.txtBodyHTML.ResumeLayout(False)
        Me.txtBodyHTML.PerformLayout()
        Me.pnlHeaderFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuAttachments As TELLERA.Common.Controls.MenuItem
    Friend WithEvents opnAttachment As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HtmlExport As DataDynamics.ActiveReports.Export.Html.HtmlExport
    Friend WithEvents XlsExport As DataDynamics.ActiveReports.Export.Xls.XlsExport
    Friend WithEvents TiffExport As DataDynamics.ActiveReports.Export.Tiff.TiffExport
    Friend WithEvents RtfExport As DataDynamics.ActiveReports.Export.Rtf.RtfExport
    Friend WithEvents TextExport As DataDynamics.ActiveReports.Export.Text.TextExport
    Friend WithEvents PdfExport As DataDynamics.ActiveReports.Export.Pdf.PdfExport
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlReport As System.Windows.Forms.Panel
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents mcbExportType As TELLERA.Common.Controls.MenuComboBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents mtxReportName As TELLERA.Common.Controls.MenuTextBox
    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuSpellCheck As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoUser As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDepartment As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlTo As System.Windows.Forms.Panel
    Friend WithEvents chkToContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkToAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlCC As System.Windows.Forms.Panel
    Friend WithEvents chkCCGroup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCContact As TELLERA.Common.Controls.CheckBox
    Protected WithEvents Label1 As TELLERA.Common.Controls.Label
    Protected WithEvents txtFrom As System.Windows.Forms.TextBox
    Protected WithEvents txtTo As System.Windows.Forms.TextBox
    Protected WithEvents txtCC As System.Windows.Forms.TextBox
    Protected WithEvents txtBCC As System.Windows.Forms.TextBox
    Protected WithEvents Label5 As TELLERA.Common.Controls.Label
    Protected WithEvents lblMessage As TELLERA.Common.Controls.Label
    Protected WithEvents btnSend As TELLERA.Common.Controls.Button
    Protected WithEvents btnCancel As TELLERA.Common.Controls.Button
    Protected WithEvents lblAttachment As TELLERA.Common.Controls.Label
    Protected WithEvents Label9 As TELLERA.Common.Controls.Label
    Protected WithEvents txtBodyPlain As TELLERA.Common.Controls.RichTextBox
    Protected WithEvents txtSubject As TELLERA.Common.Controls.RichTextBox
    Protected WithEvents pnlFrom As System.Windows.Forms.Panel
    Protected WithEvents chkToGroup As TELLERA.Common.Controls.CheckBox
    Protected WithEvents btnTo As TELLERA.Common.Controls.Button
    Protected WithEvents btnCC As TELLERA.Common.Controls.Button
    Protected WithEvents chkToWebUser As TELLERA.Common.Controls.CheckBox
    Protected WithEvents chkCCWebUser As TELLERA.Common.Controls.CheckBox
    Protected WithEvents pnlMessage As System.Windows.Forms.Panel
    Protected WithEvents pnlHeaderFooter As System.Windows.Forms.Panel
    Protected WithEvents cboEmailFooterMessage As TELLERA.Common.Controls.ComboBox
    Protected WithEvents cboEmailHeaderMessage As TELLERA.Common.Controls.ComboBox
    Protected WithEvents Label2 As TELLERA.Common.Controls.Label
    Protected WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents tmrSetFieldWidths As System.Windows.Forms.Timer
    Friend WithEvents txtBodyHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Protected WithEvents btnBCC As TELLERA.Common.Controls.Button
End Class
