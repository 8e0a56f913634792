<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationUpdateRatePlanWizard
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

    Friend WithEvents pnlCategories As System.Windows.Forms.Panel
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents btnUnselectAllCategories As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAllCategories As TELLERA.Common.Controls.Button
    Friend WithEvents Label48 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvCategories As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblSelectItems As TELLERA.Common.Controls.Label
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboRatePlan As TELLERA.Common.Controls.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlCategories = New System.Windows.Forms.Panel()
        Me.cboRatePlan = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnUnselectAllCategories = New TELLERA.Common.Controls.Button()
        Me.btnSelectAllCategories = New TELLERA.Common.Controls.Button()
        Me.Label48 = New TELLERA.Common.Controls.Label()
        Me.dgvCategories = New TELLERA.Common.Controls.DataGridView()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.pnlBookings = New System.Windows.Forms.Panel()
        Me.lblSelectItems = New TELLERA.Common.Controls.Label()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView()
        Me.pnlCategories.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'pnlCategories
        '
        Me.pnlCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCategories.Controls.Add(Me.cboRatePlan)
        Me.pnlCategories.Controls.Add(Me.Label1)
        Me.pnlCategories.Controls.Add(Me.btnUnselectAllCategories)
        Me.pnlCategories.Controls.Add(Me.btnSelectAllCategories)
        Me.pnlCategories.Controls.Add(Me.Label48)
        Me.pnlCategories.Controls.Add(Me.dgvCategories)
        Me.pnlCategories.Location = New System.Drawing.Point(0, 0)
        Me.pnlCategories.Name = "pnlCategories"
        Me.pnlCategories.Size = New System.Drawing.Size(692, 400)
        Me.pnlCategories.TabIndex = 0
        '
        'cboRatePlan
        '
        Me.cboRatePlan.DisplayMember = "Description"
        Me.cboRatePlan.InitialValueIsNothing = False
        Me.cboRatePlan.Location = New System.Drawing.Point(112, 8)
        Me.cboRatePlan.Name = "cboRatePlan"
        Me.cboRatePlan.PreventDropDown = False
        Me.cboRatePlan.SelectNothingFlag = False
        Me.cboRatePlan.Size = New System.Drawing.Size(200, 21)
        Me.cboRatePlan.TabIndex = 0
        Me.cboRatePlan.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Pricing Plan:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnselectAllCategories
        '
        Me.btnUnselectAllCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAllCategories.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnUnselectAllCategories.Location = New System.Drawing.Point(88, 371)
        Me.btnUnselectAllCategories.Name = "btnUnselectAllCategories"
        Me.btnUnselectAllCategories.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAllCategories.TabIndex = 3
        Me.btnUnselectAllCategories.Text = "&Unselect All"
        '
        'btnSelectAllCategories
        '
        Me.btnSelectAllCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAllCategories.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnSelectAllCategories.Location = New System.Drawing.Point(8, 371)
        Me.btnSelectAllCategories.Name = "btnSelectAllCategories"
        Me.btnSelectAllCategories.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAllCategories.TabIndex = 2
        Me.btnSelectAllCategories.Text = "&Select All"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label48.Location = New System.Drawing.Point(8, 34)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(93, 13)
        Me.Label48.TabIndex = 13
        Me.Label48.Text = "Select Categories:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvCategories
        '
        Me.dgvCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCategories.ColumnsVisible = 1
        Me.dgvCategories.DecimalPlaces = 2
        Me.dgvCategories.Location = New System.Drawing.Point(8, 52)
        Me.dgvCategories.Name = "dgvCategories"
        Me.dgvCategories.Size = New System.Drawing.Size(304, 312)
        Me.dgvCategories.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(4, 404)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(684, 2)
        Me.Label10.TabIndex = 59
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnPrevious.Location = New System.Drawing.Point(532, 408)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 58
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnNext.Location = New System.Drawing.Point(612, 408)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 56
        Me.btnNext.Text = "&Next >"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(4, 408)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 57
        Me.btnCancel.Text = "&Cancel"
        '
        'pnlBookings
        '
        Me.pnlBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookings.Controls.Add(Me.lblSelectItems)
        Me.pnlBookings.Controls.Add(Me.btnUnselectAll)
        Me.pnlBookings.Controls.Add(Me.btnSelectAll)
        Me.pnlBookings.Controls.Add(Me.dgvBookings)
        Me.pnlBookings.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(692, 400)
        Me.pnlBookings.TabIndex = 60
        Me.pnlBookings.Visible = False
        '
        'lblSelectItems
        '
        Me.lblSelectItems.AutoSize = True
        Me.lblSelectItems.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSelectItems.Location = New System.Drawing.Point(8, 5)
        Me.lblSelectItems.Name = "lblSelectItems"
        Me.lblSelectItems.Size = New System.Drawing.Size(87, 13)
        Me.lblSelectItems.TabIndex = 7
        Me.lblSelectItems.Text = "Select Bookings:"
        Me.lblSelectItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnUnselectAll.Location = New System.Drawing.Point(608, 371)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 6
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnSelectAll.Location = New System.Drawing.Point(528, 371)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 5
        Me.btnSelectAll.Text = "&Select All"
        '
        'dgvBookings
        '
        Me.dgvBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookings.ColumnsVisible = 8
        Me.dgvBookings.DateColumns.Add(0)
        Me.dgvBookings.DecimalPlaces = 2
        Me.dgvBookings.Location = New System.Drawing.Point(8, 23)
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Size = New System.Drawing.Size(676, 344)
        Me.dgvBookings.TabIndex = 4
        Me.dgvBookings.TimeColumns.Add(2)
        Me.dgvBookings.TimeColumns.Add(3)
        '
        'frmReservationUpdateRatePlanWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(692, 434)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlCategories)
        Me.Controls.Add(Me.pnlBookings)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(700, 468)
        Me.Name = "frmReservationUpdateRatePlanWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Update Pricing Plan Wizard"
        Me.pnlCategories.ResumeLayout(False)
        Me.pnlCategories.PerformLayout()
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
