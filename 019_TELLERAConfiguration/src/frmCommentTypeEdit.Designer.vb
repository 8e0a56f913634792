Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Partial Public Class frmCommentTypeEdit
    Inherits EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal objCommentType As CommentType)
        MyBase.New(objCommentType)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCommentType As TELLERA.Common.Controls.Label
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtComments As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkConfirmationFooter As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkEditable As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblConfirmationFooter As TELLERA.Common.Controls.Label
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents pnlComments As System.Windows.Forms.Panel
    Friend WithEvents txtWebDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents chkInternal As TELLERA.Common.Controls.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlComments = New System.Windows.Forms.Panel()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtComments = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblConfirmationFooter = New TELLERA.Common.Controls.Label()
        Me.chkInternal = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkConfirmationFooter = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEditable = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblCommentType = New TELLERA.Common.Controls.Label()
        Me.txtWebDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout
        Me.tabDescription.SuspendLayout
        Me.pnlComments.SuspendLayout
        Me.gbVirtual.SuspendLayout
        Me.SuspendLayout
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(560, 319)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 335)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 335)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, true)
        Me.tabAudit.Size = New System.Drawing.Size(416, 255)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 335)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 335)
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlComments)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.lblCommentType)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 293)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Comment Type"
        '
        'pnlComments
        '
        Me.pnlComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlComments.Controls.Add(Me.Label4)
        Me.pnlComments.Controls.Add(Me.txtComments)
        Me.pnlComments.Controls.Add(Me.lblConfirmationFooter)
        Me.pnlComments.Controls.Add(Me.chkInternal)
        Me.pnlComments.Controls.Add(Me.chkConfirmationFooter)
        Me.pnlComments.Controls.Add(Me.chkEditable)
        Me.pnlComments.Location = New System.Drawing.Point(3, 34)
        Me.pnlComments.Name = "pnlComments"
        Me.pnlComments.Size = New System.Drawing.Size(546, 173)
        Me.pnlComments.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = true
        Me.Label4.HighlightBorder = false
        Me.Label4.Location = New System.Drawing.Point(5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 24
        Me.Label4.Tag = "Comments"
        Me.Label4.Text = "Comments:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComments
        '
        Me.txtComments.AcceptsReturn = true
        Me.txtComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtComments.Location = New System.Drawing.Point(154, 0)
        Me.txtComments.Multiline = true
        Me.txtComments.Name = "txtComments"
        Me.txtComments.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtComments.Size = New System.Drawing.Size(376, 87)
        Me.txtComments.TabIndex = 0
        Me.txtComments.Tag = "DefaultNote"
        '
        'lblConfirmationFooter
        '
        Me.lblConfirmationFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.lblConfirmationFooter.AutoEllipsis = true
        Me.lblConfirmationFooter.AutoSize = true
        Me.lblConfirmationFooter.HighlightBorder = false
        Me.lblConfirmationFooter.Location = New System.Drawing.Point(175, 124)
        Me.lblConfirmationFooter.Name = "lblConfirmationFooter"
        Me.lblConfirmationFooter.Size = New System.Drawing.Size(228, 13)
        Me.lblConfirmationFooter.TabIndex = 28
        Me.lblConfirmationFooter.Text = "(Applies To Reservation Level Comments Only)"
        Me.lblConfirmationFooter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInternal
        '
        Me.chkInternal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.chkInternal.AutoEllipsis = true
        Me.chkInternal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternal.Location = New System.Drawing.Point(5, 93)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(164, 24)
        Me.chkInternal.TabIndex = 1
        Me.chkInternal.Text = "Internal:"
        '
        'chkConfirmationFooter
        '
        Me.chkConfirmationFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.chkConfirmationFooter.AutoEllipsis = true
        Me.chkConfirmationFooter.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkConfirmationFooter.Location = New System.Drawing.Point(5, 119)
        Me.chkConfirmationFooter.Name = "chkConfirmationFooter"
        Me.chkConfirmationFooter.Size = New System.Drawing.Size(164, 24)
        Me.chkConfirmationFooter.TabIndex = 2
        Me.chkConfirmationFooter.Text = "Print In Confirmation Footer:"
        '
        'chkEditable
        '
        Me.chkEditable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.chkEditable.AutoEllipsis = true
        Me.chkEditable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEditable.Location = New System.Drawing.Point(5, 145)
        Me.chkEditable.Name = "chkEditable"
        Me.chkEditable.Size = New System.Drawing.Size(164, 24)
        Me.chkEditable.TabIndex = 3
        Me.chkEditable.Text = "Editable:"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.txtWebDescription)
        Me.gbVirtual.Controls.Add(Me.Label1)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 213)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(546, 77)
        Me.gbVirtual.TabIndex = 2
        Me.gbVirtual.TabStop = false
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = true
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(5, 19)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(164, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(157, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(376, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'lblCommentType
        '
        Me.lblCommentType.AutoEllipsis = true
        Me.lblCommentType.HighlightBorder = false
        Me.lblCommentType.Location = New System.Drawing.Point(8, 8)
        Me.lblCommentType.Name = "lblCommentType"
        Me.lblCommentType.Size = New System.Drawing.Size(120, 20)
        Me.lblCommentType.TabIndex = 21
        Me.lblCommentType.Text = "Comment Type:"
        Me.lblCommentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebDescription
        '
        Me.txtWebDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtWebDescription.Location = New System.Drawing.Point(154, 49)
        Me.txtWebDescription.Name = "txtWebDescription"
        Me.txtWebDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtWebDescription.Size = New System.Drawing.Size(376, 20)
        Me.txtWebDescription.TabIndex = 1
        Me.txtWebDescription.Tag = "WebDescription"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = true
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = false
        Me.Label1.Location = New System.Drawing.Point(5, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Display Text:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCommentTypeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.ClientSize = New System.Drawing.Size(576, 362)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(553, 398)
        Me.Name = "frmCommentTypeEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.ShowInActiveCheckBox = true
        Me.Text = "Comment Type"
        Me.tabItem.ResumeLayout(false)
        Me.tabDescription.ResumeLayout(false)
        Me.tabDescription.PerformLayout
        Me.pnlComments.ResumeLayout(false)
        Me.pnlComments.PerformLayout
        Me.gbVirtual.ResumeLayout(false)
        Me.gbVirtual.PerformLayout
        Me.ResumeLayout(false)

End Sub



#End Region

End Class
