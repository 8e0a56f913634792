Imports TELLERA.Common.BaseObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebTextEdit
    Inherits EditForm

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
        Dim CellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebTextEdit))
        Dim CellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.txtHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
        Me.rdoPlainText = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoHTML = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtUsedOn = New System.Windows.Forms.TextBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.txtPlainText = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabTranslations = New System.Windows.Forms.TabPage
        Me.dgvTranslations = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tmrSaveAndClose = New System.Windows.Forms.Timer(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.txtHTML.SuspendLayout()
        Me.tabTranslations.SuspendLayout()
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabTranslations)
        Me.tabItem.Size = New System.Drawing.Size(681, 415)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(614, 431)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(531, 431)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 431)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(459, 431)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtHTML)
        Me.tabDescription.Controls.Add(Me.rdoPlainText)
        Me.tabDescription.Controls.Add(Me.rdoHTML)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtUsedOn)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.txtPlainText)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(673, 389)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Help Text"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'txtHTML
        '
        Me.txtHTML.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        'WinFormHtmlEditor_Toolbar1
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

        Me.txtHTML.DocumentCSSFilePath = ""
        Me.txtHTML.DocumentHtml = ("<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta content=""text/html;" & _
                " charset=unicode"" http-equiv=""Content-Type"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<style id=""page_style""></style>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""f" & _
                "ont-family: Arial""></body></html>")

        Me.txtHTML.DocumentTitle = ""
        Me.txtHTML.EditorContextMenuStrip = Nothing
        Me.txtHTML.HeaderStyleContent = ""
        Me.txtHTML.HeaderStyleContentElementID = "page_style"
        Me.txtHTML.HorizontalScroll = Nothing
        Me.txtHTML.Location = New System.Drawing.Point(96, 89)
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
        Me.txtHTML.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.Never
        Me.txtHTML.Size = New System.Drawing.Size(562, 284)
        Me.txtHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtHTML.TabIndex = 14
        Me.txtHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtHTML.Toolbar1.Size = New System.Drawing.Size(562, 29)
        Me.txtHTML.Toolbar1.TabIndex = 0
        '
        'WinFormHtmlEditor_Toolbar2
        '
        Me.txtHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtHTML.Toolbar2.Size = New System.Drawing.Size(562, 29)
        Me.txtHTML.Toolbar2.TabIndex = 0
        Me.txtHTML.ToolbarContextMenuStrip = Nothing
        '
        'WinFormHtmlEditor_ToolbarFooter
        '
        Me.txtHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 259)
        Me.txtHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtHTML.ToolbarFooter.Size = New System.Drawing.Size(562, 25)
        Me.txtHTML.ToolbarFooter.TabIndex = 7
        Me.txtHTML.VerticalScroll = Nothing
        Me.txtHTML.z__ignore = False
        '
        'rdoPlainText
        '
        Me.rdoPlainText.AutoSize = True
        Me.rdoPlainText.Location = New System.Drawing.Point(223, 66)
        Me.rdoPlainText.Name = "rdoPlainText"
        Me.rdoPlainText.Size = New System.Drawing.Size(55, 17)
        Me.rdoPlainText.TabIndex = 3
        Me.rdoPlainText.Text = "HTML"
        Me.rdoPlainText.UseVisualStyleBackColor = True
        '
        'rdoHTML
        '
        Me.rdoHTML.AutoSize = True
        Me.rdoHTML.Checked = True
        Me.rdoHTML.Location = New System.Drawing.Point(96, 66)
        Me.rdoHTML.Name = "rdoHTML"
        Me.rdoHTML.Size = New System.Drawing.Size(58, 17)
        Me.rdoHTML.TabIndex = 2
        Me.rdoHTML.TabStop = True
        Me.rdoHTML.Text = "Design"
        Me.rdoHTML.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Text:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Used On:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUsedOn
        '
        Me.txtUsedOn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUsedOn.Location = New System.Drawing.Point(96, 32)
        Me.txtUsedOn.Name = "txtUsedOn"
        Me.txtUsedOn.ReadOnly = True
        Me.txtUsedOn.Size = New System.Drawing.Size(562, 20)
        Me.txtUsedOn.TabIndex = 1
        Me.txtUsedOn.TabStop = False
        Me.txtUsedOn.Tag = "UsedOn"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(96, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(562, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.TabStop = False
        Me.txtDescription.Tag = "Description"
        '
        'txtPlainText
        '
        Me.txtPlainText.AcceptsReturn = True
        Me.txtPlainText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPlainText.Location = New System.Drawing.Point(96, 89)
        Me.txtPlainText.Multiline = True
        Me.txtPlainText.Name = "txtPlainText"
        Me.txtPlainText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtPlainText.Size = New System.Drawing.Size(562, 284)
        Me.txtPlainText.TabIndex = 5
        Me.txtPlainText.Visible = False
        '
        'tabTranslations
        '
        Me.tabTranslations.Controls.Add(Me.dgvTranslations)
        Me.tabTranslations.Location = New System.Drawing.Point(4, 22)
        Me.tabTranslations.Name = "tabTranslations"
        Me.tabTranslations.Size = New System.Drawing.Size(673, 389)
        Me.tabTranslations.TabIndex = 1
        Me.tabTranslations.Text = "Translations"
        Me.tabTranslations.UseVisualStyleBackColor = True
        '
        'dgvTranslations
        '
        Me.dgvTranslations.AllowUserToAddRows = False
        Me.dgvTranslations.AllowUserToDeleteRows = False
        Me.dgvTranslations.AllowUserToOrderColumns = True
        Me.dgvTranslations.AllowUserToResizeRows = False
        Me.dgvTranslations.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTranslations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvTranslations.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTranslations.CheckBoxes = False
        Me.dgvTranslations.ColorColumnWidth = 0.0!
        Me.dgvTranslations.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        CellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CellStyle1.BackColor = System.Drawing.SystemColors.Control
        CellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        CellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        CellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        CellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTranslations.ColumnHeadersDefaultCellStyle = CellStyle1
        Me.dgvTranslations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTranslations.ColumnsSaved = False
        Me.dgvTranslations.ColumnsVisible = 2
        Me.dgvTranslations.DateColumns = CType(resources.GetObject("dgvTranslations.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.DateFormat = Nothing
        Me.dgvTranslations.DecimalColumns = CType(resources.GetObject("dgvTranslations.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.DecimalPlaces = 2
        CellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        CellStyle2.BackColor = System.Drawing.SystemColors.Window
        CellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        CellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        CellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        CellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTranslations.DefaultCellStyle = CellStyle2
        Me.dgvTranslations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTranslations.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvTranslations.FrozenColumns = CType(resources.GetObject("dgvTranslations.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.GroupBrowse = False
        Me.dgvTranslations.HiddenColumns = CType(resources.GetObject("dgvTranslations.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.IDColumn = 2
        Me.dgvTranslations.IgnoreSpecialColumns = False
        Me.dgvTranslations.Location = New System.Drawing.Point(0, 0)
        Me.dgvTranslations.MoneyColumns = CType(resources.GetObject("dgvTranslations.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.Name = "dgvTranslations"
        Me.dgvTranslations.Navigator = False
        Me.dgvTranslations.NavigatorNode = Nothing
        Me.dgvTranslations.Notifications = False
        Me.dgvTranslations.PercentColumns = CType(resources.GetObject("dgvTranslations.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.PickerName = Nothing
        Me.dgvTranslations.ReadOnly = True
        Me.dgvTranslations.RowHeadersVisible = False
        Me.dgvTranslations.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        CellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvTranslations.RowsDefaultCellStyle = CellStyle3
        Me.dgvTranslations.RowTemplate.Height = 19
        Me.dgvTranslations.SaveColumns = True
        Me.dgvTranslations.SelectFirstRow = False
        Me.dgvTranslations.SelectFirstRowValue = -9999
        Me.dgvTranslations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTranslations.Size = New System.Drawing.Size(673, 389)
        Me.dgvTranslations.StandardTab = True
        Me.dgvTranslations.SubduedColumns = CType(resources.GetObject("dgvTranslations.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TabIndex = 0
        Me.dgvTranslations.TimeColumns = CType(resources.GetObject("dgvTranslations.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TimeFormat = Nothing
        Me.dgvTranslations.WeekdayColumns = CType(resources.GetObject("dgvTranslations.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tmrSaveAndClose
        '
        '
        'frmWebTextEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(697, 457)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(713, 493)
        Me.Name = "frmWebTextEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Help Text"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.txtHTML.ResumeLayout(False)
        Me.txtHTML.PerformLayout()
        Me.tabTranslations.ResumeLayout(False)
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtUsedOn As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents tabTranslations As System.Windows.Forms.TabPage

    Friend WithEvents rdoPlainText As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoHTML As TELLERA.Common.Controls.RadioButton
    Friend WithEvents txtPlainText As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents tmrSaveAndClose As System.Windows.Forms.Timer
    Friend WithEvents dgvTranslations As TELLERA.Common.Controls.DataGridView
End Class
