<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayWizardAdd
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboCalendarStyle = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCalendarStyle = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.SuspendLayout
        '
        'cboCalendarStyle
        '
        Me.cboCalendarStyle.DisplayMember = "Description"
        Me.cboCalendarStyle.InitialValueIsNothing = false
        Me.cboCalendarStyle.Location = New System.Drawing.Point(139, 65)
        Me.cboCalendarStyle.Name = "cboCalendarStyle"
        Me.cboCalendarStyle.PreventDropDown = false
        Me.cboCalendarStyle.SelectNothingFlag = false
        Me.cboCalendarStyle.Size = New System.Drawing.Size(184, 21)
        Me.cboCalendarStyle.TabIndex = 2
        Me.cboCalendarStyle.Tag = "CalendarStyleID"
        Me.cboCalendarStyle.ValueMember = "ID"
        '
        'lblCalendarStyle
        '
        Me.lblCalendarStyle.AutoEllipsis = true
        Me.lblCalendarStyle.HighlightBorder = false
        Me.lblCalendarStyle.Location = New System.Drawing.Point(12, 65)
        Me.lblCalendarStyle.Name = "lblCalendarStyle"
        Me.lblCalendarStyle.Size = New System.Drawing.Size(120, 20)
        Me.lblCalendarStyle.TabIndex = 14
        Me.lblCalendarStyle.Text = "Calendar Style:"
        Me.lblCalendarStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(139, 39)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(259, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Tag = "Description"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = true
        Me.Label2.HighlightBorder = false
        Me.Label2.Location = New System.Drawing.Point(12, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = true
        Me.Label1.HighlightBorder = false
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(0L)
        Me.calDate.Location = New System.Drawing.Point(139, 11)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(116, 20)
        Me.calDate.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = true
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(328, 202)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = true
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = true
        Me.btnOK.Location = New System.Drawing.Point(247, 202)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = true
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = true
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = false
        Me.Label3.Location = New System.Drawing.Point(8, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(395, 2)
        Me.Label3.TabIndex = 18
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = true
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(138, 92)
        Me.txtNotes.Multiline = true
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(260, 96)
        Me.txtNotes.TabIndex = 3
        Me.txtNotes.Tag = "Notes"
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = true
        Me.lblNotes.HighlightBorder = false
        Me.lblNotes.Location = New System.Drawing.Point(12, 91)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(120, 20)
        Me.lblNotes.TabIndex = 20
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmHolidayWizardAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(410, 233)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.calDate)
        Me.Controls.Add(Me.cboCalendarStyle)
        Me.Controls.Add(Me.lblCalendarStyle)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(426, 269)
        Me.Name = "frmHolidayWizardAdd"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Text = "Add Special Date"
        Me.ResumeLayout(false)
        Me.PerformLayout

    End Sub
    Friend WithEvents cboCalendarStyle As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCalendarStyle As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
End Class
