<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamSetDate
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(180, 111)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(261, 111)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(332, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Final Exam Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.Location = New System.Drawing.Point(114, 14)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(118, 20)
        Me.calDate.TabIndex = 0
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.BlankLine
        Me.timStartTime.Location = New System.Drawing.Point(114, 40)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(92, 20)
        Me.timStartTime.TabIndex = 1
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(12, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Start Time:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(12, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "End Time:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.BlankLine
        Me.timEndTime.Location = New System.Drawing.Point(114, 66)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(92, 20)
        Me.timEndTime.TabIndex = 2
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'frmFinalExamSetDate
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(339, 137)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.timEndTime)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.timStartTime)
        Me.Controls.Add(Me.calDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(355, 173)
        Me.Name = "frmFinalExamSetDate"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Final Exam Date"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
End Class
