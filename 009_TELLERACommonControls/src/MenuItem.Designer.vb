<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnMenuItem As Button
    Friend WithEvents lblMenuItem As Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tmrClick As System.Windows.Forms.Timer
    Friend WithEvents tmrClicked As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrClick = New System.Windows.Forms.Timer(Me.components)
        Me.tmrClicked = New System.Windows.Forms.Timer(Me.components)
        Me.lblMenuItem = New Label()
        Me.btnMenuItem = New Button()
        Me.SuspendLayout()
        '
        'tmrClick
        '
        Me.tmrClick.Interval = 50
        '
        'tmrClicked
        '
        Me.tmrClicked.Interval = 250
        '
        'lblMenuItem
        '
        Me.lblMenuItem.AutoEllipsis = True
        Me.lblMenuItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMenuItem.Location = New System.Drawing.Point(0, 0)
        Me.lblMenuItem.Name = "lblMenuItem"
        Me.lblMenuItem.Size = New System.Drawing.Size(48, 19)
        Me.lblMenuItem.TabIndex = 1
        Me.lblMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMenuItem
        '
        Me.btnMenuItem.AutoEllipsis = True
        Me.btnMenuItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuItem.Location = New System.Drawing.Point(0, 0)
        Me.btnMenuItem.Name = "btnMenuItem"
        Me.btnMenuItem.Size = New System.Drawing.Size(48, 19)
        Me.btnMenuItem.TabIndex = 0
        Me.btnMenuItem.TabStop = False
        '
        'MenuItem
        '
        Me.Controls.Add(Me.lblMenuItem)
        Me.Controls.Add(Me.btnMenuItem)
        Me.Name = "MenuItem"
        Me.Size = New System.Drawing.Size(48, 19)
        Me.ResumeLayout(False)

    End Sub

End Class
