Partial Class frmReminderTypeEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

        'Form overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkInternal As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDueDateCalcMethod As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtDaysAllowed As TELLERA.Common.Controls.NumericTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.txtDaysAllowed = New TELLERA.Common.Controls.NumericTextBox(components)
        Me.cboDueDateCalcMethod = New TELLERA.Common.Controls.ComboBox(components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.chkInternal = New TELLERA.Common.Controls.CheckBox(components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(386, 201)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(319, 217)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(236, 217)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(432, 214)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 217)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(164, 217)
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtDaysAllowed)
        Me.tabDescription.Controls.Add(Me.cboDueDateCalcMethod)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.chkInternal)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(378, 175)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Reminder Type"
        '
        'txtDaysAllowed
        '
        Me.txtDaysAllowed.DecimalPlaces = 0
        Me.txtDaysAllowed.DefaultValue = 0
        Me.txtDaysAllowed.Location = New System.Drawing.Point(128, 36)
        Me.txtDaysAllowed.MaximumValue = 32767
        Me.txtDaysAllowed.MinimumValue = 0
        Me.txtDaysAllowed.Name = "txtDaysAllowed"
        Me.txtDaysAllowed.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtDaysAllowed.Size = New System.Drawing.Size(72, 20)
        Me.txtDaysAllowed.TabIndex = 1
        Me.txtDaysAllowed.Tag = "DaysAllowed"
        Me.txtDaysAllowed.Text = "0"
        Me.txtDaysAllowed.Value = 0
        '
        'cboDueDateCalcMethod
        '
        Me.cboDueDateCalcMethod.DisplayMember = "Description"
        Me.cboDueDateCalcMethod.InitialValueIsNothing = False
        Me.cboDueDateCalcMethod.Location = New System.Drawing.Point(128, 64)
        Me.cboDueDateCalcMethod.Name = "cboDueDateCalcMethod"
        Me.cboDueDateCalcMethod.PreventDropDown = False
        Me.cboDueDateCalcMethod.SelectNothingFlag = False
        Me.cboDueDateCalcMethod.Size = New System.Drawing.Size(160, 21)
        Me.cboDueDateCalcMethod.TabIndex = 2
        Me.cboDueDateCalcMethod.Tag = "DueDateCalcMethod"
        Me.cboDueDateCalcMethod.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Due Date Based On:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInternal
        '
        Me.chkInternal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternal.Location = New System.Drawing.Point(8, 148)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(136, 24)
        Me.chkInternal.TabIndex = 4
        Me.chkInternal.Text = "Internal:"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(128, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(242, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(128, 92)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(244, 52)
        Me.txtNotes.TabIndex = 3
        Me.txtNotes.Tag = "DefaultNote"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 16
        Me.Label4.Tag = "Notes"
        Me.Label4.Text = "Notes:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Days Allowed:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Reminder Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReminderTypeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(402, 246)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 280)
        Me.Name = "frmReminderTypeEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Reminder Type"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    End Class
