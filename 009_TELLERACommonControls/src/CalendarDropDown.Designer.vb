Partial Class CalendarDropDown
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnDate As Button
    Friend WithEvents txtDate As System.Windows.Forms.TextBox

    ''Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnDate = New Button
        Me.txtDate = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnDate
        '
        Me.btnDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDate.BackColor = System.Drawing.Color.Transparent
        Me.btnDate.Font = New System.Drawing.Font("Marlett", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnDate.Location = New System.Drawing.Point(117, 1)
        Me.btnDate.Name = "btnDate"
        Me.btnDate.Size = New System.Drawing.Size(16, 18)
        Me.btnDate.TabIndex = 1
        Me.btnDate.TabStop = False
        Me.btnDate.Text = "6"
        Me.btnDate.UseVisualStyleBackColor = False
        Me.btnDate.AutoEllipsis = False
        '
        'txtDate
        '
        Me.txtDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDate.Location = New System.Drawing.Point(0, 0)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(116, 20)
        Me.txtDate.TabIndex = 0
        '
        'CalendarDropDown
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btnDate)
        Me.Controls.Add(Me.txtDate)
        Me.Name = "CalendarDropDown"
        Me.Size = New System.Drawing.Size(133, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
