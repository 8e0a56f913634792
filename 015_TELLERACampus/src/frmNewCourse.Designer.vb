<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewCourse
    Inherits TELLERA.Common.BaseObjects.GenericForm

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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewCourse))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.numCreditHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtSection = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtCourse = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboSubject = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSubject = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.numEstimatedEnrollment = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboInstructor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtCourseTitle = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.dgvCourseDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.btnNew = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.tabNewCourse = New System.Windows.Forms.TabControl()
        Me.tabCourse = New System.Windows.Forms.TabPage()
        Me.tabUDFs = New System.Windows.Forms.TabPage()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClearUDFValue = New TELLERA.Common.Controls.Button()
        Me.btnSetUDFValue = New TELLERA.Common.Controls.Button()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tabNewCourse.SuspendLayout()
        Me.tabCourse.SuspendLayout()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(708, 443)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(627, 443)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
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
        Me.Label1.Location = New System.Drawing.Point(3, 438)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(780, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.numCreditHours)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtNotes)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtSection)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCourse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboSubject)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSubject)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.numEstimatedEnrollment)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboInstructor)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtCourseTitle)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1MinSize = 250
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvCourseDates)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Size = New System.Drawing.Size(766, 400)
        Me.SplitContainer1.SplitterDistance = 263
        Me.SplitContainer1.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(6, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Credit Hours:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCreditHours
        '
        Me.numCreditHours.DecimalPlaces = 2
        Me.numCreditHours.DefaultValue = 0R
        Me.numCreditHours.Location = New System.Drawing.Point(125, 167)
        Me.numCreditHours.MaximumValue = 999999.0R
        Me.numCreditHours.MinimumValue = 0R
        Me.numCreditHours.Name = "numCreditHours"
        Me.numCreditHours.Nullable = False
        Me.numCreditHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.AllNumbers
        Me.numCreditHours.Size = New System.Drawing.Size(77, 20)
        Me.numCreditHours.TabIndex = 6
        Me.numCreditHours.Text = "0"
        Me.numCreditHours.Value = 0R
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(6, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Notes:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(125, 193)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(638, 67)
        Me.txtNotes.TabIndex = 7
        Me.txtNotes.Tag = "Notes"
        '
        'txtSection
        '
        Me.txtSection.Location = New System.Drawing.Point(125, 61)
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
        Me.Label7.Location = New System.Drawing.Point(6, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Section:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCourse
        '
        Me.txtCourse.Location = New System.Drawing.Point(125, 35)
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
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Course Number:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSubject
        '
        Me.cboSubject.DisplayMember = "Description"
        Me.cboSubject.FormattingEnabled = True
        Me.cboSubject.InitialValueIsNothing = True
        Me.cboSubject.Location = New System.Drawing.Point(125, 87)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.PreventDropDown = False
        Me.cboSubject.SelectNothingFlag = True
        Me.cboSubject.Size = New System.Drawing.Size(239, 21)
        Me.cboSubject.TabIndex = 3
        Me.cboSubject.Tag = "SubjectID"
        Me.cboSubject.ValueMember = "ID"
        '
        'lblSubject
        '
        Me.lblSubject.AutoEllipsis = True
        Me.lblSubject.HighlightBorder = False
        Me.lblSubject.Location = New System.Drawing.Point(6, 90)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(108, 13)
        Me.lblSubject.TabIndex = 39
        Me.lblSubject.Text = "Subject:"
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(6, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Estimated Enrollment:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numEstimatedEnrollment
        '
        Me.numEstimatedEnrollment.DecimalPlaces = 0
        Me.numEstimatedEnrollment.DefaultValue = 0R
        Me.numEstimatedEnrollment.Location = New System.Drawing.Point(125, 141)
        Me.numEstimatedEnrollment.MaximumValue = 999999.0R
        Me.numEstimatedEnrollment.MinimumValue = 0R
        Me.numEstimatedEnrollment.Name = "numEstimatedEnrollment"
        Me.numEstimatedEnrollment.Nullable = False
        Me.numEstimatedEnrollment.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.AllNumbers
        Me.numEstimatedEnrollment.Size = New System.Drawing.Size(77, 20)
        Me.numEstimatedEnrollment.TabIndex = 5
        Me.numEstimatedEnrollment.Text = "0"
        Me.numEstimatedEnrollment.Value = 0R
        '
        'cboInstructor
        '
        Me.cboInstructor.DisplayMember = "Description"
        Me.cboInstructor.FormattingEnabled = True
        Me.cboInstructor.InitialValueIsNothing = True
        Me.cboInstructor.Location = New System.Drawing.Point(125, 114)
        Me.cboInstructor.Name = "cboInstructor"
        Me.cboInstructor.PreventDropDown = False
        Me.cboInstructor.SelectNothingFlag = True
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
        Me.Label5.Location = New System.Drawing.Point(6, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Instructor:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.Location = New System.Drawing.Point(125, 9)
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
        Me.Label4.Location = New System.Drawing.Point(6, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Title:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvCourseDates
        '
        Me.dgvCourseDates.AllowUserToAddRows = False
        Me.dgvCourseDates.AllowUserToDeleteRows = False
        Me.dgvCourseDates.AllowUserToOrderColumns = True
        Me.dgvCourseDates.AllowUserToResizeRows = False
        Me.dgvCourseDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourseDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourseDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourseDates.CheckBoxes = False
        Me.dgvCourseDates.ColorColumnWidth = 0.0!
        Me.dgvCourseDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCourseDates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCourseDates.ColumnsSaved = False
        Me.dgvCourseDates.ColumnsVisible = 7
        Me.dgvCourseDates.DateColumns = CType(resources.GetObject("dgvCourseDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.DateFormat = Nothing
        Me.dgvCourseDates.DecimalColumns = CType(resources.GetObject("dgvCourseDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourseDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCourseDates.FrozenColumns = CType(resources.GetObject("dgvCourseDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.GroupBrowse = False
        Me.dgvCourseDates.HiddenColumns = CType(resources.GetObject("dgvCourseDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.IDColumn = 7
        Me.dgvCourseDates.IgnoreSpecialColumns = False
        Me.dgvCourseDates.Location = New System.Drawing.Point(0, 21)
        Me.dgvCourseDates.MoneyColumns = CType(resources.GetObject("dgvCourseDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.MultiSelect = False
        Me.dgvCourseDates.Name = "dgvCourseDates"
        Me.dgvCourseDates.Navigator = False
        Me.dgvCourseDates.NavigatorNode = Nothing
        Me.dgvCourseDates.Notifications = False
        Me.dgvCourseDates.PercentColumns = CType(resources.GetObject("dgvCourseDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.PickerName = Nothing
        Me.dgvCourseDates.ReadOnly = True
        Me.dgvCourseDates.RowHeadersVisible = False
        Me.dgvCourseDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourseDates.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCourseDates.RowTemplate.Height = 19
        Me.dgvCourseDates.SaveColumns = True
        Me.dgvCourseDates.SelectFirstRow = False
        Me.dgvCourseDates.SelectFirstRowValue = -9999
        Me.dgvCourseDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourseDates.Size = New System.Drawing.Size(677, 112)
        Me.dgvCourseDates.StandardTab = True
        Me.dgvCourseDates.SubduedColumns = CType(resources.GetObject("dgvCourseDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.TabIndex = 31
        Me.dgvCourseDates.TimeColumns = CType(resources.GetObject("dgvCourseDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.TimeFormat = Nothing
        Me.dgvCourseDates.WeekdayColumns = CType(resources.GetObject("dgvCourseDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnEdit)
        Me.Panel2.Controls.Add(Me.btnNew)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(677, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(89, 112)
        Me.Panel2.TabIndex = 32
        '
        'btnDelete
        '
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 50)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(6, 25)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(6, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(766, 21)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Course Dates"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabNewCourse
        '
        Me.tabNewCourse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabNewCourse.Controls.Add(Me.tabCourse)
        Me.tabNewCourse.Controls.Add(Me.tabUDFs)
        Me.tabNewCourse.Location = New System.Drawing.Point(3, 3)
        Me.tabNewCourse.Name = "tabNewCourse"
        Me.tabNewCourse.SelectedIndex = 0
        Me.tabNewCourse.Size = New System.Drawing.Size(780, 432)
        Me.tabNewCourse.TabIndex = 3
        '
        'tabCourse
        '
        Me.tabCourse.Controls.Add(Me.SplitContainer1)
        Me.tabCourse.Location = New System.Drawing.Point(4, 22)
        Me.tabCourse.Name = "tabCourse"
        Me.tabCourse.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourse.Size = New System.Drawing.Size(772, 406)
        Me.tabCourse.TabIndex = 0
        Me.tabCourse.Text = "Course"
        Me.tabCourse.UseVisualStyleBackColor = True
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Controls.Add(Me.Panel1)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Size = New System.Drawing.Size(772, 406)
        Me.tabUDFs.TabIndex = 15
        Me.tabUDFs.Text = "User Defined Fields"
        Me.tabUDFs.UseVisualStyleBackColor = True
        '
        'dgvUDFs
        '
        Me.dgvUDFs.AllowUserToAddRows = False
        Me.dgvUDFs.AllowUserToDeleteRows = False
        Me.dgvUDFs.AllowUserToOrderColumns = True
        Me.dgvUDFs.AllowUserToResizeRows = False
        Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUDFs.CheckBoxes = False
        Me.dgvUDFs.ColorColumnWidth = 0.0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 4
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 4
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(0, 0)
        Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.MultiSelect = False
        Me.dgvUDFs.Name = "dgvUDFs"
        Me.dgvUDFs.Navigator = False
        Me.dgvUDFs.NavigatorNode = Nothing
        Me.dgvUDFs.Notifications = False
        Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.PickerName = Nothing
        Me.dgvUDFs.ReadOnly = True
        Me.dgvUDFs.RowHeadersVisible = False
        Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(415, 409)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 0
        Me.dgvUDFs.Tag = "UDFs"
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClearUDFValue)
        Me.Panel1.Controls.Add(Me.btnSetUDFValue)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(415, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(86, 409)
        Me.Panel1.TabIndex = 1
        '
        'btnClearUDFValue
        '
        Me.btnClearUDFValue.AutoEllipsis = True
        Me.btnClearUDFValue.Location = New System.Drawing.Point(6, 32)
        Me.btnClearUDFValue.Name = "btnClearUDFValue"
        Me.btnClearUDFValue.Size = New System.Drawing.Size(75, 23)
        Me.btnClearUDFValue.TabIndex = 1
        Me.btnClearUDFValue.Text = "C&lear Value"
        Me.btnClearUDFValue.UseVisualStyleBackColor = True
        '
        'btnSetUDFValue
        '
        Me.btnSetUDFValue.AutoEllipsis = True
        Me.btnSetUDFValue.Location = New System.Drawing.Point(6, 3)
        Me.btnSetUDFValue.Name = "btnSetUDFValue"
        Me.btnSetUDFValue.Size = New System.Drawing.Size(75, 23)
        Me.btnSetUDFValue.TabIndex = 0
        Me.btnSetUDFValue.Text = "Set &Value"
        Me.btnSetUDFValue.UseVisualStyleBackColor = True
        '
        'tmrStartup
        '
        '
        'frmNewCourse
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(786, 471)
        Me.Controls.Add(Me.tabNewCourse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(802, 509)
        Me.Name = "frmNewCourse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "New Course"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.tabNewCourse.ResumeLayout(False)
        Me.tabCourse.ResumeLayout(False)
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtSection As TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCourse As TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSubject As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSubject As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numEstimatedEnrollment As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboInstructor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCourseTitle As TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents numCreditHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents tabNewCourse As TabControl
    Friend WithEvents tabCourse As TabPage
    Friend WithEvents tabUDFs As TabPage
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnClearUDFValue As TELLERA.Common.Controls.Button
    Friend WithEvents btnSetUDFValue As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCourseDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnNew As TELLERA.Common.Controls.Button
    Friend WithEvents tmrStartup As Timer
End Class
