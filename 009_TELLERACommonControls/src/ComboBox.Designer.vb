Partial Public Class ComboBox
    Inherits System.Windows.Forms.ComboBox

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.tmrSelect = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUpdated = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'tmrSelect
        '
        Me.tmrSelect.Interval = 1
        '
        'tmrUpdated
        '
        Me.tmrUpdated.Interval = 1
        '
        'ComboBox
        '
        Me.DisplayMember = "Description"
        Me.ValueMember = "ID"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tmrSelect As System.Windows.Forms.Timer
    Friend WithEvents tmrUpdated As System.Windows.Forms.Timer

End Class
