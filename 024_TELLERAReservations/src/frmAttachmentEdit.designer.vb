<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttachmentEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabAttachment As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtAttachment As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents opnAttachment As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents cboType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAllowWebDelete As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttachmentEdit))
        Me.tabAttachment = New System.Windows.Forms.TabPage()
        Me.chkAllowWebDelete = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.btnSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtAttachment = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.opnAttachment = New System.Windows.Forms.OpenFileDialog()
        Me.tabItem.SuspendLayout()
        Me.tabAttachment.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabAttachment)
        Me.tabItem.Size = New System.Drawing.Size(560, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 310)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 310)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabAttachment
        '
        Me.tabAttachment.Controls.Add(Me.chkAllowWebDelete)
        Me.tabAttachment.Controls.Add(Me.chkDisplayOnWeb)
        Me.tabAttachment.Controls.Add(Me.cboType)
        Me.tabAttachment.Controls.Add(Me.Label4)
        Me.tabAttachment.Controls.Add(Me.txtDescription)
        Me.tabAttachment.Controls.Add(Me.txtNotes)
        Me.tabAttachment.Controls.Add(Me.btnSearch)
        Me.tabAttachment.Controls.Add(Me.txtAttachment)
        Me.tabAttachment.Controls.Add(Me.Label3)
        Me.tabAttachment.Controls.Add(Me.Label2)
        Me.tabAttachment.Controls.Add(Me.Label1)
        Me.tabAttachment.Location = New System.Drawing.Point(4, 22)
        Me.tabAttachment.Name = "tabAttachment"
        Me.tabAttachment.Size = New System.Drawing.Size(552, 268)
        Me.tabAttachment.TabIndex = 0
        Me.tabAttachment.Text = "Attachment"
        '
        'chkAllowWebDelete
        '
        Me.chkAllowWebDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAllowWebDelete.AutoEllipsis = True
        Me.chkAllowWebDelete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowWebDelete.Enabled = False
        Me.chkAllowWebDelete.Location = New System.Drawing.Point(6, 227)
        Me.chkAllowWebDelete.Name = "chkAllowWebDelete"
        Me.chkAllowWebDelete.Size = New System.Drawing.Size(120, 24)
        Me.chkAllowWebDelete.TabIndex = 6
        Me.chkAllowWebDelete.Text = "Allow Web Delete:"
        Me.chkAllowWebDelete.UseVisualStyleBackColor = True
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(7, 201)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(119, 24)
        Me.chkDisplayOnWeb.TabIndex = 5
        Me.chkDisplayOnWeb.Text = "Display On Web:"
        Me.chkDisplayOnWeb.UseVisualStyleBackColor = True
        '
        'cboType
        '
        Me.cboType.DisplayMember = "Description"
        Me.cboType.FormattingEnabled = True
        Me.cboType.InitialValueIsNothing = False
        Me.cboType.Location = New System.Drawing.Point(110, 33)
        Me.cboType.Name = "cboType"
        Me.cboType.PreventDropDown = False
        Me.cboType.SelectNothingFlag = False
        Me.cboType.Size = New System.Drawing.Size(260, 21)
        Me.cboType.TabIndex = 1
        Me.cboType.Tag = "AttachmentTypeID"
        Me.cboType.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Type:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(110, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(368, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(110, 88)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(368, 107)
        Me.txtNotes.TabIndex = 4
        Me.txtNotes.Tag = "Notes"
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(374, 60)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Tag = "StoredFile"
        '
        'txtAttachment
        '
        Me.txtAttachment.Location = New System.Drawing.Point(110, 60)
        Me.txtAttachment.Name = "txtAttachment"
        Me.txtAttachment.ReadOnly = True
        Me.txtAttachment.Size = New System.Drawing.Size(260, 20)
        Me.txtAttachment.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Attachment:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Notes:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnAttachment
        '
        Me.opnAttachment.Filter = "All files (*.*)|*.*"
        Me.opnAttachment.RestoreDirectory = True
        Me.opnAttachment.Title = "Find Attachment"
        '
        'frmAttachmentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 337)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(432, 362)
        Me.Name = "frmAttachmentEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Attachment"
        Me.tabItem.ResumeLayout(False)
        Me.tabAttachment.ResumeLayout(False)
        Me.tabAttachment.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
