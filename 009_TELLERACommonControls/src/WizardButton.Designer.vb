Partial Class WizardButton

    'WizardButton overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WizardButton))
        Me.SuspendLayout()
        '
        'WizardButton
        '
        Me.AutoEllipsis = False
        Me.ForeColor = System.Drawing.SystemColors.Control
        Me.Image = CType(resources.GetObject("$this.Image"), System.Drawing.Image)
        Me.Size = New System.Drawing.Size(24, 22)
        Me.ResumeLayout(False)

    End Sub

End Class
