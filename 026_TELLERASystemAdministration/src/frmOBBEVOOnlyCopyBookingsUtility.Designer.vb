<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOBBEVOOnlyCopyBookingsUtility
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.gbSource = New System.Windows.Forms.GroupBox()
        Me.calSourceEndDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.calSourceStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.gbTarget = New System.Windows.Forms.GroupBox()
        Me.cboConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.calTargetStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.btnCopyBookings = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.gbSource.SuspendLayout()
        Me.gbTarget.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(15, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Start Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbSource
        '
        Me.gbSource.Controls.Add(Me.calSourceEndDate)
        Me.gbSource.Controls.Add(Me.Label2)
        Me.gbSource.Controls.Add(Me.calSourceStartDate)
        Me.gbSource.Controls.Add(Me.Label1)
        Me.gbSource.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbSource.Location = New System.Drawing.Point(12, 36)
        Me.gbSource.Name = "gbSource"
        Me.gbSource.Size = New System.Drawing.Size(477, 75)
        Me.gbSource.TabIndex = 1
        Me.gbSource.TabStop = False
        Me.gbSource.Text = "Date Range Of Bookings To Copy"
        '
        'calSourceEndDate
        '
        Me.calSourceEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calSourceEndDate.BuildingID = 0
        Me.calSourceEndDate.DateFormat = Nothing
        Me.calSourceEndDate.DateSelected = New Date(CType(0, Long))
        Me.calSourceEndDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calSourceEndDate.Location = New System.Drawing.Point(101, 47)
        Me.calSourceEndDate.Name = "calSourceEndDate"
        Me.calSourceEndDate.Size = New System.Drawing.Size(103, 20)
        Me.calSourceEndDate.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(15, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "End Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calSourceStartDate
        '
        Me.calSourceStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calSourceStartDate.BuildingID = 0
        Me.calSourceStartDate.DateFormat = Nothing
        Me.calSourceStartDate.DateSelected = New Date(CType(0, Long))
        Me.calSourceStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calSourceStartDate.Location = New System.Drawing.Point(101, 21)
        Me.calSourceStartDate.Name = "calSourceStartDate"
        Me.calSourceStartDate.Size = New System.Drawing.Size(103, 20)
        Me.calSourceStartDate.TabIndex = 1
        '
        'gbTarget
        '
        Me.gbTarget.Controls.Add(Me.cboConflictStatus)
        Me.gbTarget.Controls.Add(Me.Label5)
        Me.gbTarget.Controls.Add(Me.calTargetStartDate)
        Me.gbTarget.Controls.Add(Me.Label4)
        Me.gbTarget.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbTarget.Location = New System.Drawing.Point(12, 117)
        Me.gbTarget.Name = "gbTarget"
        Me.gbTarget.Size = New System.Drawing.Size(477, 83)
        Me.gbTarget.TabIndex = 2
        Me.gbTarget.TabStop = False
        Me.gbTarget.Text = "New Booking Settings"
        '
        'cboConflictStatus
        '
        Me.cboConflictStatus.DisplayMember = "Description"
        Me.cboConflictStatus.FormattingEnabled = True
        Me.cboConflictStatus.InitialValueIsNothing = False
        Me.cboConflictStatus.Location = New System.Drawing.Point(101, 47)
        Me.cboConflictStatus.Name = "cboConflictStatus"
        Me.cboConflictStatus.PreventDropDown = False
        Me.cboConflictStatus.SelectNothingFlag = False
        Me.cboConflictStatus.Size = New System.Drawing.Size(189, 21)
        Me.cboConflictStatus.TabIndex = 5
        Me.cboConflictStatus.ValueMember = "ID"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(15, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Conflict Status:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calTargetStartDate
        '
        Me.calTargetStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calTargetStartDate.BuildingID = 0
        Me.calTargetStartDate.DateFormat = Nothing
        Me.calTargetStartDate.DateSelected = New Date(CType(0, Long))
        Me.calTargetStartDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calTargetStartDate.Location = New System.Drawing.Point(101, 21)
        Me.calTargetStartDate.Name = "calTargetStartDate"
        Me.calTargetStartDate.Size = New System.Drawing.Size(103, 20)
        Me.calTargetStartDate.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(15, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Start Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCopyBookings
        '
        Me.btnCopyBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyBookings.AutoEllipsis = True
        Me.btnCopyBookings.Location = New System.Drawing.Point(386, 216)
        Me.btnCopyBookings.Name = "btnCopyBookings"
        Me.btnCopyBookings.Size = New System.Drawing.Size(103, 23)
        Me.btnCopyBookings.TabIndex = 3
        Me.btnCopyBookings.Text = "Copy &All Bookings"
        Me.btnCopyBookings.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(12, 216)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.FormattingEnabled = True
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(113, 9)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(189, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(27, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Building:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmOBBEVOOnlyCopyBookingsUtility
        '
        Me.AcceptButton = Me.btnCopyBookings
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(501, 251)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCopyBookings)
        Me.Controls.Add(Me.gbTarget)
        Me.Controls.Add(Me.gbSource)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmOBBEVOOnlyCopyBookingsUtility"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Copy Bookings Utility (TELLERA Employee Only)"
        Me.gbSource.ResumeLayout(False)
        Me.gbSource.PerformLayout()
        Me.gbTarget.ResumeLayout(False)
        Me.gbTarget.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents gbSource As System.Windows.Forms.GroupBox
    Friend WithEvents calSourceEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents calSourceStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents gbTarget As System.Windows.Forms.GroupBox
    Friend WithEvents cboConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents calTargetStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCopyBookings As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
End Class
