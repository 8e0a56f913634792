<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebMenuEdit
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtMenuText As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkNewWindow As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboParentMenu As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkAuthenticatedOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblSequence As TELLERA.Common.Controls.Label
    Friend WithEvents txtSequence As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtLink As System.Windows.Forms.TextBox
    Friend WithEvents lblLink As TELLERA.Common.Controls.Label
    Friend WithEvents lblParent As TELLERA.Common.Controls.Label
    Friend WithEvents tabTranslations As System.Windows.Forms.TabPage
    Friend WithEvents dgvTranslations As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblSystemText As TELLERA.Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebMenuEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.lblSystemText = New TELLERA.Common.Controls.Label
        Me.txtSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkAuthenticatedOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtMenuText = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkNewWindow = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblLink = New TELLERA.Common.Controls.Label
        Me.txtLink = New System.Windows.Forms.TextBox
        Me.cboParentMenu = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblParent = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.lblSequence = New TELLERA.Common.Controls.Label
        Me.tabTranslations = New System.Windows.Forms.TabPage
        Me.dgvTranslations = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabTranslations.SuspendLayout()
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabTranslations)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(565, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(498, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(415, 310)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(560, 175)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(343, 310)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.lblSystemText)
        Me.tabDescription.Controls.Add(Me.txtSequence)
        Me.tabDescription.Controls.Add(Me.chkAuthenticatedOnly)
        Me.tabDescription.Controls.Add(Me.txtMenuText)
        Me.tabDescription.Controls.Add(Me.chkNewWindow)
        Me.tabDescription.Controls.Add(Me.lblLink)
        Me.tabDescription.Controls.Add(Me.txtLink)
        Me.tabDescription.Controls.Add(Me.cboParentMenu)
        Me.tabDescription.Controls.Add(Me.lblParent)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.lblSequence)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(557, 268)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Menu"
        '
        'lblSystemText
        '
        Me.lblSystemText.AutoEllipsis = True
        Me.lblSystemText.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSystemText.HighlightBorder = False
        Me.lblSystemText.Location = New System.Drawing.Point(374, 10)
        Me.lblSystemText.Name = "lblSystemText"
        Me.lblSystemText.Size = New System.Drawing.Size(181, 16)
        Me.lblSystemText.TabIndex = 13
        Me.lblSystemText.Text = "System Text:"
        Me.lblSystemText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSystemText.Visible = False
        '
        'txtSequence
        '
        Me.txtSequence.DecimalPlaces = 0
        Me.txtSequence.DefaultValue = 0
        Me.txtSequence.Location = New System.Drawing.Point(148, 64)
        Me.txtSequence.MaximumValue = 32767
        Me.txtSequence.MinimumValue = 0
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Nullable = False
        Me.txtSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSequence.Size = New System.Drawing.Size(64, 20)
        Me.txtSequence.TabIndex = 2
        Me.txtSequence.Text = "0"
        Me.txtSequence.Value = 0
        '
        'chkAuthenticatedOnly
        '
        Me.chkAuthenticatedOnly.AutoEllipsis = True
        Me.chkAuthenticatedOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAuthenticatedOnly.Location = New System.Drawing.Point(8, 148)
        Me.chkAuthenticatedOnly.Name = "chkAuthenticatedOnly"
        Me.chkAuthenticatedOnly.Size = New System.Drawing.Size(156, 24)
        Me.chkAuthenticatedOnly.TabIndex = 5
        Me.chkAuthenticatedOnly.Text = "Authenticated Users Only:"
        '
        'txtMenuText
        '
        Me.txtMenuText.Location = New System.Drawing.Point(148, 8)
        Me.txtMenuText.Name = "txtMenuText"
        Me.txtMenuText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtMenuText.Size = New System.Drawing.Size(220, 20)
        Me.txtMenuText.TabIndex = 0
        Me.txtMenuText.Tag = "MenuText"
        '
        'chkNewWindow
        '
        Me.chkNewWindow.AutoEllipsis = True
        Me.chkNewWindow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNewWindow.Location = New System.Drawing.Point(8, 120)
        Me.chkNewWindow.Name = "chkNewWindow"
        Me.chkNewWindow.Size = New System.Drawing.Size(156, 24)
        Me.chkNewWindow.TabIndex = 4
        Me.chkNewWindow.Text = "New Window:"
        '
        'lblLink
        '
        Me.lblLink.AutoEllipsis = True
        Me.lblLink.HighlightBorder = False
        Me.lblLink.Location = New System.Drawing.Point(8, 36)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(136, 20)
        Me.lblLink.TabIndex = 10
        Me.lblLink.Text = "Link:"
        Me.lblLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLink
        '
        Me.txtLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLink.Location = New System.Drawing.Point(148, 36)
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Size = New System.Drawing.Size(395, 20)
        Me.txtLink.TabIndex = 1
        Me.txtLink.Tag = "Link"
        '
        'cboParentMenu
        '
        Me.cboParentMenu.DisplayMember = "Description"
        Me.cboParentMenu.InitialValueIsNothing = True
        Me.cboParentMenu.Location = New System.Drawing.Point(148, 92)
        Me.cboParentMenu.Name = "cboParentMenu"
        Me.cboParentMenu.PreventDropDown = False
        Me.cboParentMenu.SelectNothingFlag = True
        Me.cboParentMenu.Size = New System.Drawing.Size(184, 21)
        Me.cboParentMenu.TabIndex = 3
        Me.cboParentMenu.Tag = "ParentID"
        Me.cboParentMenu.ValueMember = "ID"
        '
        'lblParent
        '
        Me.lblParent.AutoEllipsis = True
        Me.lblParent.HighlightBorder = False
        Me.lblParent.Location = New System.Drawing.Point(8, 92)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(136, 20)
        Me.lblParent.TabIndex = 8
        Me.lblParent.Text = "Parent Menu:"
        Me.lblParent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Menu Text:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSequence
        '
        Me.lblSequence.AutoEllipsis = True
        Me.lblSequence.HighlightBorder = False
        Me.lblSequence.Location = New System.Drawing.Point(8, 64)
        Me.lblSequence.Name = "lblSequence"
        Me.lblSequence.Size = New System.Drawing.Size(136, 20)
        Me.lblSequence.TabIndex = 12
        Me.lblSequence.Text = "Sequence:"
        Me.lblSequence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabTranslations
        '
        Me.tabTranslations.Controls.Add(Me.dgvTranslations)
        Me.tabTranslations.Location = New System.Drawing.Point(4, 22)
        Me.tabTranslations.Name = "tabTranslations"
        Me.tabTranslations.Size = New System.Drawing.Size(557, 268)
        Me.tabTranslations.TabIndex = 16
        Me.tabTranslations.Text = "Translations"
        Me.tabTranslations.UseVisualStyleBackColor = True
        '
        'dgvTranslations
        '
        Me.dgvTranslations.AllowUserToAddRows = False
        Me.dgvTranslations.AllowUserToDeleteRows = False
        Me.dgvTranslations.AllowUserToOrderColumns = True
        Me.dgvTranslations.AllowUserToResizeRows = False
        Me.dgvTranslations.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTranslations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvTranslations.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTranslations.CheckBoxes = False
        Me.dgvTranslations.ColorColumnWidth = 0.0!
        Me.dgvTranslations.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTranslations.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTranslations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTranslations.ColumnsSaved = False
        Me.dgvTranslations.ColumnsVisible = 2
        Me.dgvTranslations.DateColumns = CType(resources.GetObject("dgvTranslations.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.DateFormat = Nothing
        Me.dgvTranslations.DecimalColumns = CType(resources.GetObject("dgvTranslations.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTranslations.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTranslations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTranslations.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvTranslations.FrozenColumns = CType(resources.GetObject("dgvTranslations.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.GroupBrowse = False
        Me.dgvTranslations.HiddenColumns = CType(resources.GetObject("dgvTranslations.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.IDColumn = 2
        Me.dgvTranslations.IgnoreSpecialColumns = False
        Me.dgvTranslations.Location = New System.Drawing.Point(0, 0)
        Me.dgvTranslations.MoneyColumns = CType(resources.GetObject("dgvTranslations.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.Name = "dgvTranslations"
        Me.dgvTranslations.Navigator = False
        Me.dgvTranslations.NavigatorNode = Nothing
        Me.dgvTranslations.Notifications = False
        Me.dgvTranslations.PercentColumns = CType(resources.GetObject("dgvTranslations.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.PickerName = Nothing
        Me.dgvTranslations.ReadOnly = True
        Me.dgvTranslations.RowHeadersVisible = False
        Me.dgvTranslations.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvTranslations.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTranslations.RowTemplate.Height = 19
        Me.dgvTranslations.SaveColumns = True
        Me.dgvTranslations.SelectFirstRow = False
        Me.dgvTranslations.SelectFirstRowValue = -9999
        Me.dgvTranslations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTranslations.Size = New System.Drawing.Size(557, 268)
        Me.dgvTranslations.StandardTab = True
        Me.dgvTranslations.SubduedColumns = CType(resources.GetObject("dgvTranslations.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TabIndex = 0
        Me.dgvTranslations.TimeColumns = CType(resources.GetObject("dgvTranslations.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TimeFormat = Nothing
        Me.dgvTranslations.WeekdayColumns = CType(resources.GetObject("dgvTranslations.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmWebMenuEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(581, 336)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(597, 337)
        Me.Name = "frmWebMenuEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Web App Menu"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabTranslations.ResumeLayout(False)
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
