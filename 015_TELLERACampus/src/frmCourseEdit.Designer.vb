<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourseEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtSection = New System.Windows.Forms.TextBox
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.txtCourse = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.cboSubject = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSubject = New TELLERA.Common.Controls.Label
        Me.txtReservationID = New System.Windows.Forms.TextBox
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.numEstimatedEnrollment = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboInstructor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.txtCourseTitle = New System.Windows.Forms.TextBox
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.numCreditHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(568, 380)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(501, 396)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(418, 396)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 396)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(346, 396)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.numCreditHours)
        Me.tabDescription.Controls.Add(Me.Label9)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.txtSection)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.txtCourse)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.cboSubject)
        Me.tabDescription.Controls.Add(Me.lblSubject)
        Me.tabDescription.Controls.Add(Me.txtReservationID)
        Me.tabDescription.Controls.Add(Me.Label8)
        Me.tabDescription.Controls.Add(Me.Label6)
        Me.tabDescription.Controls.Add(Me.numEstimatedEnrollment)
        Me.tabDescription.Controls.Add(Me.cboInstructor)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.txtCourseTitle)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(560, 354)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Course"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(12, 227)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Notes:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(131, 224)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(426, 127)
        Me.txtNotes.TabIndex = 8
        Me.txtNotes.Tag = "Notes"
        '
        'txtSection
        '
        Me.txtSection.Location = New System.Drawing.Point(131, 66)
        Me.txtSection.Name = "txtSection"
        Me.txtSection.Size = New System.Drawing.Size(239, 20)
        Me.txtSection.TabIndex = 2
        Me.txtSection.Tag = "Section"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(12, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Section:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCourse
        '
        Me.txtCourse.Location = New System.Drawing.Point(131, 40)
        Me.txtCourse.Name = "txtCourse"
        Me.txtCourse.Size = New System.Drawing.Size(239, 20)
        Me.txtCourse.TabIndex = 1
        Me.txtCourse.Tag = "Course"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Course Number:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubject
        '
        Me.cboSubject.DisplayMember = "Description"
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.InitialValueIsNothing = False
        Me.cboSubject.Location = New System.Drawing.Point(131, 92)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.PreventDropDown = False
        Me.cboSubject.SelectNothingFlag = False
        Me.cboSubject.Size = New System.Drawing.Size(239, 21)
        Me.cboSubject.TabIndex = 3
        Me.cboSubject.Tag = "SubjectID"
        Me.cboSubject.ValueMember = "ID"
        '
        'lblSubject
        '
        Me.lblSubject.AutoEllipsis = True
        Me.lblSubject.HighlightBorder = False
        Me.lblSubject.Location = New System.Drawing.Point(12, 95)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(108, 13)
        Me.lblSubject.TabIndex = 16
        Me.lblSubject.Text = "Subject:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReservationID
        '
        Me.txtReservationID.Location = New System.Drawing.Point(131, 198)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.ReadOnly = True
        Me.txtReservationID.Size = New System.Drawing.Size(77, 20)
        Me.txtReservationID.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(12, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Reservation ID:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(12, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Estimated Enrollment:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numEstimatedEnrollment
        '
        Me.numEstimatedEnrollment.DecimalPlaces = 0
        Me.numEstimatedEnrollment.DefaultValue = 0
        Me.numEstimatedEnrollment.Location = New System.Drawing.Point(131, 146)
        Me.numEstimatedEnrollment.MaximumValue = 999999
        Me.numEstimatedEnrollment.MinimumValue = 0
        Me.numEstimatedEnrollment.Name = "numEstimatedEnrollment"
        Me.numEstimatedEnrollment.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numEstimatedEnrollment.Size = New System.Drawing.Size(77, 20)
        Me.numEstimatedEnrollment.TabIndex = 5
        Me.numEstimatedEnrollment.Text = "0"
        Me.numEstimatedEnrollment.Value = 0
        '
        'cboInstructor
        '
        Me.cboInstructor.DisplayMember = "Description"
        Me.cboInstructor.FormattingEnabled = True
        Me.cboInstructor.InitialValueIsNothing = False
        Me.cboInstructor.Location = New System.Drawing.Point(131, 119)
        Me.cboInstructor.Name = "cboInstructor"
        Me.cboInstructor.PreventDropDown = False
        Me.cboInstructor.SelectNothingFlag = False
        Me.cboInstructor.Size = New System.Drawing.Size(239, 21)
        Me.cboInstructor.TabIndex = 4
        Me.cboInstructor.Tag = "InstructorID"
        Me.cboInstructor.ValueMember = "ID"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(12, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Instructor:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.Location = New System.Drawing.Point(131, 14)
        Me.txtCourseTitle.Name = "txtCourseTitle"
        Me.txtCourseTitle.Size = New System.Drawing.Size(239, 20)
        Me.txtCourseTitle.TabIndex = 0
        Me.txtCourseTitle.Tag = "CourseTitle"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(12, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Title:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(12, 175)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Credit Hours:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCreditHours
        '
        Me.numCreditHours.DecimalPlaces = 2
        Me.numCreditHours.DefaultValue = 0
        Me.numCreditHours.Location = New System.Drawing.Point(131, 172)
        Me.numCreditHours.MaximumValue = 999999
        Me.numCreditHours.MinimumValue = 0
        Me.numCreditHours.Name = "numCreditHours"
        Me.numCreditHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numCreditHours.Size = New System.Drawing.Size(77, 20)
        Me.numCreditHours.TabIndex = 6
        Me.numCreditHours.Text = "0.00"
        Me.numCreditHours.Value = 0
        '
        'frmCourseEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(584, 425)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(592, 459)
        Me.Name = "frmCourseEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Course"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numEstimatedEnrollment As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboInstructor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCourseTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtReservationID As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSubject As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSubject As TELLERA.Common.Controls.Label
    Friend WithEvents txtSection As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCourse As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents numCreditHours As TELLERA.Common.Controls.NumericTextBox

End Class
