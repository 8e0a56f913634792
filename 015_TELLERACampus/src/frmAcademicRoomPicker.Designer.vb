<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcademicRoomPicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAcademicRoomPicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.chkLimitToEnrollment = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblRoomExcluded = New TELLERA.Common.Controls.Label()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'dgvRooms
        '
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0.0!
        Me.dgvRooms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 2
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 2
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(8, 40)
        Me.dgvRooms.MoneyColumns = CType(resources.GetObject("dgvRooms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.MultiSelect = False
        Me.dgvRooms.Name = "dgvRooms"
        Me.dgvRooms.Navigator = False
        Me.dgvRooms.NavigatorNode = Nothing
        Me.dgvRooms.Notifications = False
        Me.dgvRooms.PercentColumns = CType(resources.GetObject("dgvRooms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.PickerName = Nothing
        Me.dgvRooms.ReadOnly = True
        Me.dgvRooms.RowHeadersVisible = False
        Me.dgvRooms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(344, 317)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 1
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(8, 8)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(64, 20)
        Me.lblBuilding.TabIndex = 2
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(192, 365)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(280, 365)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'chkLimitToEnrollment
        '
        Me.chkLimitToEnrollment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkLimitToEnrollment.AutoSize = True
        Me.chkLimitToEnrollment.Location = New System.Drawing.Point(8, 369)
        Me.chkLimitToEnrollment.Name = "chkLimitToEnrollment"
        Me.chkLimitToEnrollment.Size = New System.Drawing.Size(136, 17)
        Me.chkLimitToEnrollment.TabIndex = 4
        Me.chkLimitToEnrollment.Text = "Limit To Enrollment"
        Me.chkLimitToEnrollment.UseVisualStyleBackColor = True
        Me.chkLimitToEnrollment.Visible = False
        '
        'lblRoomExcluded
        '
        Me.lblRoomExcluded.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRoomExcluded.AutoEllipsis = True
        Me.lblRoomExcluded.AutoSize = True
        Me.lblRoomExcluded.HighlightBorder = False
        Me.lblRoomExcluded.Location = New System.Drawing.Point(8, 344)
        Me.lblRoomExcluded.Name = "lblRoomExcluded"
        Me.lblRoomExcluded.Size = New System.Drawing.Size(160, 13)
        Me.lblRoomExcluded.TabIndex = 5
        Me.lblRoomExcluded.Text = "* Room Excluded From Scenario"
        Me.lblRoomExcluded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRoomExcluded.Visible = False
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(78, 8)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(227, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'frmAcademicRoomPicker
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(360, 395)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.lblRoomExcluded)
        Me.Controls.Add(Me.chkLimitToEnrollment)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblBuilding)
        Me.Controls.Add(Me.dgvRooms)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(376, 431)
        Me.Name = "frmAcademicRoomPicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Room Selector"
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkLimitToEnrollment As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblRoomExcluded As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox

End Class
