Partial Class Button

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrClick = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tmrClick
        '
        Me.tmrClick.Interval = 250
        '
        'Button
        '
        Me.AutoEllipsis = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tmrClick As System.Windows.Forms.Timer

#End Region

End Class
