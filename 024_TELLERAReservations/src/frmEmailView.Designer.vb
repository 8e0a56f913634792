<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailView
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents txtBCC As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtBody As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkAttachment As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDateSent As System.Windows.Forms.TextBox
    Friend WithEvents mnuSeeMoreTo As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents mnuSeeMoreCC As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents mnuSeeMoreBCC As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button4 As TELLERA.Common.Controls.Button
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    Friend WithEvents pnlBase As System.Windows.Forms.Panel
    Friend WithEvents pnlAttachments As System.Windows.Forms.Panel
    Friend WithEvents dgvAttachments As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents pnlAttachment As System.Windows.Forms.Panel
    Friend WithEvents txtBodyHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents Button5 As TELLERA.Common.Controls.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmailView))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.txtDateSent = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtCC = New System.Windows.Forms.TextBox()
        Me.txtBCC = New System.Windows.Forms.TextBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.txtBody = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkAttachment = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.mnuSeeMoreTo = New TELLERA.Common.Controls.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.mnuSeeMoreCC = New TELLERA.Common.Controls.MenuItem()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.Button3 = New TELLERA.Common.Controls.Button()
        Me.mnuSeeMoreBCC = New TELLERA.Common.Controls.MenuItem()
        Me.Button4 = New TELLERA.Common.Controls.Button()
        Me.Button5 = New TELLERA.Common.Controls.Button()
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.txtBodyHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.pnlAttachments = New System.Windows.Forms.Panel()
        Me.dgvAttachments = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.pnlAttachment = New System.Windows.Forms.Panel()
        Me.mnuSeeMoreTo.SuspendLayout()
        Me.mnuSeeMoreCC.SuspendLayout()
        Me.mnuSeeMoreBCC.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.txtBodyHTML.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.pnlAttachments.SuspendLayout()
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlAttachment.SuspendLayout()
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
        Me.Label1.Location = New System.Drawing.Point(4, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "To:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "CC:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "BCC:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Subject:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Message:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Date Sent:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFrom
        '
        Me.txtFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFrom.Location = New System.Drawing.Point(104, 32)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.txtFrom.Size = New System.Drawing.Size(524, 20)
        Me.txtFrom.TabIndex = 0
        '
        'txtDateSent
        '
        Me.txtDateSent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateSent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateSent.Location = New System.Drawing.Point(104, 4)
        Me.txtDateSent.Name = "txtDateSent"
        Me.txtDateSent.ReadOnly = True
        Me.txtDateSent.Size = New System.Drawing.Size(524, 13)
        Me.txtDateSent.TabIndex = 8
        '
        'txtTo
        '
        Me.txtTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTo.Location = New System.Drawing.Point(104, 56)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        Me.txtTo.Size = New System.Drawing.Size(472, 20)
        Me.txtTo.TabIndex = 1
        '
        'txtCC
        '
        Me.txtCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCC.Location = New System.Drawing.Point(104, 80)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.ReadOnly = True
        Me.txtCC.Size = New System.Drawing.Size(472, 20)
        Me.txtCC.TabIndex = 2
        '
        'txtBCC
        '
        Me.txtBCC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBCC.Location = New System.Drawing.Point(104, 104)
        Me.txtBCC.Name = "txtBCC"
        Me.txtBCC.ReadOnly = True
        Me.txtBCC.Size = New System.Drawing.Size(472, 20)
        Me.txtBCC.TabIndex = 3
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.Location = New System.Drawing.Point(104, 132)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.ReadOnly = True
        Me.txtSubject.Size = New System.Drawing.Size(524, 20)
        Me.txtSubject.TabIndex = 4
        '
        'txtBody
        '
        Me.txtBody.AcceptsReturn = True
        Me.txtBody.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBody.BackColor = System.Drawing.SystemColors.Window
        Me.txtBody.Location = New System.Drawing.Point(3, 3)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ReadOnly = True
        Me.txtBody.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtBody.Size = New System.Drawing.Size(620, 176)
        Me.txtBody.TabIndex = 5
        '
        'chkAttachment
        '
        Me.chkAttachment.AutoEllipsis = True
        Me.chkAttachment.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAttachment.Location = New System.Drawing.Point(3, 3)
        Me.chkAttachment.Name = "chkAttachment"
        Me.chkAttachment.Size = New System.Drawing.Size(116, 24)
        Me.chkAttachment.TabIndex = 6
        Me.chkAttachment.Text = "Attachment:"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(552, 471)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoEllipsis = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 463)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(628, 2)
        Me.Label8.TabIndex = 16
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuSeeMoreTo
        '
        Me.mnuSeeMoreTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuSeeMoreTo.Controls.Add(Me.Button1)
        Me.mnuSeeMoreTo.ForeColor = System.Drawing.Color.OrangeRed
        Me.mnuSeeMoreTo.Image = Nothing
        Me.mnuSeeMoreTo.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuSeeMoreTo.Location = New System.Drawing.Point(580, 56)
        Me.mnuSeeMoreTo.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.LeftBW
        Me.mnuSeeMoreTo.MenuText = "More..."
        Me.mnuSeeMoreTo.Name = "mnuSeeMoreTo"
        Me.mnuSeeMoreTo.ShowMenuOnMouseMove = False
        Me.mnuSeeMoreTo.Size = New System.Drawing.Size(48, 19)
        Me.mnuSeeMoreTo.TabIndex = 18
        Me.mnuSeeMoreTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 19)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "More..."
        '
        'mnuSeeMoreCC
        '
        Me.mnuSeeMoreCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuSeeMoreCC.Controls.Add(Me.Button2)
        Me.mnuSeeMoreCC.Controls.Add(Me.Button3)
        Me.mnuSeeMoreCC.ForeColor = System.Drawing.Color.OrangeRed
        Me.mnuSeeMoreCC.Image = Nothing
        Me.mnuSeeMoreCC.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuSeeMoreCC.Location = New System.Drawing.Point(580, 80)
        Me.mnuSeeMoreCC.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.LeftBW
        Me.mnuSeeMoreCC.MenuText = "More..."
        Me.mnuSeeMoreCC.Name = "mnuSeeMoreCC"
        Me.mnuSeeMoreCC.ShowMenuOnMouseMove = False
        Me.mnuSeeMoreCC.Size = New System.Drawing.Size(48, 19)
        Me.mnuSeeMoreCC.TabIndex = 19
        Me.mnuSeeMoreCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(48, 19)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "More..."
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 19)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "More..."
        '
        'mnuSeeMoreBCC
        '
        Me.mnuSeeMoreBCC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuSeeMoreBCC.Controls.Add(Me.Button4)
        Me.mnuSeeMoreBCC.Controls.Add(Me.Button5)
        Me.mnuSeeMoreBCC.ForeColor = System.Drawing.Color.OrangeRed
        Me.mnuSeeMoreBCC.Image = Nothing
        Me.mnuSeeMoreBCC.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuSeeMoreBCC.Location = New System.Drawing.Point(580, 104)
        Me.mnuSeeMoreBCC.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.LeftBW
        Me.mnuSeeMoreBCC.MenuText = "More..."
        Me.mnuSeeMoreBCC.Name = "mnuSeeMoreBCC"
        Me.mnuSeeMoreBCC.ShowMenuOnMouseMove = False
        Me.mnuSeeMoreBCC.Size = New System.Drawing.Size(48, 19)
        Me.mnuSeeMoreBCC.TabIndex = 20
        Me.mnuSeeMoreBCC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.AutoEllipsis = True
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(48, 19)
        Me.Button4.TabIndex = 0
        Me.Button4.TabStop = False
        Me.Button4.Text = "More..."
        '
        'Button5
        '
        Me.Button5.AutoEllipsis = True
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(0, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(48, 19)
        Me.Button5.TabIndex = 0
        Me.Button5.TabStop = False
        Me.Button5.Text = "More..."
        '
        'pnlMessage
        '
        Me.pnlMessage.Controls.Add(Me.txtBodyHTML)
        Me.pnlMessage.Controls.Add(Me.txtBody)
        Me.pnlMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMessage.Location = New System.Drawing.Point(0, 0)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(624, 180)
        Me.pnlMessage.TabIndex = 65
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
        Me.txtBodyHTML.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta content=""text/html;" &
            " charset=unicode"" http-equiv=""Content-Type"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</hea" &
            "d>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""font-family: Arial""></body></h" &
            "tml>"
        Me.txtBodyHTML.DocumentTitle = ""
        Me.txtBodyHTML.EditorContextMenuStrip = Nothing
        Me.txtBodyHTML.HeaderStyleContent = ""
        Me.txtBodyHTML.HeaderStyleContentElementID = "page_style"
        Me.txtBodyHTML.HorizontalScroll = Nothing
        Me.txtBodyHTML.Location = New System.Drawing.Point(3, 3)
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
        Me.txtBodyHTML.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.Automatic
        Me.txtBodyHTML.Size = New System.Drawing.Size(620, 174)
        Me.txtBodyHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtBodyHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtBodyHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtBodyHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtBodyHTML.TabIndex = 6
        Me.txtBodyHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtBodyHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtBodyHTML.Toolbar1.Size = New System.Drawing.Size(620, 29)
        Me.txtBodyHTML.Toolbar1.TabIndex = 0
        Me.txtBodyHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtBodyHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtBodyHTML.Toolbar2.Size = New System.Drawing.Size(620, 29)
        Me.txtBodyHTML.Toolbar2.TabIndex = 0
        Me.txtBodyHTML.ToolbarContextMenuStrip = Nothing
        Me.txtBodyHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtBodyHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 149)
        Me.txtBodyHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtBodyHTML.ToolbarFooter.Size = New System.Drawing.Size(620, 25)
        Me.txtBodyHTML.ToolbarFooter.TabIndex = 7
        Me.txtBodyHTML.VerticalScroll = Nothing
        Me.txtBodyHTML.z__ignore = False
        '
        'pnlBase
        '
        Me.pnlBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBase.Controls.Add(Me.pnlMessage)
        Me.pnlBase.Controls.Add(Me.pnlAttachments)
        Me.pnlBase.Controls.Add(Me.pnlAttachment)
        Me.pnlBase.Location = New System.Drawing.Point(4, 180)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(624, 280)
        Me.pnlBase.TabIndex = 66
        '
        'pnlAttachments
        '
        Me.pnlAttachments.Controls.Add(Me.dgvAttachments)
        Me.pnlAttachments.Controls.Add(Me.Panel1)
        Me.pnlAttachments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAttachments.Location = New System.Drawing.Point(0, 180)
        Me.pnlAttachments.Name = "pnlAttachments"
        Me.pnlAttachments.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlAttachments.Size = New System.Drawing.Size(624, 70)
        Me.pnlAttachments.TabIndex = 0
        '
        'dgvAttachments
        '
        Me.dgvAttachments.AllowUserToAddRows = False
        Me.dgvAttachments.AllowUserToDeleteRows = False
        Me.dgvAttachments.AllowUserToOrderColumns = True
        Me.dgvAttachments.AllowUserToResizeRows = False
        Me.dgvAttachments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAttachments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttachments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAttachments.CheckBoxes = False
        Me.dgvAttachments.ColorColumnWidth = 0.0!
        Me.dgvAttachments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAttachments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAttachments.ColumnsSaved = False
        Me.dgvAttachments.ColumnsVisible = 1
        Me.dgvAttachments.DateColumns = CType(resources.GetObject("dgvAttachments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DateFormat = Nothing
        Me.dgvAttachments.DecimalColumns = CType(resources.GetObject("dgvAttachments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAttachments.FrozenColumns = CType(resources.GetObject("dgvAttachments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.GroupBrowse = False
        Me.dgvAttachments.HiddenColumns = CType(resources.GetObject("dgvAttachments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.IDColumn = -9999
        Me.dgvAttachments.IgnoreSpecialColumns = False
        Me.dgvAttachments.Location = New System.Drawing.Point(2, 2)
        Me.dgvAttachments.MoneyColumns = CType(resources.GetObject("dgvAttachments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.Name = "dgvAttachments"
        Me.dgvAttachments.Navigator = False
        Me.dgvAttachments.NavigatorNode = Nothing
        Me.dgvAttachments.Notifications = False
        Me.dgvAttachments.PercentColumns = CType(resources.GetObject("dgvAttachments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.PickerName = Nothing
        Me.dgvAttachments.ReadOnly = True
        Me.dgvAttachments.RowHeadersVisible = False
        Me.dgvAttachments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAttachments.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAttachments.RowTemplate.Height = 19
        Me.dgvAttachments.SaveColumns = True
        Me.dgvAttachments.SelectFirstRow = False
        Me.dgvAttachments.SelectFirstRowValue = -9999
        Me.dgvAttachments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAttachments.Size = New System.Drawing.Size(535, 66)
        Me.dgvAttachments.StandardTab = True
        Me.dgvAttachments.SubduedColumns = CType(resources.GetObject("dgvAttachments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TabIndex = 0
        Me.dgvAttachments.TimeColumns = CType(resources.GetObject("dgvAttachments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TimeFormat = Nothing
        Me.dgvAttachments.WeekdayColumns = CType(resources.GetObject("dgvAttachments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnView)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(537, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(85, 66)
        Me.Panel1.TabIndex = 1
        '
        'btnView
        '
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(6, 1)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 8
        Me.btnView.Text = "&View"
        '
        'pnlAttachment
        '
        Me.pnlAttachment.Controls.Add(Me.chkAttachment)
        Me.pnlAttachment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAttachment.Location = New System.Drawing.Point(0, 250)
        Me.pnlAttachment.Name = "pnlAttachment"
        Me.pnlAttachment.Size = New System.Drawing.Size(624, 30)
        Me.pnlAttachment.TabIndex = 66
        '
        'frmEmailView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(636, 501)
        Me.Controls.Add(Me.pnlBase)
        Me.Controls.Add(Me.mnuSeeMoreBCC)
        Me.Controls.Add(Me.mnuSeeMoreCC)
        Me.Controls.Add(Me.mnuSeeMoreTo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.txtBCC)
        Me.Controls.Add(Me.txtCC)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.txtDateSent)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(652, 537)
        Me.Name = "frmEmailView"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Email"
        Me.mnuSeeMoreTo.ResumeLayout(False)
        Me.mnuSeeMoreCC.ResumeLayout(False)
        Me.mnuSeeMoreBCC.ResumeLayout(False)
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlMessage.PerformLayout()
        Me.txtBodyHTML.ResumeLayout(False)
        Me.txtBodyHTML.PerformLayout()
        Me.pnlBase.ResumeLayout(False)
        Me.pnlAttachments.ResumeLayout(False)
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlAttachment.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
