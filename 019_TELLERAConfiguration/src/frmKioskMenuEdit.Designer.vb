<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskMenuEdit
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

        'Required for Windows Form Designer support.
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKioskMenuEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.txtMenuDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtMenuName = New System.Windows.Forms.TextBox()
        Me.tabTranslations = New System.Windows.Forms.TabPage()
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
        Me.tabItem.Size = New System.Drawing.Size(394, 170)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(327, 186)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(244, 186)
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
        Me.chkInactive.Location = New System.Drawing.Point(8, 186)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(172, 186)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.txtMenuDescription)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtMenuName)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(386, 144)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Kiosk Menu"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'txtMenuDescription
        '
        Me.txtMenuDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMenuDescription.Location = New System.Drawing.Point(130, 34)
        Me.txtMenuDescription.Name = "txtMenuDescription"
        Me.txtMenuDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtMenuDescription.Size = New System.Drawing.Size(248, 20)
        Me.txtMenuDescription.TabIndex = 1
        Me.txtMenuDescription.Tag = "MenuDescription"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(4, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Menu Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMenuName
        '
        Me.txtMenuName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMenuName.Location = New System.Drawing.Point(130, 8)
        Me.txtMenuName.Name = "txtMenuName"
        Me.txtMenuName.ReadOnly = True
        Me.txtMenuName.Size = New System.Drawing.Size(248, 20)
        Me.txtMenuName.TabIndex = 2
        Me.txtMenuName.TabStop = False
        Me.txtMenuName.Tag = "MenuName"
        '
        'tabTranslations
        '
        Me.tabTranslations.Controls.Add(Me.dgvTranslations)
        Me.tabTranslations.Location = New System.Drawing.Point(4, 22)
        Me.tabTranslations.Name = "tabTranslations"
        Me.tabTranslations.Size = New System.Drawing.Size(560, 270)
        Me.tabTranslations.TabIndex = 3
        Me.tabTranslations.Text = "Translations"
        Me.tabTranslations.UseVisualStyleBackColor = True
        '
        'dgvTranslations
        '
        Me.dgvTranslations.AllowUserToAddRows = False
        Me.dgvTranslations.AllowUserToDeleteRows = False
        Me.dgvTranslations.AllowUserToOrderColumns = True
        Me.dgvTranslations.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvTranslations.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTranslations.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTranslations.CheckBoxes = False
        Me.dgvTranslations.ColorColumnWidth = 0!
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
        Me.dgvTranslations.SaveColumns = True
        Me.dgvTranslations.SelectFirstRow = False
        Me.dgvTranslations.SelectFirstRowValue = -9999
        Me.dgvTranslations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTranslations.Size = New System.Drawing.Size(560, 270)
        Me.dgvTranslations.TabIndex = 1
        Me.dgvTranslations.TimeColumns = CType(resources.GetObject("dgvTranslations.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTranslations.TimeFormat = Nothing
        Me.dgvTranslations.WeekdayColumns = CType(resources.GetObject("dgvTranslations.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmKioskMenuEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(402, 213)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 247)
        Me.Name = "frmKioskMenuEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Kiosk Menu"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabTranslations.ResumeLayout(False)
        CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As TabPage
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents Label2 As Common.Controls.Label
    Friend WithEvents txtMenuDescription As Common.Controls.RichTextBox
    Friend WithEvents tabTranslations As System.Windows.Forms.TabPage
    Friend WithEvents dgvTranslations As Common.Controls.DataGridView
    Friend WithEvents txtMenuName As System.Windows.Forms.TextBox
End Class
