<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class BrowseForm
    Inherits TELLERA.Common.BaseObjects.GenericForm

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

    Protected WithEvents btnNew As TELLERA.Common.Controls.Button
    Protected WithEvents btnEdit As TELLERA.Common.Controls.Button
    Protected WithEvents btnDelete As TELLERA.Common.Controls.Button
    Protected WithEvents imgBrowse As System.Windows.Forms.ImageList
    Protected WithEvents btnPrint As TELLERA.Common.Controls.Button
    Protected WithEvents btnClose As TELLERA.Common.Controls.Button
    Protected WithEvents chkActive As TELLERA.Common.Controls.CheckBox
    Protected WithEvents dgvBrowse As TELLERA.Common.Controls.DataGridView
    Protected WithEvents gbShow As System.Windows.Forms.GroupBox
    Protected WithEvents chkInactive As TELLERA.Common.Controls.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrowseForm))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnNew = New TELLERA.Common.Controls.Button
        Me.chkActive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnEdit = New TELLERA.Common.Controls.Button
        Me.btnDelete = New TELLERA.Common.Controls.Button
        Me.btnPrint = New TELLERA.Common.Controls.Button
        Me.imgBrowse = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.dgvBrowse = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.gbShow = New System.Windows.Forms.GroupBox
        CType(Me.dgvBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNew
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(256, 8)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "&New"
        '
        'chkActive
        '
        Me.chkActive.AutoEllipsis = True
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkActive.Location = New System.Drawing.Point(6, 19)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(64, 24)
        Me.chkActive.TabIndex = 0
        Me.chkActive.Text = "Active"
        '
        'chkInactive
        '
        Me.chkInactive.AutoEllipsis = True
        Me.chkInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkInactive.Location = New System.Drawing.Point(6, 43)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(67, 24)
        Me.chkInactive.TabIndex = 1
        Me.chkInactive.Text = "Inactive"
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(256, 32)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Edit"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(256, 56)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.ImageList = Me.imgBrowse
        Me.btnPrint.Location = New System.Drawing.Point(256, 80)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "&Print"
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.TransparentColor = System.Drawing.Color.Transparent
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(256, 329)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'dgvBrowse
        '
        Me.dgvBrowse.AllowUserToAddRows = False
        Me.dgvBrowse.AllowUserToDeleteRows = False
        Me.dgvBrowse.AllowUserToOrderColumns = True
        Me.dgvBrowse.AllowUserToResizeRows = False
        Me.dgvBrowse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBrowse.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBrowse.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBrowse.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBrowse.CheckBoxes = False
        Me.dgvBrowse.ColorColumnWidth = 0.0!
        Me.dgvBrowse.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBrowse.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBrowse.ColumnsSaved = False
        Me.dgvBrowse.ColumnsVisible = 1
        Me.dgvBrowse.DateColumns = CType(resources.GetObject("dgvBrowse.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.DateFormat = Nothing
        Me.dgvBrowse.DecimalColumns = CType(resources.GetObject("dgvBrowse.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBrowse.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBrowse.FrozenColumns = CType(resources.GetObject("dgvBrowse.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.GroupBrowse = False
        Me.dgvBrowse.HiddenColumns = CType(resources.GetObject("dgvBrowse.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.IDColumn = 1
        Me.dgvBrowse.IgnoreSpecialColumns = False
        Me.dgvBrowse.Location = New System.Drawing.Point(8, 8)
        Me.dgvBrowse.MoneyColumns = CType(resources.GetObject("dgvBrowse.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.MultiSelect = False
        Me.dgvBrowse.Name = "dgvBrowse"
        Me.dgvBrowse.Navigator = False
        Me.dgvBrowse.NavigatorNode = Nothing
        Me.dgvBrowse.Notifications = False
        Me.dgvBrowse.PercentColumns = CType(resources.GetObject("dgvBrowse.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.PickerName = Nothing
        Me.dgvBrowse.ReadOnly = True
        Me.dgvBrowse.RowHeadersVisible = False
        Me.dgvBrowse.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBrowse.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBrowse.RowTemplate.Height = 19
        Me.dgvBrowse.SaveColumns = True
        Me.dgvBrowse.SelectFirstRow = False
        Me.dgvBrowse.SelectFirstRowValue = -9999
        Me.dgvBrowse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBrowse.Size = New System.Drawing.Size(240, 344)
        Me.dgvBrowse.StandardTab = True
        Me.dgvBrowse.SubduedColumns = CType(resources.GetObject("dgvBrowse.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.TabIndex = 0
        Me.dgvBrowse.TimeColumns = CType(resources.GetObject("dgvBrowse.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBrowse.TimeFormat = Nothing
        Me.dgvBrowse.WeekdayColumns = CType(resources.GetObject("dgvBrowse.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'gbShow
        '
        Me.gbShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbShow.Controls.Add(Me.chkActive)
        Me.gbShow.Controls.Add(Me.chkInactive)
        Me.gbShow.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbShow.Location = New System.Drawing.Point(254, 109)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.Size = New System.Drawing.Size(77, 72)
        Me.gbShow.TabIndex = 5
        Me.gbShow.TabStop = False
        Me.gbShow.Text = "Show"
        '
        'BrowseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(336, 357)
        Me.Controls.Add(Me.gbShow)
        Me.Controls.Add(Me.dgvBrowse)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(344, 391)
        Me.Name = "BrowseForm"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "BrowseForm"
        CType(Me.dgvBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
