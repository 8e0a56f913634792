Partial Class MenuCalendarDropDown
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    Friend WithEvents lblBackGround As Label
    Friend WithEvents lblText As Label
    Friend WithEvents lblDropDown As Label
    Friend WithEvents calDate As CalendarDropDown
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBackGround = New Label()
        Me.lblText = New Label()
        Me.lblDropDown = New Label()
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblBackGround
        '
        Me.lblBackGround.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblBackGround.AutoEllipsis = True
        Me.lblBackGround.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackGround.Location = New System.Drawing.Point(0, 0)
        Me.lblBackGround.Name = "lblBackGround"
        Me.lblBackGround.Size = New System.Drawing.Size(152, 20)
        Me.lblBackGround.TabIndex = 0
        Me.lblBackGround.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblText
        '
        Me.lblText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoEllipsis = True
        Me.lblText.BackColor = System.Drawing.SystemColors.Window
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(1, 1)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(148, 18)
        Me.lblText.TabIndex = 1
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDropDown
        '
        Me.lblDropDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDropDown.Font = New System.Drawing.Font("Marlett", 8.25!)
        Me.lblDropDown.Location = New System.Drawing.Point(137, 2)
        Me.lblDropDown.Name = "lblDropDown"
        Me.lblDropDown.Size = New System.Drawing.Size(11, 16)
        Me.lblDropDown.TabIndex = 2
        Me.lblDropDown.Text = "6"
        Me.lblDropDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDropDown.AutoEllipsis = False
        '
        'calDate
        '
        Me.calDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.Location = New System.Drawing.Point(17, 0)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(133, 20)
        Me.calDate.TabIndex = 3
        '
        'txtDate
        '
        Me.txtDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(1, 1)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(135, 21)
        Me.txtDate.TabIndex = 4
        Me.txtDate.Visible = False
        '
        'MenuCalendarDropDown
        '
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDropDown)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblBackGround)
        Me.Controls.Add(Me.calDate)
        Me.Name = "MenuCalendarDropDown"
        Me.Size = New System.Drawing.Size(150, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
