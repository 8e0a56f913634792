''' <summary>
''' The detail formats of Statements: the statement layout of rptStatementSummary over the
''' transaction rows of each invoice, with each transaction's notes below it when
''' ShowTransactionNotes is set.
''' </summary>
Public Class rptStatementDetail
    Inherits rptStatementSummary

    Private txtNotes As DataDynamics.ActiveReports.TextBox

    Public Sub New()
        MyBase.New()

        Me.txtNotes = New DataDynamics.ActiveReports.TextBox
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Left = 0.0!
        Me.txtNotes.Top = 0.625!
        Me.txtNotes.Width = 7.5!
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Visible = False
        Me.Sections("Detail").Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNotes})
    End Sub

    Public WriteOnly Property ShowTransactionNotes() As Boolean
        Set(ByVal Value As Boolean)
            txtNotes.Visible = Value
        End Set
    End Property

End Class
