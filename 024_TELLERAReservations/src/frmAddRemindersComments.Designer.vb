<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRemindersComments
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
#Disable Warning IDE1006 ' Naming Styles
    Private components As Global.System.ComponentModel.IContainer
#Enable Warning IDE1006 ' Naming Styles

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddRemindersComments))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pikRemindersComments = New TELLERA.Common.Controls.Picker()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnFinish = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.chkMultipleBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlRemindersComments = New System.Windows.Forms.Panel()
        Me.pnlBookings = New System.Windows.Forms.Panel()
        Me.chkItemsHideOldBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkItemsHideCancelledBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblSelectItems = New TELLERA.Common.Controls.Label()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlRemindersComments.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pikRemindersComments
        '
        Me.pikRemindersComments.AllowAddAll = False
        Me.pikRemindersComments.AllowRemoveAll = True
        Me.pikRemindersComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikRemindersComments.AvailableColumnsVisible = 2
        Me.pikRemindersComments.FilterAddAll = "Selected <> 2"
        Me.pikRemindersComments.FilterAvailable = "Selected = 0"
        Me.pikRemindersComments.FilterPreselected = "Selected = 2"
        Me.pikRemindersComments.FilterSelected = "Selected = 1"
        Me.pikRemindersComments.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikRemindersComments.Items = Nothing
        Me.pikRemindersComments.Location = New System.Drawing.Point(3, 3)
        Me.pikRemindersComments.LockSelection = False
        Me.pikRemindersComments.Name = "pikRemindersComments"
        Me.pikRemindersComments.PreSelectedHeaderText = Nothing
        Me.pikRemindersComments.SelectedColumnsVisible = 2
        Me.pikRemindersComments.ShowInactive = False
        Me.pikRemindersComments.Size = New System.Drawing.Size(600, 368)
        Me.pikRemindersComments.TabIndex = 0
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(609, 3)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 407)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinish.AutoEllipsis = True
        Me.btnFinish.Location = New System.Drawing.Point(613, 405)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 23)
        Me.btnFinish.TabIndex = 3
        Me.btnFinish.Text = "&Finish"
        Me.btnFinish.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(4, 402)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(685, 2)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(532, 405)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 5
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'chkMultipleBookings
        '
        Me.chkMultipleBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMultipleBookings.AutoSize = True
        Me.chkMultipleBookings.Location = New System.Drawing.Point(3, 377)
        Me.chkMultipleBookings.Name = "chkMultipleBookings"
        Me.chkMultipleBookings.Size = New System.Drawing.Size(154, 17)
        Me.chkMultipleBookings.TabIndex = 2
        Me.chkMultipleBookings.Text = "Apply To Multiple Bookings"
        Me.chkMultipleBookings.UseVisualStyleBackColor = True
        '
        'pnlRemindersComments
        '
        Me.pnlRemindersComments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRemindersComments.Controls.Add(Me.pikRemindersComments)
        Me.pnlRemindersComments.Controls.Add(Me.chkMultipleBookings)
        Me.pnlRemindersComments.Controls.Add(Me.btnEdit)
        Me.pnlRemindersComments.Location = New System.Drawing.Point(4, 2)
        Me.pnlRemindersComments.Name = "pnlRemindersComments"
        Me.pnlRemindersComments.Size = New System.Drawing.Size(684, 397)
        Me.pnlRemindersComments.TabIndex = 6
        '
        'pnlBookings
        '
        Me.pnlBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookings.Controls.Add(Me.chkItemsHideOldBookings)
        Me.pnlBookings.Controls.Add(Me.chkItemsHideCancelledBookings)
        Me.pnlBookings.Controls.Add(Me.lblSelectItems)
        Me.pnlBookings.Controls.Add(Me.btnUnselectAll)
        Me.pnlBookings.Controls.Add(Me.btnSelectAll)
        Me.pnlBookings.Controls.Add(Me.dgvItems)
        Me.pnlBookings.Location = New System.Drawing.Point(4, 2)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(684, 397)
        Me.pnlBookings.TabIndex = 60
        Me.pnlBookings.Visible = False
        '
        'chkItemsHideOldBookings
        '
        Me.chkItemsHideOldBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkItemsHideOldBookings.AutoEllipsis = True
        Me.chkItemsHideOldBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemsHideOldBookings.Checked = True
        Me.chkItemsHideOldBookings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsHideOldBookings.Location = New System.Drawing.Point(184, 369)
        Me.chkItemsHideOldBookings.Name = "chkItemsHideOldBookings"
        Me.chkItemsHideOldBookings.Size = New System.Drawing.Size(124, 24)
        Me.chkItemsHideOldBookings.TabIndex = 4
        Me.chkItemsHideOldBookings.Text = "Hide Old Bookings:"
        '
        'chkItemsHideCancelledBookings
        '
        Me.chkItemsHideCancelledBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkItemsHideCancelledBookings.AutoEllipsis = True
        Me.chkItemsHideCancelledBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemsHideCancelledBookings.Location = New System.Drawing.Point(8, 369)
        Me.chkItemsHideCancelledBookings.Name = "chkItemsHideCancelledBookings"
        Me.chkItemsHideCancelledBookings.Size = New System.Drawing.Size(156, 24)
        Me.chkItemsHideCancelledBookings.TabIndex = 3
        Me.chkItemsHideCancelledBookings.Text = "Hide Cancelled Bookings:"
        '
        'lblSelectItems
        '
        Me.lblSelectItems.AutoEllipsis = True
        Me.lblSelectItems.AutoSize = True
        Me.lblSelectItems.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSelectItems.Location = New System.Drawing.Point(8, 6)
        Me.lblSelectItems.Name = "lblSelectItems"
        Me.lblSelectItems.Size = New System.Drawing.Size(87, 13)
        Me.lblSelectItems.TabIndex = 3
        Me.lblSelectItems.Text = "Select Bookings:"
        Me.lblSelectItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(600, 369)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 2
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(520, 369)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 1
        Me.btnSelectAll.Text = "&Select All"
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvItems.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.ColorColumnWidth = 0.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 1
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Location = New System.Drawing.Point(8, 24)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = False
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(668, 341)
        Me.dgvItems.TabIndex = 0
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmAddRemindersComments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(692, 434)
        Me.Controls.Add(Me.pnlRemindersComments)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlBookings)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmAddRemindersComments"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Add Reminders And Comments"
        Me.pnlRemindersComments.ResumeLayout(False)
        Me.pnlRemindersComments.PerformLayout()
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookings.PerformLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pikRemindersComments As TELLERA.Common.Controls.Picker
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnFinish As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents chkMultipleBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlRemindersComments As System.Windows.Forms.Panel
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents chkItemsHideOldBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkItemsHideCancelledBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblSelectItems As TELLERA.Common.Controls.Label
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
End Class
