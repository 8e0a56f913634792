Partial Class TimeDropDown
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnTime As System.Windows.Forms.Button
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents cboTime As System.Windows.Forms.ComboBox

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnTime = New System.Windows.Forms.Button()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.cboTime = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout
        '
        'btnTime
        '
        Me.btnTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnTime.BackColor = System.Drawing.Color.Transparent
        Me.btnTime.Font = New System.Drawing.Font("Marlett", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2,Byte))
        Me.btnTime.Location = New System.Drawing.Point(112, 1)
        Me.btnTime.Name = "btnTime"
        Me.btnTime.Size = New System.Drawing.Size(16, 18)
        Me.btnTime.TabIndex = 3
        Me.btnTime.TabStop = false
        Me.btnTime.Text = "6"
        Me.btnTime.UseVisualStyleBackColor = false
        Me.btnTime.AutoEllipsis = false
        '
        'txtTime
        '
        Me.txtTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtTime.Location = New System.Drawing.Point(0, 0)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(111, 20)
        Me.txtTime.TabIndex = 2
        '
        'cboTime
        '
        Me.cboTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.cboTime.Location = New System.Drawing.Point(0, 0)
        Me.cboTime.MaxDropDownItems = 7
        Me.cboTime.Name = "cboTime"
        Me.cboTime.Size = New System.Drawing.Size(111, 21)
        Me.cboTime.TabIndex = 5
        Me.cboTime.TabStop = false
        '
        'TimeDropDown
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btnTime)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.cboTime)
        Me.Name = "TimeDropDown"
        Me.Size = New System.Drawing.Size(128, 20)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
