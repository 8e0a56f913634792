Partial Class frmWordMergeDocumentEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabWordMergeDocument As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtWordMergeDocument As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents opnWordMergeDocument As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultAttachmentType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWordMergeDocumentEdit))
        Me.tabWordMergeDocument = New System.Windows.Forms.TabPage()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.btnSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtWordMergeDocument = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.opnWordMergeDocument = New System.Windows.Forms.OpenFileDialog()
        Me.cboDefaultAttachmentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabWordMergeDocument.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabWordMergeDocument)
        Me.tabItem.Size = New System.Drawing.Size(495, 298)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(428, 314)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(345, 314)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(273, 314)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabWordMergeDocument
        '
        Me.tabWordMergeDocument.Controls.Add(Me.Label2)
        Me.tabWordMergeDocument.Controls.Add(Me.cboDefaultAttachmentType)
        Me.tabWordMergeDocument.Controls.Add(Me.txtDescription)
        Me.tabWordMergeDocument.Controls.Add(Me.btnSearch)
        Me.tabWordMergeDocument.Controls.Add(Me.txtWordMergeDocument)
        Me.tabWordMergeDocument.Controls.Add(Me.Label3)
        Me.tabWordMergeDocument.Controls.Add(Me.Label1)
        Me.tabWordMergeDocument.Location = New System.Drawing.Point(4, 22)
        Me.tabWordMergeDocument.Name = "tabWordMergeDocument"
        Me.tabWordMergeDocument.Size = New System.Drawing.Size(487, 272)
        Me.tabWordMergeDocument.TabIndex = 0
        Me.tabWordMergeDocument.Text = "Word Merge Document"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(146, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(325, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(447, 32)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Tag = "StoredFile"
        '
        'txtWordMergeDocument
        '
        Me.txtWordMergeDocument.Location = New System.Drawing.Point(146, 34)
        Me.txtWordMergeDocument.Name = "txtWordMergeDocument"
        Me.txtWordMergeDocument.ReadOnly = True
        Me.txtWordMergeDocument.Size = New System.Drawing.Size(295, 20)
        Me.txtWordMergeDocument.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Document:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnWordMergeDocument
        '
        Me.opnWordMergeDocument.Filter = "Word Document (*.docx)|*.docx|Word 97-2003 Document|*.doc"
        Me.opnWordMergeDocument.RestoreDirectory = True
        Me.opnWordMergeDocument.Title = "Find Microsoft Word Document"
        '
        'cboDefaultAttachmentType
        '
        Me.cboDefaultAttachmentType.DisplayMember = "Description"
        Me.cboDefaultAttachmentType.FormattingEnabled = True
        Me.cboDefaultAttachmentType.InitialValueIsNothing = False
        Me.cboDefaultAttachmentType.Location = New System.Drawing.Point(146, 60)
        Me.cboDefaultAttachmentType.Name = "cboDefaultAttachmentType"
        Me.cboDefaultAttachmentType.PreventDropDown = False
        Me.cboDefaultAttachmentType.SelectNothingFlag = False
        Me.cboDefaultAttachmentType.Size = New System.Drawing.Size(202, 21)
        Me.cboDefaultAttachmentType.TabIndex = 3
        Me.cboDefaultAttachmentType.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Default Attachment Type:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmWordMergeDocumentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(511, 341)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(432, 292)
        Me.Name = "frmWordMergeDocumentEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Word Merge Document"
        Me.tabItem.ResumeLayout(False)
        Me.tabWordMergeDocument.ResumeLayout(False)
        Me.tabWordMergeDocument.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
