<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveBookingDate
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
        Me.components = New System.ComponentModel.Container
        Me.pnlSpecificDate = New System.Windows.Forms.Panel
        Me.calBookingDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.pnlNumberOfDays = New System.Windows.Forms.Panel
        Me.txtNumberOfDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label55 = New TELLERA.Common.Controls.Label
        Me.cboChangeBookingDate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label53 = New TELLERA.Common.Controls.Label
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.pnlSpecificDate.SuspendLayout()
        Me.pnlNumberOfDays.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSpecificDate
        '
        Me.pnlSpecificDate.Controls.Add(Me.calBookingDate)
        Me.pnlSpecificDate.Location = New System.Drawing.Point(317, 12)
        Me.pnlSpecificDate.Name = "pnlSpecificDate"
        Me.pnlSpecificDate.Size = New System.Drawing.Size(180, 24)
        Me.pnlSpecificDate.TabIndex = 5
        Me.pnlSpecificDate.Visible = False
        '
        'calBookingDate
        '
        Me.calBookingDate.BackColor = System.Drawing.SystemColors.Control
        Me.calBookingDate.BuildingID = 0
        Me.calBookingDate.DateFormat = Nothing
        Me.calBookingDate.DateSelected = New Date(CType(0, Long))
        Me.calBookingDate.Location = New System.Drawing.Point(0, 0)
        Me.calBookingDate.Name = "calBookingDate"
        Me.calBookingDate.Size = New System.Drawing.Size(126, 20)
        Me.calBookingDate.TabIndex = 0
        '
        'pnlNumberOfDays
        '
        Me.pnlNumberOfDays.Controls.Add(Me.txtNumberOfDays)
        Me.pnlNumberOfDays.Controls.Add(Me.Label55)
        Me.pnlNumberOfDays.Location = New System.Drawing.Point(317, 12)
        Me.pnlNumberOfDays.Name = "pnlNumberOfDays"
        Me.pnlNumberOfDays.Size = New System.Drawing.Size(180, 24)
        Me.pnlNumberOfDays.TabIndex = 6
        '
        'txtNumberOfDays
        '
        Me.txtNumberOfDays.DecimalPlaces = 0
        Me.txtNumberOfDays.DefaultValue = 1
        Me.txtNumberOfDays.Location = New System.Drawing.Point(0, 0)
        Me.txtNumberOfDays.MaximumValue = 32000
        Me.txtNumberOfDays.MinimumValue = 1
        Me.txtNumberOfDays.Name = "txtNumberOfDays"
        Me.txtNumberOfDays.Nullable = False
        Me.txtNumberOfDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.NumericWhole
        Me.txtNumberOfDays.Size = New System.Drawing.Size(76, 20)
        Me.txtNumberOfDays.TabIndex = 5
        Me.txtNumberOfDays.Text = "1"
        Me.txtNumberOfDays.Value = 1
        '
        'Label55
        '
        Me.Label55.AutoEllipsis = True
        Me.Label55.HighlightBorder = False
        Me.Label55.Location = New System.Drawing.Point(80, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 20)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "Day(s)"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboChangeBookingDate
        '
        Me.cboChangeBookingDate.DisplayMember = "Description"
        Me.cboChangeBookingDate.InitialValueIsNothing = False
        Me.cboChangeBookingDate.Location = New System.Drawing.Point(94, 12)
        Me.cboChangeBookingDate.Name = "cboChangeBookingDate"
        Me.cboChangeBookingDate.PreventDropDown = False
        Me.cboChangeBookingDate.SelectNothingFlag = False
        Me.cboChangeBookingDate.Size = New System.Drawing.Size(217, 21)
        Me.cboChangeBookingDate.TabIndex = 3
        Me.cboChangeBookingDate.ValueMember = "ID"
        '
        'Label53
        '
        Me.Label53.AutoEllipsis = True
        Me.Label53.HighlightBorder = False
        Me.Label53.Location = New System.Drawing.Point(10, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 20)
        Me.Label53.TabIndex = 4
        Me.Label53.Text = "Date:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(432, 96)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(351, 96)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(5, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(507, 2)
        Me.Label1.TabIndex = 9
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMoveBookingDate
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(519, 131)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlSpecificDate)
        Me.Controls.Add(Me.pnlNumberOfDays)
        Me.Controls.Add(Me.cboChangeBookingDate)
        Me.Controls.Add(Me.Label53)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(485, 169)
        Me.Name = "frmMoveBookingDate"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Move Bookings"
        Me.pnlSpecificDate.ResumeLayout(False)
        Me.pnlNumberOfDays.ResumeLayout(False)
        Me.pnlNumberOfDays.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSpecificDate As System.Windows.Forms.Panel
    Friend WithEvents calBookingDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents pnlNumberOfDays As System.Windows.Forms.Panel
    Friend WithEvents txtNumberOfDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label55 As TELLERA.Common.Controls.Label
    Friend WithEvents cboChangeBookingDate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label53 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
