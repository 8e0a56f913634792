<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeletedView
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If

    MyBase.Dispose(disposing)

  End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeletedView))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabReminder = New System.Windows.Forms.TabPage()
        Me.txtDateCompleted = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtDateDue = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtResponsibleUser = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtReminderDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtReminderNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtReminderType = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.tabComment = New System.Windows.Forms.TabPage()
        Me.txtCommentDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtCommentNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtCommentType = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.tabUDF = New System.Windows.Forms.TabPage()
        Me.txtUDFValue = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtUDFField = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlDeleted = New System.Windows.Forms.Panel()
        Me.lblDateDeleted = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.lblDeletedBy = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabAudit.SuspendLayout()
        Me.tabReminder.SuspendLayout()
        Me.tabComment.SuspendLayout()
        Me.tabUDF.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDeleted.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabReminder)
        Me.tabItem.Controls.Add(Me.tabComment)
        Me.tabItem.Controls.Add(Me.tabUDF)
        Me.tabItem.Controls.Add(Me.tabHistory)
        Me.tabItem.Size = New System.Drawing.Size(516, 248)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(449, 264)
        Me.btnCancel.Text = "&Close"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(366, 264)
        Me.btnOK.Visible = False
        '
        'tabAudit
        '
        Me.tabAudit.Controls.Add(Me.pnlDeleted)
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(508, 219)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 264)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(294, 264)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabReminder
        '
        Me.tabReminder.Controls.Add(Me.txtDateCompleted)
        Me.tabReminder.Controls.Add(Me.Label6)
        Me.tabReminder.Controls.Add(Me.txtDateDue)
        Me.tabReminder.Controls.Add(Me.Label5)
        Me.tabReminder.Controls.Add(Me.txtResponsibleUser)
        Me.tabReminder.Controls.Add(Me.Label4)
        Me.tabReminder.Controls.Add(Me.txtReminderDescription)
        Me.tabReminder.Controls.Add(Me.Label1)
        Me.tabReminder.Controls.Add(Me.txtReminderNotes)
        Me.tabReminder.Controls.Add(Me.txtReminderType)
        Me.tabReminder.Controls.Add(Me.Label3)
        Me.tabReminder.Controls.Add(Me.Label2)
        Me.tabReminder.Location = New System.Drawing.Point(4, 22)
        Me.tabReminder.Name = "tabReminder"
        Me.tabReminder.Size = New System.Drawing.Size(508, 222)
        Me.tabReminder.TabIndex = 0
        Me.tabReminder.Text = "Reminder"
        '
        'txtDateCompleted
        '
        Me.txtDateCompleted.Location = New System.Drawing.Point(112, 104)
        Me.txtDateCompleted.Name = "txtDateCompleted"
        Me.txtDateCompleted.ReadOnly = True
        Me.txtDateCompleted.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDateCompleted.Size = New System.Drawing.Size(88, 20)
        Me.txtDateCompleted.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(8, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Date Completed:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateDue
        '
        Me.txtDateDue.Location = New System.Drawing.Point(112, 80)
        Me.txtDateDue.Name = "txtDateDue"
        Me.txtDateDue.ReadOnly = True
        Me.txtDateDue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDateDue.Size = New System.Drawing.Size(88, 20)
        Me.txtDateDue.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Date Due:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResponsibleUser
        '
        Me.txtResponsibleUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResponsibleUser.Location = New System.Drawing.Point(112, 56)
        Me.txtResponsibleUser.Name = "txtResponsibleUser"
        Me.txtResponsibleUser.ReadOnly = True
        Me.txtResponsibleUser.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtResponsibleUser.Size = New System.Drawing.Size(344, 20)
        Me.txtResponsibleUser.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Responsible User:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReminderDescription
        '
        Me.txtReminderDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReminderDescription.Location = New System.Drawing.Point(112, 32)
        Me.txtReminderDescription.Name = "txtReminderDescription"
        Me.txtReminderDescription.ReadOnly = True
        Me.txtReminderDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtReminderDescription.Size = New System.Drawing.Size(344, 20)
        Me.txtReminderDescription.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReminderNotes
        '
        Me.txtReminderNotes.AcceptsReturn = True
        Me.txtReminderNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReminderNotes.Location = New System.Drawing.Point(112, 128)
        Me.txtReminderNotes.Multiline = True
        Me.txtReminderNotes.Name = "txtReminderNotes"
        Me.txtReminderNotes.ReadOnly = True
        Me.txtReminderNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtReminderNotes.Size = New System.Drawing.Size(344, 38)
        Me.txtReminderNotes.TabIndex = 12
        '
        'txtReminderType
        '
        Me.txtReminderType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReminderType.Location = New System.Drawing.Point(112, 8)
        Me.txtReminderType.Name = "txtReminderType"
        Me.txtReminderType.ReadOnly = True
        Me.txtReminderType.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtReminderType.Size = New System.Drawing.Size(344, 20)
        Me.txtReminderType.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Notes:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Reminder Type:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabComment
        '
        Me.tabComment.Controls.Add(Me.txtCommentDescription)
        Me.tabComment.Controls.Add(Me.Label7)
        Me.tabComment.Controls.Add(Me.txtCommentNotes)
        Me.tabComment.Controls.Add(Me.txtCommentType)
        Me.tabComment.Controls.Add(Me.Label8)
        Me.tabComment.Controls.Add(Me.Label9)
        Me.tabComment.Location = New System.Drawing.Point(4, 22)
        Me.tabComment.Name = "tabComment"
        Me.tabComment.Size = New System.Drawing.Size(552, 268)
        Me.tabComment.TabIndex = 1
        Me.tabComment.Text = "Comment"
        '
        'txtCommentDescription
        '
        Me.txtCommentDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommentDescription.Location = New System.Drawing.Point(112, 32)
        Me.txtCommentDescription.Name = "txtCommentDescription"
        Me.txtCommentDescription.ReadOnly = True
        Me.txtCommentDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtCommentDescription.Size = New System.Drawing.Size(440, 20)
        Me.txtCommentDescription.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(8, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Description:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCommentNotes
        '
        Me.txtCommentNotes.AcceptsReturn = True
        Me.txtCommentNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommentNotes.Location = New System.Drawing.Point(112, 56)
        Me.txtCommentNotes.Multiline = True
        Me.txtCommentNotes.Name = "txtCommentNotes"
        Me.txtCommentNotes.ReadOnly = True
        Me.txtCommentNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtCommentNotes.Size = New System.Drawing.Size(440, 210)
        Me.txtCommentNotes.TabIndex = 18
        '
        'txtCommentType
        '
        Me.txtCommentType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommentType.Location = New System.Drawing.Point(112, 8)
        Me.txtCommentType.Name = "txtCommentType"
        Me.txtCommentType.ReadOnly = True
        Me.txtCommentType.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtCommentType.Size = New System.Drawing.Size(440, 20)
        Me.txtCommentType.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(8, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 23)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Notes:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 23)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Comment Type:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabUDF
        '
        Me.tabUDF.Controls.Add(Me.txtUDFValue)
        Me.tabUDF.Controls.Add(Me.Label10)
        Me.tabUDF.Controls.Add(Me.txtUDFField)
        Me.tabUDF.Controls.Add(Me.Label11)
        Me.tabUDF.Location = New System.Drawing.Point(4, 22)
        Me.tabUDF.Name = "tabUDF"
        Me.tabUDF.Size = New System.Drawing.Size(508, 222)
        Me.tabUDF.TabIndex = 2
        Me.tabUDF.Text = "User Defined Field"
        '
        'txtUDFValue
        '
        Me.txtUDFValue.AcceptsReturn = True
        Me.txtUDFValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUDFValue.Location = New System.Drawing.Point(112, 32)
        Me.txtUDFValue.Multiline = True
        Me.txtUDFValue.Name = "txtUDFValue"
        Me.txtUDFValue.ReadOnly = True
        Me.txtUDFValue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtUDFValue.Size = New System.Drawing.Size(396, 100)
        Me.txtUDFValue.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(8, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 23)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Value:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDFField
        '
        Me.txtUDFField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUDFField.Location = New System.Drawing.Point(112, 8)
        Me.txtUDFField.Name = "txtUDFField"
        Me.txtUDFField.ReadOnly = True
        Me.txtUDFField.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtUDFField.Size = New System.Drawing.Size(396, 20)
        Me.txtUDFField.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Field:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.btnView)
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(552, 268)
        Me.tabHistory.TabIndex = 3
        Me.tabHistory.Text = "History"
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(479, 11)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 3
        Me.btnView.Text = "&View"
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToOrderColumns = True
        Me.dgvHistory.AllowUserToResizeRows = False
        Me.dgvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHistory.CheckBoxes = False
        Me.dgvHistory.ColorColumnWidth = 0.0!
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.dgvHistory.ColumnsSaved = False
    Me.dgvHistory.ColumnsVisible = 5
    Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.DateFormat = Nothing
    Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.DecimalPlaces = 2
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle2
    Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.GroupBrowse = False
    Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.IDColumn = 5
    Me.dgvHistory.IgnoreSpecialColumns = False
    Me.dgvHistory.Location = New System.Drawing.Point(7, 7)
    Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.Name = "dgvHistory"
    Me.dgvHistory.Navigator = False
    Me.dgvHistory.NavigatorNode = Nothing
    Me.dgvHistory.Notifications = False
    Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.PickerName = Nothing
    Me.dgvHistory.ReadOnly = True
    Me.dgvHistory.RowHeadersVisible = False
    Me.dgvHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle3
    Me.dgvHistory.SaveColumns = True
    Me.dgvHistory.SelectFirstRow = False
    Me.dgvHistory.SelectFirstRowValue = -9999
    Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvHistory.Size = New System.Drawing.Size(464, 258)
    Me.dgvHistory.StandardTab = True
    Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.TabIndex = 2
    Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvHistory.TimeFormat = Nothing
    Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'pnlDeleted
    '
    Me.pnlDeleted.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlDeleted.Controls.Add(Me.lblDateDeleted)
    Me.pnlDeleted.Controls.Add(Me.Label13)
    Me.pnlDeleted.Controls.Add(Me.lblDeletedBy)
    Me.pnlDeleted.Controls.Add(Me.Label14)
    Me.pnlDeleted.Location = New System.Drawing.Point(16, 144)
    Me.pnlDeleted.Name = "pnlDeleted"
    Me.pnlDeleted.Size = New System.Drawing.Size(492, 72)
    Me.pnlDeleted.TabIndex = 10
    '
    'lblDateDeleted
    '
    Me.lblDateDeleted.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblDateDeleted.AutoEllipsis = True
    Me.lblDateDeleted.HighlightBorder = False
    Me.lblDateDeleted.Location = New System.Drawing.Point(104, 0)
    Me.lblDateDeleted.Name = "lblDateDeleted"
    Me.lblDateDeleted.Size = New System.Drawing.Size(496, 23)
    Me.lblDateDeleted.TabIndex = 14
    Me.lblDateDeleted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label13
    '
    Me.Label13.AutoEllipsis = True
    Me.Label13.HighlightBorder = False
    Me.Label13.Location = New System.Drawing.Point(0, 0)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(100, 23)
    Me.Label13.TabIndex = 13
    Me.Label13.Text = "Date Deleted:"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblDeletedBy
    '
    Me.lblDeletedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblDeletedBy.AutoEllipsis = True
    Me.lblDeletedBy.HighlightBorder = False
    Me.lblDeletedBy.Location = New System.Drawing.Point(104, 24)
    Me.lblDeletedBy.Name = "lblDeletedBy"
    Me.lblDeletedBy.Size = New System.Drawing.Size(496, 23)
    Me.lblDeletedBy.TabIndex = 12
    Me.lblDeletedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label14
    '
    Me.Label14.AutoEllipsis = True
    Me.Label14.HighlightBorder = False
    Me.Label14.Location = New System.Drawing.Point(0, 24)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(100, 23)
    Me.Label14.TabIndex = 11
    Me.Label14.Text = "Deleted By:"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmDeletedView
    '
    Me.AcceptButton = Me.btnCancel
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(532, 290)
  Me.hlpHelpProvider.SetHelpKeyword(Me, "")
  Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
  Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(540, 324)
    Me.Name = "frmDeletedView"
  Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Deleted Item"
    Me.tabItem.ResumeLayout(False)
    Me.tabAudit.ResumeLayout(False)
    Me.tabReminder.ResumeLayout(False)
    Me.tabReminder.PerformLayout()
    Me.tabComment.ResumeLayout(False)
    Me.tabComment.PerformLayout()
    Me.tabUDF.ResumeLayout(False)
    Me.tabUDF.PerformLayout()
    Me.tabHistory.ResumeLayout(False)
    CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlDeleted.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

#End Region

#Region " Windows Forms Designer Components "
  Friend WithEvents tabReminder As System.Windows.Forms.TabPage
  Friend WithEvents tabComment As System.Windows.Forms.TabPage
  Friend WithEvents tabUDF As System.Windows.Forms.TabPage
  Friend WithEvents tabHistory As System.Windows.Forms.TabPage
  Friend WithEvents btnView As TELLERA.Common.Controls.Button
  Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
  Friend WithEvents Label3 As TELLERA.Common.Controls.Label
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents txtReminderType As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents txtReminderDescription As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents txtResponsibleUser As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label4 As TELLERA.Common.Controls.Label
  Friend WithEvents txtReminderNotes As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents txtDateDue As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label5 As TELLERA.Common.Controls.Label
  Friend WithEvents txtDateCompleted As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label6 As TELLERA.Common.Controls.Label
  Friend WithEvents txtCommentDescription As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label7 As TELLERA.Common.Controls.Label
  Friend WithEvents txtCommentNotes As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents txtCommentType As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label8 As TELLERA.Common.Controls.Label
  Friend WithEvents Label9 As TELLERA.Common.Controls.Label
  Friend WithEvents txtUDFValue As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label10 As TELLERA.Common.Controls.Label
  Friend WithEvents txtUDFField As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlDeleted As System.Windows.Forms.Panel
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDeletedBy As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateDeleted As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label

#End Region


End Class
