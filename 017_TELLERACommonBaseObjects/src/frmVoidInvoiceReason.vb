' Dialog that collects a reason for voiding an invoice. The OK handler closes it with
' DialogResult.OK only when the text is non-empty and at most 255 characters, and the caller then
' reads VoidReason.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class frmVoidInvoiceReason
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Reads the textbox directly, so the value stays available after the dialog closes.
    ''' </summary>
    Public ReadOnly Property VoidReason() As String
        Get
            Return txtVoidReason.Text
        End Get
    End Property

    ''' <summary>
    ''' Closes without setting DialogResult.OK, so callers checking for OK get no reason.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' On either failed check the dialog stays open. A 255-character reason passes, and 256
            ' is rejected.
            If txtVoidReason.Text = String.Empty Then
                MessageBox.Show("Void reason is required.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf txtVoidReason.Text.Length > 255 Then
                MessageBox.Show("Void reason must be less than 255 characters.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmVoidInvoiceReason_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Registers the textbox with the base form's spell checking, which the menu handler
            ' later runs.
            Me.AddSpellCheckControls(txtVoidReason)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuCheckSpelling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCheckSpelling.Click
        Me.CheckSpelling()
    End Sub
End Class
