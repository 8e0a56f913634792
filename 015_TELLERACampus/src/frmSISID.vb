''' <summary>
''' A small dialog whose SISID property reads and writes the text box directly, with no separate
''' field, and whose Close button dismisses it.
''' </summary>
Public Class frmSISID

#Region " Properties "

    Public Property SISID() As String
        Get
            Return txtSIDID.Text
        End Get
        Set(ByVal Value As String)
            txtSIDID.Text = Value
        End Set
    End Property

#End Region

#Region " Close "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

#End Region

End Class
