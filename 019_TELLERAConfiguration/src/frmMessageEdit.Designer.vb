<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtMessage As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents tabHTML As System.Windows.Forms.TabPage
    Friend WithEvents rdoPlainText As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoHTML As TELLERA.Common.Controls.RadioButton
    Friend WithEvents txtPlainText As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtMessage = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabHTML = New System.Windows.Forms.TabPage()
        Me.txtHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.rdoPlainText = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoHTML = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.txtPlainText = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabHTML.SuspendLayout()
        Me.txtHTML.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabHTML)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(613, 389)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(546, 405)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(463, 405)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(448, 191)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 405)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(391, 405)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.txtMessage)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(605, 363)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Message"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(124, 4)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(468, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(124, 28)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(468, 319)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Tag = "Message"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Message Text:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabHTML
        '
        Me.tabHTML.Controls.Add(Me.txtHTML)
        Me.tabHTML.Controls.Add(Me.txtPlainText)
        Me.tabHTML.Controls.Add(Me.Panel1)
        Me.tabHTML.Location = New System.Drawing.Point(4, 22)
        Me.tabHTML.Name = "tabHTML"
        Me.tabHTML.Size = New System.Drawing.Size(605, 363)
        Me.tabHTML.TabIndex = 3
        Me.tabHTML.Text = "Confirmation HTML"
        Me.tabHTML.UseVisualStyleBackColor = True
        '
        'txtHTML
        '
        Me.txtHTML.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtHTML.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtHTML.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtHTML.BackgroundImagePath = ""
        Me.txtHTML.BaseUrl = ""
        Me.txtHTML.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHTML.BodyCSSClassName = Nothing
        Me.txtHTML.BodyHtml = ""
        Me.txtHTML.BodyStyle = "FONT-FAMILY: Arial"
        Me.txtHTML.Charset = "unicode"
        Me.txtHTML.DefaultFontFamily = "Arial"
        Me.txtHTML.DefaultForeColor = System.Drawing.Color.Black
        Me.txtHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHTML.DocumentCSSFilePath = ""
        Me.txtHTML.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta content=""text/html; charset=unicode"" http-eq" & _
    "uiv=""Content-Type"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<style id=""page_style""></style>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & _
    Global.Microsoft.VisualBasic.ChrW(10) & "</head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""font-family: Arial""></body></html>"
        Me.txtHTML.DocumentTitle = ""
        Me.txtHTML.EditorContextMenuStrip = Nothing
        Me.txtHTML.HeaderStyleContent = ""
        Me.txtHTML.HeaderStyleContentElementID = "page_style"
        Me.txtHTML.HorizontalScroll = Nothing
        Me.txtHTML.Location = New System.Drawing.Point(0, 24)
        Me.txtHTML.Name = "txtHTML"
        Me.txtHTML.Options.ConvertFileUrlsToLocalPaths = True
        Me.txtHTML.Options.CustomDOCTYPE = Nothing
        Me.txtHTML.Options.FooterTagNavigatorFont = Nothing
        Me.txtHTML.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.txtHTML.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.txtHTML.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.ShowAsNeeded
        Me.txtHTML.Size = New System.Drawing.Size(605, 339)
        Me.txtHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtHTML.TabIndex = 19
        Me.txtHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtHTML.Toolbar1.Size = New System.Drawing.Size(605, 29)
        Me.txtHTML.Toolbar1.TabIndex = 0
        Me.txtHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtHTML.Toolbar2.Size = New System.Drawing.Size(605, 29)
        Me.txtHTML.Toolbar2.TabIndex = 0
        Me.txtHTML.ToolbarContextMenuStrip = Nothing
        Me.txtHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 314)
        Me.txtHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtHTML.ToolbarFooter.Size = New System.Drawing.Size(605, 25)
        Me.txtHTML.ToolbarFooter.TabIndex = 7
        Me.txtHTML.VerticalScroll = Nothing
        Me.txtHTML.z__ignore = False
        '
        'rdoPlainText
        '
        Me.rdoPlainText.AutoSize = True
        Me.rdoPlainText.Location = New System.Drawing.Point(130, 3)
        Me.rdoPlainText.Name = "rdoPlainText"
        Me.rdoPlainText.Size = New System.Drawing.Size(55, 17)
        Me.rdoPlainText.TabIndex = 17
        Me.rdoPlainText.Text = "HTML"
        Me.rdoPlainText.UseVisualStyleBackColor = True
        '
        'rdoHTML
        '
        Me.rdoHTML.AutoSize = True
        Me.rdoHTML.Checked = True
        Me.rdoHTML.Location = New System.Drawing.Point(3, 3)
        Me.rdoHTML.Name = "rdoHTML"
        Me.rdoHTML.Size = New System.Drawing.Size(58, 17)
        Me.rdoHTML.TabIndex = 16
        Me.rdoHTML.TabStop = True
        Me.rdoHTML.Text = "Design"
        Me.rdoHTML.UseVisualStyleBackColor = True
        '
        'txtPlainText
        '
        Me.txtPlainText.AcceptsReturn = True
        Me.txtPlainText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlainText.Location = New System.Drawing.Point(0, 24)
        Me.txtPlainText.Multiline = True
        Me.txtPlainText.Name = "txtPlainText"
        Me.txtPlainText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtPlainText.Size = New System.Drawing.Size(605, 339)
        Me.txtPlainText.TabIndex = 18
        Me.txtPlainText.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoHTML)
        Me.Panel1.Controls.Add(Me.rdoPlainText)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(605, 24)
        Me.Panel1.TabIndex = 20
        '
        'frmMessageEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(629, 431)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(645, 469)
        Me.Name = "frmMessageEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Message"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabHTML.ResumeLayout(False)
        Me.tabHTML.PerformLayout()
        Me.txtHTML.ResumeLayout(False)
        Me.txtHTML.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
