Partial Class frmBookingCancel
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Windows Form Designer generated code"

    Friend WithEvents txtCancelBy As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents txtCancelReason As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents mnuCheckSpelling As TELLERA.Common.Controls.MenuItem
    Friend WithEvents cboCancelReason As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblWho As TELLERA.Common.Controls.Label
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents lblReason As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBookingCancel))
        Me.lblWho = New TELLERA.Common.Controls.Label()
        Me.txtCancelBy = New System.Windows.Forms.TextBox()
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.mnuCheckSpelling = New TELLERA.Common.Controls.MenuItem()
        Me.txtCancelReason = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblReason = New TELLERA.Common.Controls.Label()
        Me.cboCancelReason = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'lblWho
        '
        Me.lblWho.AutoEllipsis = True
        Me.lblWho.HighlightBorder = False
        Me.lblWho.Location = New System.Drawing.Point(4, 28)
        Me.lblWho.Name = "lblWho"
        Me.lblWho.Size = New System.Drawing.Size(100, 23)
        Me.lblWho.TabIndex = 0
        Me.lblWho.Text = "Who Cancelled:"
        Me.lblWho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCancelBy
        '
        Me.txtCancelBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCancelBy.Location = New System.Drawing.Point(104, 28)
        Me.txtCancelBy.Name = "txtCancelBy"
        Me.txtCancelBy.Size = New System.Drawing.Size(220, 20)
        Me.txtCancelBy.TabIndex = 1
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(4, 52)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(100, 23)
        Me.lblNotes.TabIndex = 2
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(168, 124)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(248, 124)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuCheckSpelling.Image = CType(resources.GetObject("mnuCheckSpelling.Image"), System.Drawing.Image)
        Me.mnuCheckSpelling.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(100, 124)
        Me.mnuCheckSpelling.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuCheckSpelling.MenuText = "Spelling"
        Me.mnuCheckSpelling.Name = "mnuCheckSpelling"
        Me.mnuCheckSpelling.ShowMenuOnMouseMove = False
        Me.mnuCheckSpelling.Size = New System.Drawing.Size(64, 20)
        Me.mnuCheckSpelling.TabIndex = 5
        Me.mnuCheckSpelling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCancelReason
        '
        Me.txtCancelReason.AcceptsReturn = True
        Me.txtCancelReason.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCancelReason.Location = New System.Drawing.Point(104, 52)
        Me.txtCancelReason.Multiline = True
        Me.txtCancelReason.Name = "txtCancelReason"
        Me.txtCancelReason.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtCancelReason.Size = New System.Drawing.Size(220, 64)
        Me.txtCancelReason.TabIndex = 2
        Me.txtCancelReason.Tag = ""
        '
        'lblReason
        '
        Me.lblReason.AutoEllipsis = True
        Me.lblReason.HighlightBorder = False
        Me.lblReason.Location = New System.Drawing.Point(4, 4)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(100, 23)
        Me.lblReason.TabIndex = 7
        Me.lblReason.Text = "Reason:"
        Me.lblReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCancelReason
        '
        Me.cboCancelReason.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCancelReason.DisplayMember = "Description"
        Me.cboCancelReason.InitialValueIsNothing = False
        Me.cboCancelReason.Location = New System.Drawing.Point(104, 4)
        Me.cboCancelReason.Name = "cboCancelReason"
        Me.cboCancelReason.PreventDropDown = False
        Me.cboCancelReason.SelectNothingFlag = False
        Me.cboCancelReason.Size = New System.Drawing.Size(220, 21)
        Me.cboCancelReason.TabIndex = 0
        Me.cboCancelReason.ValueMember = "ID"
        '
        'frmBookingCancel
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(328, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.cboCancelReason)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.txtCancelReason)
        Me.Controls.Add(Me.mnuCheckSpelling)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.txtCancelBy)
        Me.Controls.Add(Me.lblWho)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(336, 184)
        Me.Name = "frmBookingCancel"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Cancel Status"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
