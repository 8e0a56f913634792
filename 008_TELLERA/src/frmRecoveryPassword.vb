''' <summary>
''' Asks for the Recovery Console password. RecoveryAllowed of the base screen compares Password
''' after OK; Cancel leaves the console closed.
''' </summary>
Public Class frmRecoveryPassword
    Inherits Form

    Private WithEvents txtPassword As New TextBox
    Private WithEvents btnOK As New Button
    Private WithEvents btnCancel As New Button

    Public Sub New()
        Dim lblPassword As New Label
        Me.Text = "Recovery Console"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(300, 95)
        lblPassword.Text = "Password:"
        lblPassword.SetBounds(12, 18, 70, 20)
        ' Characters are masked with the system password glyph as they are typed.
        txtPassword.UseSystemPasswordChar = True
        txtPassword.SetBounds(85, 15, 200, 20)
        btnOK.Text = "OK"
        ' Assigning DialogResult makes a click close a modal ShowDialog call and return OK, so no
        ' Click handler is needed.
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(129, 55, 75, 25)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.SetBounds(210, 55, 75, 25)
        Me.Controls.AddRange(New Control() {lblPassword, txtPassword, btnOK, btnCancel})
        ' With these set, Enter acts as OK and Escape as Cancel, so the dialog can be answered
        ' from the keyboard.
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    Public ReadOnly Property Password() As String
        Get
            ' Returns the text exactly as typed, with no trimming; an empty box gives an empty
            ' string.
            Return txtPassword.Text
        End Get
    End Property

End Class
