<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommentEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents cboCommentType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlTempDescription As System.Windows.Forms.Panel
    Friend WithEvents pnlComment As System.Windows.Forms.Panel
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents lblDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblCommentType As TELLERA.Common.Controls.Label
    Friend WithEvents chkAlert As TELLERA.Common.Controls.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommentEdit))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkAlert = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlComment = New System.Windows.Forms.Panel()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.pnlTempDescription = New System.Windows.Forms.Panel()
        Me.lblDescription = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.cboCommentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCommentType = New TELLERA.Common.Controls.Label()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlComment.SuspendLayout()
        Me.pnlTempDescription.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabHistory)
        Me.tabItem.Size = New System.Drawing.Size(510, 310)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(443, 326)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(360, 326)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 326)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(288, 326)
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkAlert)
        Me.tabDescription.Controls.Add(Me.pnlComment)
        Me.tabDescription.Controls.Add(Me.pnlTempDescription)
        Me.tabDescription.Controls.Add(Me.cboCommentType)
        Me.tabDescription.Controls.Add(Me.lblCommentType)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(502, 284)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Comment"
        '
        'chkAlert
        '
        Me.chkAlert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAlert.AutoEllipsis = True
        Me.chkAlert.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAlert.Location = New System.Drawing.Point(4, 261)
        Me.chkAlert.Name = "chkAlert"
        Me.chkAlert.Size = New System.Drawing.Size(116, 24)
        Me.chkAlert.TabIndex = 3
        Me.chkAlert.Text = "Alert Users:"
        '
        'pnlComment
        '
        Me.pnlComment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlComment.Controls.Add(Me.txtNotes)
        Me.pnlComment.Controls.Add(Me.lblNotes)
        Me.pnlComment.Enabled = False
        Me.pnlComment.Location = New System.Drawing.Point(4, 64)
        Me.pnlComment.Name = "pnlComment"
        Me.pnlComment.Size = New System.Drawing.Size(490, 197)
        Me.pnlComment.TabIndex = 2
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(100, 0)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(386, 193)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.Tag = "Notes"
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.Location = New System.Drawing.Point(0, 0)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(100, 23)
        Me.lblNotes.TabIndex = 19
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTempDescription
        '
        Me.pnlTempDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTempDescription.Controls.Add(Me.lblDescription)
        Me.pnlTempDescription.Controls.Add(Me.txtDescription)
        Me.pnlTempDescription.Enabled = False
        Me.pnlTempDescription.Location = New System.Drawing.Point(4, 36)
        Me.pnlTempDescription.Name = "pnlTempDescription"
        Me.pnlTempDescription.Size = New System.Drawing.Size(490, 24)
        Me.pnlTempDescription.TabIndex = 1
        '
        'lblDescription
        '
        Me.lblDescription.AutoEllipsis = True
        Me.lblDescription.Location = New System.Drawing.Point(0, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(100, 23)
        Me.lblDescription.TabIndex = 16
        Me.lblDescription.Text = "Description:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(100, 0)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(386, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'cboCommentType
        '
        Me.cboCommentType.DisplayMember = "Description"
        Me.cboCommentType.InitialValueIsNothing = False
        Me.cboCommentType.Location = New System.Drawing.Point(104, 8)
        Me.cboCommentType.Name = "cboCommentType"
        Me.cboCommentType.PreventDropDown = False
        Me.cboCommentType.SelectNothingFlag = False
        Me.cboCommentType.Size = New System.Drawing.Size(188, 21)
        Me.cboCommentType.TabIndex = 0
        Me.cboCommentType.Tag = "TicklerTypeID"
        Me.cboCommentType.ValueMember = "ID"
        '
        'lblCommentType
        '
        Me.lblCommentType.AutoEllipsis = True
        Me.lblCommentType.Location = New System.Drawing.Point(4, 8)
        Me.lblCommentType.Name = "lblCommentType"
        Me.lblCommentType.Size = New System.Drawing.Size(100, 23)
        Me.lblCommentType.TabIndex = 13
        Me.lblCommentType.Text = "Comment Type:"
        Me.lblCommentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.btnView)
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(568, 272)
        Me.tabHistory.TabIndex = 1
        Me.tabHistory.Text = "History"
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(488, 12)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 1
        Me.btnView.Text = "&View"
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToOrderColumns = True
        Me.dgvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHistory.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHistory.ColorColumnWidth = 0!
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvHistory.ColumnsVisible = 5
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Location = New System.Drawing.Point(8, 8)
        Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Navigator = False
        Me.dgvHistory.NavigatorNode = Nothing
        Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.PickerName = Nothing
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(472, 257)
        Me.dgvHistory.TabIndex = 0
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmCommentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(518, 353)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(534, 389)
        Me.Name = "frmCommentEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Comment"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.pnlComment.ResumeLayout(False)
        Me.pnlComment.PerformLayout()
        Me.pnlTempDescription.ResumeLayout(False)
        Me.pnlTempDescription.PerformLayout()
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
