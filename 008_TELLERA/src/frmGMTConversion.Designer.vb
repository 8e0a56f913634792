<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGMTConversion
    Inherits Common.BaseObjects.GenericForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlMultiple As System.Windows.Forms.Panel
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnAssign As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents dgvBuildings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents rdoMultiple As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSingle As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblMsg As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSingle As System.Windows.Forms.Panel
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZoneSingle As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents chkUpdateMissingOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlMultiple = New System.Windows.Forms.Panel
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnSelectAll = New TELLERA.Common.Controls.Button
        Me.btnAssign = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.dgvBuildings = New TELLERA.Common.Controls.DataGridView
        Me.pnlWizard1 = New System.Windows.Forms.Panel
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.chkUpdateMissingOnly = New TELLERA.Common.Controls.CheckBox
        Me.rdoMultiple = New TELLERA.Common.Controls.RadioButton
        Me.rdoSingle = New TELLERA.Common.Controls.RadioButton
        Me.lblMsg = New TELLERA.Common.Controls.Label
        Me.pnlSingle = New System.Windows.Forms.Panel
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.cboTimeZoneSingle = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.pnlMultiple.SuspendLayout()
        Me.pnlWizard1.SuspendLayout()
        Me.pnlSingle.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'pnlMultiple
        '
        Me.pnlMultiple.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMultiple.Controls.Add(Me.btnUnselectAll)
        Me.pnlMultiple.Controls.Add(Me.btnSelectAll)
        Me.pnlMultiple.Controls.Add(Me.btnAssign)
        Me.pnlMultiple.Controls.Add(Me.Label1)
        Me.pnlMultiple.Controls.Add(Me.cboTimeZone)
        Me.pnlMultiple.Controls.Add(Me.dgvBuildings)
        Me.pnlMultiple.Location = New System.Drawing.Point(0, 0)
        Me.pnlMultiple.Name = "pnlMultiple"
        Me.pnlMultiple.Size = New System.Drawing.Size(592, 328)
        Me.pnlMultiple.TabIndex = 9
        Me.pnlMultiple.Visible = False
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnUnselectAll.Location = New System.Drawing.Point(88, 300)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.TabIndex = 4
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnSelectAll.Location = New System.Drawing.Point(8, 300)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.TabIndex = 3
        Me.btnSelectAll.Text = "&Select All"
        '
        'btnAssign
        '
        Me.btnAssign.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnAssign.Location = New System.Drawing.Point(448, 8)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.TabIndex = 1
        Me.btnAssign.Text = "&Assign"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Time Zone:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTimeZone
        '
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(108, 8)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(332, 21)
        Me.cboTimeZone.TabIndex = 11
        '
        'dgvBuildings
        '
        Me.dgvBuildings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBuildings.ColorColumnWidth = 0.0!
        Me.dgvBuildings.ColumnsVisible = 2
        Me.dgvBuildings.DataSource = Nothing
        Me.dgvBuildings.DateFormat = Nothing
        Me.dgvBuildings.DecimalPlaces = 2
        Me.dgvBuildings.GroupBrowse = False
        Me.dgvBuildings.Location = New System.Drawing.Point(8, 36)
        Me.dgvBuildings.Name = "dgvBuildings"
        Me.dgvBuildings.Navigator = False
        Me.dgvBuildings.NavigatorNode = Nothing
        Me.dgvBuildings.Size = New System.Drawing.Size(576, 260)
        Me.dgvBuildings.TabIndex = 12
        Me.dgvBuildings.TimeFormat = Nothing
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.Label5)
        Me.pnlWizard1.Controls.Add(Me.Label4)
        Me.pnlWizard1.Controls.Add(Me.chkUpdateMissingOnly)
        Me.pnlWizard1.Controls.Add(Me.rdoMultiple)
        Me.pnlWizard1.Controls.Add(Me.rdoSingle)
        Me.pnlWizard1.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(592, 328)
        Me.pnlWizard1.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(24, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "(Please leave this box unchecked unless instructed otherwise)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(264, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "GMT Conversion is required for this database."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUpdateMissingOnly
        '
        Me.chkUpdateMissingOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkUpdateMissingOnly.Text = "Update Missing GMT Times Only"
        Me.chkUpdateMissingOnly.Checked = False
        Me.chkUpdateMissingOnly.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkUpdateMissingOnly.Location = New System.Drawing.Point(8, 116)
        Me.chkUpdateMissingOnly.Name = "chkUpdateMissingOnly"
        Me.chkUpdateMissingOnly.Size = New System.Drawing.Size(300, 24)
        Me.chkUpdateMissingOnly.TabIndex = 2
        Me.chkUpdateMissingOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkUpdateMissingOnly.ThreeState = False
        '
        'rdoMultiple
        '
        Me.rdoMultiple.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdoMultiple.Checked = False
        Me.rdoMultiple.Location = New System.Drawing.Point(8, 80)
        Me.rdoMultiple.Name = "rdoMultiple"
        Me.rdoMultiple.Text = "Buildings are in different time zones"
        Me.rdoMultiple.Size = New System.Drawing.Size(276, 24)
        Me.rdoMultiple.TabIndex = 1
        Me.rdoMultiple.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoSingle
        '
        Me.rdoSingle.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdoSingle.Checked = True
        Me.rdoSingle.Location = New System.Drawing.Point(8, 52)
        Me.rdoSingle.Name = "rdoSingle"
        Me.rdoSingle.Text = "All Buildings are in the same time zone"
        Me.rdoSingle.Size = New System.Drawing.Size(276, 24)
        Me.rdoSingle.TabIndex = 0
        Me.rdoSingle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMsg.Location = New System.Drawing.Point(100, 340)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(320, 16)
        Me.lblMsg.TabIndex = 14
        Me.lblMsg.Text = "Updating Bookings GMT Times. This may take a few minutes..."
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMsg.Visible = False
        '
        'pnlSingle
        '
        Me.pnlSingle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSingle.Controls.Add(Me.Label3)
        Me.pnlSingle.Controls.Add(Me.cboTimeZoneSingle)
        Me.pnlSingle.Location = New System.Drawing.Point(0, 0)
        Me.pnlSingle.Name = "pnlSingle"
        Me.pnlSingle.Size = New System.Drawing.Size(592, 328)
        Me.pnlSingle.TabIndex = 7
        Me.pnlSingle.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Time Zone:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTimeZoneSingle
        '
        Me.cboTimeZoneSingle.InitialValueIsNothing = False
        Me.cboTimeZoneSingle.Location = New System.Drawing.Point(116, 12)
        Me.cboTimeZoneSingle.Name = "cboTimeZoneSingle"
        Me.cboTimeZoneSingle.PreventDropDown = False
        Me.cboTimeZoneSingle.SelectNothingFlag = False
        Me.cboTimeZoneSingle.Size = New System.Drawing.Size(332, 21)
        Me.cboTimeZoneSingle.TabIndex = 0
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnPrevious.Location = New System.Drawing.Point(424, 336)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.TabIndex = 12
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(576, 2)
        Me.Label2.TabIndex = 13
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(8, 336)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "&Cancel"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnNext.Location = New System.Drawing.Point(508, 336)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.TabIndex = 10
        Me.btnNext.Text = "&Next >"
        '
        'frmGMTConversion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(592, 364)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlWizard1)
        Me.Controls.Add(Me.pnlMultiple)
        Me.Controls.Add(Me.pnlSingle)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(600, 398)
        Me.Name = "frmGMTConversion"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "GMT Conversion Utility"
        Me.pnlMultiple.ResumeLayout(False)
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlSingle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
