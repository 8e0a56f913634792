<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactList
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
	Friend WithEvents btnOK As TELLERA.Common.Controls.Button
	Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
	Friend WithEvents dgvContacts As TELLERA.Common.Controls.DataGridView

    'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactList))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.dgvContacts = New TELLERA.Common.Controls.DataGridView(Me.components)
        CType(Me.dgvContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(80, 260)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(160, 260)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'dgvContacts
        '
        Me.dgvContacts.AllowUserToAddRows = False
        Me.dgvContacts.AllowUserToDeleteRows = False
        Me.dgvContacts.AllowUserToOrderColumns = True
        Me.dgvContacts.AllowUserToResizeRows = False
        Me.dgvContacts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvContacts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvContacts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvContacts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvContacts.CheckBoxes = False
        Me.dgvContacts.ColorColumnWidth = 0!
        Me.dgvContacts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvContacts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle
        Me.dgvContacts.ColumnsSaved = False
        Me.dgvContacts.ColumnsVisible = 1
        Me.dgvContacts.DateColumns = CType(resources.GetObject("dgvContacts.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.DateFormat = Nothing
        Me.dgvContacts.DecimalColumns = CType(resources.GetObject("dgvContacts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvContacts.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvContacts.FrozenColumns = CType(resources.GetObject("dgvContacts.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.GroupBrowse = False
        Me.dgvContacts.HiddenColumns = CType(resources.GetObject("dgvContacts.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.IDColumn = 1
        Me.dgvContacts.IgnoreSpecialColumns = False
        Me.dgvContacts.Location = New System.Drawing.Point(4, 4)
        Me.dgvContacts.MoneyColumns = CType(resources.GetObject("dgvContacts.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.MultiSelect = False
        Me.dgvContacts.Name = "dgvContacts"
        Me.dgvContacts.Navigator = False
        Me.dgvContacts.NavigatorNode = Nothing
        Me.dgvContacts.Notifications = False
        Me.dgvContacts.PercentColumns = CType(resources.GetObject("dgvContacts.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.PickerName = Nothing
        Me.dgvContacts.ReadOnly = True
        Me.dgvContacts.RowHeadersVisible = False
        Me.dgvContacts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvContacts.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvContacts.RowTemplate.Height = 19
        Me.dgvContacts.SaveColumns = True
        Me.dgvContacts.SelectFirstRow = False
        Me.dgvContacts.SelectFirstRowValue = -9999
        Me.dgvContacts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvContacts.Size = New System.Drawing.Size(232, 252)
        Me.dgvContacts.StandardTab = True
        Me.dgvContacts.SubduedColumns = CType(resources.GetObject("dgvContacts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.TabIndex = 0
        Me.dgvContacts.TimeColumns = CType(resources.GetObject("dgvContacts.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvContacts.TimeFormat = Nothing
        Me.dgvContacts.WeekdayColumns = CType(resources.GetObject("dgvContacts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmContactList
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(240, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgvContacts)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(248, 320)
        Me.Name = "frmContactList"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Contacts"
        CType(Me.dgvContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
