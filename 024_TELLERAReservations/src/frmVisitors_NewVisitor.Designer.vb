<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisitors_NewVisitor
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtCompanyName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblCompanyName = New TELLERA.Common.Controls.Label()
        Me.txtPhone = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblPhone = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblEmailAddress = New TELLERA.Common.Controls.Label()
        Me.txtName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblName = New TELLERA.Common.Controls.Label()
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.pnlVisitor = New System.Windows.Forms.Panel()
        Me.pnlBuilding = New System.Windows.Forms.Panel()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.pnlVisitor.SuspendLayout()
        Me.pnlBuilding.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyName.Location = New System.Drawing.Point(116, 40)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtCompanyName.Size = New System.Drawing.Size(426, 20)
        Me.txtCompanyName.TabIndex = 1
        Me.txtCompanyName.Tag = "CompanyName"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.AutoEllipsis = True
        Me.lblCompanyName.HighlightBorder = False
        Me.lblCompanyName.Location = New System.Drawing.Point(4, 40)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(100, 20)
        Me.lblCompanyName.TabIndex = 78
        Me.lblCompanyName.Text = "Company Name:"
        Me.lblCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(116, 94)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtPhone.Size = New System.Drawing.Size(426, 20)
        Me.txtPhone.TabIndex = 3
        Me.txtPhone.Tag = "Phone"
        '
        'lblPhone
        '
        Me.lblPhone.AutoEllipsis = True
        Me.lblPhone.HighlightBorder = False
        Me.lblPhone.Location = New System.Drawing.Point(4, 94)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(100, 20)
        Me.lblPhone.TabIndex = 77
        Me.lblPhone.Text = "Phone:"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(116, 66)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtEmailAddress.Size = New System.Drawing.Size(426, 20)
        Me.txtEmailAddress.TabIndex = 2
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.AutoEllipsis = True
        Me.lblEmailAddress.HighlightBorder = False
        Me.lblEmailAddress.Location = New System.Drawing.Point(4, 66)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(100, 20)
        Me.lblEmailAddress.TabIndex = 76
        Me.lblEmailAddress.Text = "Email Address:"
        Me.lblEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(116, 14)
        Me.txtName.Name = "txtName"
        Me.txtName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtName.Size = New System.Drawing.Size(426, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Tag = "TempResourceDescription"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(116, 120)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(426, 171)
        Me.txtNotes.TabIndex = 4
        Me.txtNotes.Tag = "Notes"
        '
        'lblName
        '
        Me.lblName.AutoEllipsis = True
        Me.lblName.HighlightBorder = False
        Me.lblName.Location = New System.Drawing.Point(4, 14)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(100, 20)
        Me.lblName.TabIndex = 75
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(4, 120)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(100, 20)
        Me.lblNotes.TabIndex = 74
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(473, 328)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(392, 328)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 322)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(544, 2)
        Me.Label1.TabIndex = 81
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlVisitor
        '
        Me.pnlVisitor.Controls.Add(Me.lblName)
        Me.pnlVisitor.Controls.Add(Me.Label1)
        Me.pnlVisitor.Controls.Add(Me.txtName)
        Me.pnlVisitor.Controls.Add(Me.btnOK)
        Me.pnlVisitor.Controls.Add(Me.lblEmailAddress)
        Me.pnlVisitor.Controls.Add(Me.btnCancel)
        Me.pnlVisitor.Controls.Add(Me.txtEmailAddress)
        Me.pnlVisitor.Controls.Add(Me.txtNotes)
        Me.pnlVisitor.Controls.Add(Me.lblNotes)
        Me.pnlVisitor.Controls.Add(Me.txtCompanyName)
        Me.pnlVisitor.Controls.Add(Me.lblPhone)
        Me.pnlVisitor.Controls.Add(Me.lblCompanyName)
        Me.pnlVisitor.Controls.Add(Me.txtPhone)
        Me.pnlVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVisitor.Location = New System.Drawing.Point(0, 35)
        Me.pnlVisitor.Name = "pnlVisitor"
        Me.pnlVisitor.Size = New System.Drawing.Size(551, 354)
        Me.pnlVisitor.TabIndex = 1
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.cboBuilding)
        Me.pnlBuilding.Controls.Add(Me.lblBuilding)
        Me.pnlBuilding.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBuilding.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(551, 35)
        Me.pnlBuilding.TabIndex = 0
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.FormattingEnabled = True
        Me.cboBuilding.InitialValueIsNothing = True
        Me.cboBuilding.Location = New System.Drawing.Point(116, 12)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = True
        Me.cboBuilding.Size = New System.Drawing.Size(226, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(4, 11)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 20)
        Me.lblBuilding.TabIndex = 76
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmVisitors_NewVisitor
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(551, 389)
        Me.Controls.Add(Me.pnlVisitor)
        Me.Controls.Add(Me.pnlBuilding)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(436, 266)
        Me.Name = "frmVisitors_NewVisitor"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "New Visitor"
        Me.pnlVisitor.ResumeLayout(False)
        Me.pnlVisitor.PerformLayout()
        Me.pnlBuilding.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCompanyName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblCompanyName As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblPhone As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblEmailAddress As TELLERA.Common.Controls.Label
    Friend WithEvents txtName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblName As TELLERA.Common.Controls.Label
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlVisitor As System.Windows.Forms.Panel
    Friend WithEvents pnlBuilding As System.Windows.Forms.Panel
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
End Class
