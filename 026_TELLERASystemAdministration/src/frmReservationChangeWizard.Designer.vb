<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationChangeWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationChangeWizard))
        Me.pnlProperties = New System.Windows.Forms.Panel
        Me.gbEffectiveDate = New System.Windows.Forms.GroupBox
        Me.rdoEffectiveDate = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoChangeAll = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.calEffectiveDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblProperty = New TELLERA.Common.Controls.Label
        Me.cboProperty = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.pnlNewValue = New System.Windows.Forms.Panel
        Me.pnlNewWebTemplate = New System.Windows.Forms.Panel
        Me.cboNewWebTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnSetToNone = New TELLERA.Common.Controls.Button
        Me.btnSearchNewValue = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtNewValue = New System.Windows.Forms.TextBox
        Me.lblNewValue = New TELLERA.Common.Controls.Label
        Me.cboNewValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlOldValue = New System.Windows.Forms.Panel
        Me.pnlOldWebTemplate = New System.Windows.Forms.Panel
        Me.cboOldWebTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.btnSearchOldValue = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblOldCount = New TELLERA.Common.Controls.Label
        Me.txtOldValue = New System.Windows.Forms.TextBox
        Me.lblOldValue = New TELLERA.Common.Controls.Label
        Me.cboOldValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.pnlProperties.SuspendLayout()
        Me.gbEffectiveDate.SuspendLayout()
        Me.pnlNewValue.SuspendLayout()
        Me.pnlNewWebTemplate.SuspendLayout()
        Me.pnlOldValue.SuspendLayout()
        Me.pnlOldWebTemplate.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'pnlProperties
        '
        Me.pnlProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProperties.Controls.Add(Me.gbEffectiveDate)
        Me.pnlProperties.Controls.Add(Me.lblProperty)
        Me.pnlProperties.Controls.Add(Me.cboProperty)
        Me.pnlProperties.Location = New System.Drawing.Point(8, 8)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Size = New System.Drawing.Size(403, 155)
        Me.pnlProperties.TabIndex = 0
        '
        'gbEffectiveDate
        '
        Me.gbEffectiveDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbEffectiveDate.Controls.Add(Me.rdoEffectiveDate)
        Me.gbEffectiveDate.Controls.Add(Me.rdoChangeAll)
        Me.gbEffectiveDate.Controls.Add(Me.calEffectiveDate)
        Me.gbEffectiveDate.Location = New System.Drawing.Point(8, 60)
        Me.gbEffectiveDate.Name = "gbEffectiveDate"
        Me.gbEffectiveDate.Size = New System.Drawing.Size(385, 73)
        Me.gbEffectiveDate.TabIndex = 1
        Me.gbEffectiveDate.TabStop = False
        Me.gbEffectiveDate.Text = "Change"
        '
        'rdoEffectiveDate
        '
        Me.rdoEffectiveDate.AutoSize = True
        Me.rdoEffectiveDate.Location = New System.Drawing.Point(7, 50)
        Me.rdoEffectiveDate.Name = "rdoEffectiveDate"
        Me.rdoEffectiveDate.Size = New System.Drawing.Size(220, 17)
        Me.rdoEffectiveDate.TabIndex = 1
        Me.rdoEffectiveDate.Text = "Future Reservations With Bookings After:"
        Me.rdoEffectiveDate.UseVisualStyleBackColor = True
        '
        'rdoChangeAll
        '
        Me.rdoChangeAll.AutoSize = True
        Me.rdoChangeAll.Checked = True
        Me.rdoChangeAll.Location = New System.Drawing.Point(7, 20)
        Me.rdoChangeAll.Name = "rdoChangeAll"
        Me.rdoChangeAll.Size = New System.Drawing.Size(101, 17)
        Me.rdoChangeAll.TabIndex = 0
        Me.rdoChangeAll.TabStop = True
        Me.rdoChangeAll.Text = "All Reservations"
        Me.rdoChangeAll.UseVisualStyleBackColor = True
        '
        'calEffectiveDate
        '
        Me.calEffectiveDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEffectiveDate.BuildingID = 0
        Me.calEffectiveDate.DateFormat = Nothing
        Me.calEffectiveDate.DateSelected = New Date(0L)
        Me.calEffectiveDate.Enabled = False
        Me.calEffectiveDate.Location = New System.Drawing.Point(240, 50)
        Me.calEffectiveDate.Name = "calEffectiveDate"
        Me.calEffectiveDate.Size = New System.Drawing.Size(106, 20)
        Me.calEffectiveDate.TabIndex = 2
        '
        'lblProperty
        '
        Me.lblProperty.AutoEllipsis = True
        Me.lblProperty.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProperty.HighlightBorder = False
        Me.lblProperty.Location = New System.Drawing.Point(0, 0)
        Me.lblProperty.Name = "lblProperty"
        Me.lblProperty.Size = New System.Drawing.Size(403, 24)
        Me.lblProperty.TabIndex = 1
        Me.lblProperty.Text = "Select a property to change:"
        Me.lblProperty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProperty
        '
        Me.cboProperty.DisplayMember = "Description"
        Me.cboProperty.InitialValueIsNothing = False
        Me.cboProperty.Location = New System.Drawing.Point(8, 32)
        Me.cboProperty.Name = "cboProperty"
        Me.cboProperty.PreventDropDown = False
        Me.cboProperty.SelectNothingFlag = False
        Me.cboProperty.Size = New System.Drawing.Size(168, 21)
        Me.cboProperty.TabIndex = 0
        Me.cboProperty.ValueMember = "ID"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(8, 179)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(251, 179)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 2
        Me.btnPrevious.Text = "< &Prev"
        Me.btnPrevious.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(336, 179)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "&Next >"
        '
        'pnlNewValue
        '
        Me.pnlNewValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNewValue.Controls.Add(Me.pnlNewWebTemplate)
        Me.pnlNewValue.Controls.Add(Me.btnSetToNone)
        Me.pnlNewValue.Controls.Add(Me.btnSearchNewValue)
        Me.pnlNewValue.Controls.Add(Me.txtNewValue)
        Me.pnlNewValue.Controls.Add(Me.lblNewValue)
        Me.pnlNewValue.Controls.Add(Me.cboNewValue)
        Me.pnlNewValue.Location = New System.Drawing.Point(8, 8)
        Me.pnlNewValue.Name = "pnlNewValue"
        Me.pnlNewValue.Size = New System.Drawing.Size(403, 155)
        Me.pnlNewValue.TabIndex = 3
        Me.pnlNewValue.Visible = False
        '
        'pnlNewWebTemplate
        '
        Me.pnlNewWebTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNewWebTemplate.Controls.Add(Me.cboNewWebTemplate)
        Me.pnlNewWebTemplate.Controls.Add(Me.Label1)
        Me.pnlNewWebTemplate.Location = New System.Drawing.Point(0, 60)
        Me.pnlNewWebTemplate.Name = "pnlNewWebTemplate"
        Me.pnlNewWebTemplate.Size = New System.Drawing.Size(399, 67)
        Me.pnlNewWebTemplate.TabIndex = 10
        '
        'cboNewWebTemplate
        '
        Me.cboNewWebTemplate.DisplayMember = "Description"
        Me.cboNewWebTemplate.FormattingEnabled = True
        Me.cboNewWebTemplate.InitialValueIsNothing = False
        Me.cboNewWebTemplate.Location = New System.Drawing.Point(8, 20)
        Me.cboNewWebTemplate.Name = "cboNewWebTemplate"
        Me.cboNewWebTemplate.PreventDropDown = False
        Me.cboNewWebTemplate.SelectNothingFlag = False
        Me.cboNewWebTemplate.Size = New System.Drawing.Size(221, 21)
        Me.cboNewWebTemplate.TabIndex = 1
        Me.cboNewWebTemplate.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Process Template:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSetToNone
        '
        Me.btnSetToNone.AutoEllipsis = True
        Me.btnSetToNone.Location = New System.Drawing.Point(210, 32)
        Me.btnSetToNone.Name = "btnSetToNone"
        Me.btnSetToNone.Size = New System.Drawing.Size(82, 22)
        Me.btnSetToNone.TabIndex = 9
        Me.btnSetToNone.Text = "&Set To None"
        Me.btnSetToNone.UseVisualStyleBackColor = True
        '
        'btnSearchNewValue
        '
        Me.btnSearchNewValue.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchNewValue.Image = CType(resources.GetObject("btnSearchNewValue.Image"), System.Drawing.Image)
        Me.btnSearchNewValue.Location = New System.Drawing.Point(180, 32)
        Me.btnSearchNewValue.Name = "btnSearchNewValue"
        Me.btnSearchNewValue.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchNewValue.TabIndex = 8
        Me.btnSearchNewValue.Visible = False
        '
        'txtNewValue
        '
        Me.txtNewValue.Location = New System.Drawing.Point(8, 32)
        Me.txtNewValue.Name = "txtNewValue"
        Me.txtNewValue.ReadOnly = True
        Me.txtNewValue.Size = New System.Drawing.Size(168, 20)
        Me.txtNewValue.TabIndex = 7
        Me.txtNewValue.Visible = False
        '
        'lblNewValue
        '
        Me.lblNewValue.AutoEllipsis = True
        Me.lblNewValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNewValue.HighlightBorder = False
        Me.lblNewValue.Location = New System.Drawing.Point(0, 0)
        Me.lblNewValue.Name = "lblNewValue"
        Me.lblNewValue.Size = New System.Drawing.Size(403, 24)
        Me.lblNewValue.TabIndex = 1
        Me.lblNewValue.Text = "New property value:"
        Me.lblNewValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboNewValue
        '
        Me.cboNewValue.DisplayMember = "Description"
        Me.cboNewValue.InitialValueIsNothing = False
        Me.cboNewValue.Location = New System.Drawing.Point(8, 32)
        Me.cboNewValue.Name = "cboNewValue"
        Me.cboNewValue.PreventDropDown = False
        Me.cboNewValue.SelectNothingFlag = False
        Me.cboNewValue.Size = New System.Drawing.Size(168, 21)
        Me.cboNewValue.TabIndex = 0
        Me.cboNewValue.ValueMember = "ID"
        '
        'pnlOldValue
        '
        Me.pnlOldValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOldValue.Controls.Add(Me.pnlOldWebTemplate)
        Me.pnlOldValue.Controls.Add(Me.btnSearchOldValue)
        Me.pnlOldValue.Controls.Add(Me.lblOldCount)
        Me.pnlOldValue.Controls.Add(Me.txtOldValue)
        Me.pnlOldValue.Controls.Add(Me.lblOldValue)
        Me.pnlOldValue.Controls.Add(Me.cboOldValue)
        Me.pnlOldValue.Location = New System.Drawing.Point(8, 8)
        Me.pnlOldValue.Name = "pnlOldValue"
        Me.pnlOldValue.Size = New System.Drawing.Size(403, 155)
        Me.pnlOldValue.TabIndex = 4
        Me.pnlOldValue.Visible = False
        '
        'pnlOldWebTemplate
        '
        Me.pnlOldWebTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOldWebTemplate.Controls.Add(Me.cboOldWebTemplate)
        Me.pnlOldWebTemplate.Controls.Add(Me.Label2)
        Me.pnlOldWebTemplate.Location = New System.Drawing.Point(0, 58)
        Me.pnlOldWebTemplate.Name = "pnlOldWebTemplate"
        Me.pnlOldWebTemplate.Size = New System.Drawing.Size(399, 46)
        Me.pnlOldWebTemplate.TabIndex = 11
        '
        'cboOldWebTemplate
        '
        Me.cboOldWebTemplate.DisplayMember = "Description"
        Me.cboOldWebTemplate.FormattingEnabled = True
        Me.cboOldWebTemplate.InitialValueIsNothing = False
        Me.cboOldWebTemplate.Location = New System.Drawing.Point(8, 20)
        Me.cboOldWebTemplate.Name = "cboOldWebTemplate"
        Me.cboOldWebTemplate.PreventDropDown = False
        Me.cboOldWebTemplate.SelectNothingFlag = False
        Me.cboOldWebTemplate.Size = New System.Drawing.Size(221, 21)
        Me.cboOldWebTemplate.TabIndex = 1
        Me.cboOldWebTemplate.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Process Template:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearchOldValue
        '
        Me.btnSearchOldValue.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchOldValue.Image = CType(resources.GetObject("btnSearchOldValue.Image"), System.Drawing.Image)
        Me.btnSearchOldValue.Location = New System.Drawing.Point(180, 32)
        Me.btnSearchOldValue.Name = "btnSearchOldValue"
        Me.btnSearchOldValue.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchOldValue.TabIndex = 6
        Me.btnSearchOldValue.Visible = False
        '
        'lblOldCount
        '
        Me.lblOldCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldCount.AutoEllipsis = True
        Me.lblOldCount.HighlightBorder = False
        Me.lblOldCount.Location = New System.Drawing.Point(0, 107)
        Me.lblOldCount.Name = "lblOldCount"
        Me.lblOldCount.Size = New System.Drawing.Size(403, 23)
        Me.lblOldCount.TabIndex = 4
        Me.lblOldCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOldValue
        '
        Me.txtOldValue.Location = New System.Drawing.Point(8, 32)
        Me.txtOldValue.Name = "txtOldValue"
        Me.txtOldValue.ReadOnly = True
        Me.txtOldValue.Size = New System.Drawing.Size(168, 20)
        Me.txtOldValue.TabIndex = 5
        Me.txtOldValue.Visible = False
        '
        'lblOldValue
        '
        Me.lblOldValue.AutoEllipsis = True
        Me.lblOldValue.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblOldValue.HighlightBorder = False
        Me.lblOldValue.Location = New System.Drawing.Point(0, 0)
        Me.lblOldValue.Name = "lblOldValue"
        Me.lblOldValue.Size = New System.Drawing.Size(403, 24)
        Me.lblOldValue.TabIndex = 1
        Me.lblOldValue.Text = "Old property value:"
        Me.lblOldValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOldValue
        '
        Me.cboOldValue.DisplayMember = "Description"
        Me.cboOldValue.InitialValueIsNothing = False
        Me.cboOldValue.Location = New System.Drawing.Point(8, 32)
        Me.cboOldValue.Name = "cboOldValue"
        Me.cboOldValue.PreventDropDown = False
        Me.cboOldValue.SelectNothingFlag = False
        Me.cboOldValue.Size = New System.Drawing.Size(168, 21)
        Me.cboOldValue.TabIndex = 0
        Me.cboOldValue.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(403, 2)
        Me.Label3.TabIndex = 16
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReservationChangeWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(419, 209)
        Me.Controls.Add(Me.pnlNewValue)
        Me.Controls.Add(Me.pnlOldValue)
        Me.Controls.Add(Me.pnlProperties)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(425, 235)
        Me.Name = "frmReservationChangeWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Change Reservation Wizard"
        Me.pnlProperties.ResumeLayout(False)
        Me.gbEffectiveDate.ResumeLayout(False)
        Me.gbEffectiveDate.PerformLayout()
        Me.pnlNewValue.ResumeLayout(False)
        Me.pnlNewValue.PerformLayout()
        Me.pnlNewWebTemplate.ResumeLayout(False)
        Me.pnlNewWebTemplate.PerformLayout()
        Me.pnlOldValue.ResumeLayout(False)
        Me.pnlOldValue.PerformLayout()
        Me.pnlOldWebTemplate.ResumeLayout(False)
        Me.pnlOldWebTemplate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlProperties As System.Windows.Forms.Panel
    Friend WithEvents cboProperty As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents lblProperty As TELLERA.Common.Controls.Label
    Friend WithEvents pnlNewValue As System.Windows.Forms.Panel
    Friend WithEvents lblNewValue As TELLERA.Common.Controls.Label
    Friend WithEvents cboNewValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlOldValue As System.Windows.Forms.Panel
    Friend WithEvents lblOldCount As TELLERA.Common.Controls.Label
    Friend WithEvents lblOldValue As TELLERA.Common.Controls.Label
    Friend WithEvents cboOldValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtOldValue As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchOldValue As TELLERA.Common.Controls.SearchButton
    Friend WithEvents btnSearchNewValue As TELLERA.Common.Controls.SearchButton
    Friend WithEvents calEffectiveDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents gbEffectiveDate As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEffectiveDate As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoChangeAll As TELLERA.Common.Controls.RadioButton
    Friend WithEvents btnSetToNone As TELLERA.Common.Controls.Button
    Friend WithEvents pnlNewWebTemplate As System.Windows.Forms.Panel
    Friend WithEvents cboNewWebTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlOldWebTemplate As System.Windows.Forms.Panel
    Friend WithEvents cboOldWebTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNewValue As System.Windows.Forms.TextBox
End Class
