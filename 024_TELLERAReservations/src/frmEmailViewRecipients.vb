' Shows a caller-supplied list of email recipients in a grid, heads its first column with the row
' count when the form loads, and closes on the button.
Imports TELLERA.Common.Globals

Public Class frmEmailViewRecipients
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Public WriteOnly Property Recipients() As DataView
        Set(ByVal value As DataView)
            lvwRecipients.DataSource = value
        End Set
    End Property
    Private Sub frmEmailViewRecipients_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The count is read only at load, so Recipients must be set before showing the form;
            ' three rows give "Recipient (3)".
            lvwRecipients.Columns(0).HeaderText = "Recipient (" & lvwRecipients.Rows.Count & ")"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
