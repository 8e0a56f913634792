Partial Public Class frmBillingReferenceEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Component Designer Generated Code "

    'Required by the Component Designer 
    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal objBillingReference As BillingReference)
        MyBase.New(objBillingReference)

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents txtBillingReference As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBillingReference As TELLERA.Common.Controls.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.lblBillingReference = New TELLERA.Common.Controls.Label()
        Me.txtBillingReference = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(442, 251)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(375, 267)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(292, 267)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'tabAudit
        '
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 267)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(220, 267)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.lblBillingReference)
        Me.tabDescription.Controls.Add(Me.txtBillingReference)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(434, 225)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Billing Reference"
        '
        'lblBillingReference
        '
        Me.lblBillingReference.AutoEllipsis = True
        Me.lblBillingReference.HighlightBorder = False
        Me.lblBillingReference.Location = New System.Drawing.Point(8, 16)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.Size(120, 20)
        Me.lblBillingReference.TabIndex = 7
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillingReference
        '
        Me.txtBillingReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBillingReference.Location = New System.Drawing.Point(128, 16)
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Size = New System.Drawing.Size(292, 20)
        Me.txtBillingReference.TabIndex = 0
        Me.txtBillingReference.Tag = "BillingReference"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Notes:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(128, 42)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(292, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Tag = "Description"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(128, 69)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(292, 142)
        Me.txtNotes.TabIndex = 2
        Me.txtNotes.Tag = "Notes"
        '
        'frmBillingReferenceEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(458, 296)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(474, 332)
        Me.Name = "frmBillingReferenceEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Billing Reference"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
