''' <summary>
''' One question of a web request and the requester's answer, read-only, so a long answer can be read whole.
''' </summary>
Public Class frmWebQuestionDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The fields are created with the form and added to it in the constructor, so Question and
    ''' Answer can be set before the form is shown.
    ''' </summary>
    Private ReadOnly lblQuestion As New System.Windows.Forms.Label
    Private ReadOnly txtQuestion As New System.Windows.Forms.TextBox
    Private ReadOnly lblAnswer As New System.Windows.Forms.Label
    Private ReadOnly txtAnswer As New System.Windows.Forms.TextBox
    Private ReadOnly btnClose As New System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Question"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(420, 300)
        lblQuestion.Text = "Question:"
        lblQuestion.SetBounds(12, 12, 396, 16)
        txtQuestion.ReadOnly = True
        txtQuestion.SetBounds(12, 30, 396, 20)
        lblAnswer.Text = "Answer:"
        lblAnswer.SetBounds(12, 58, 396, 16)
        txtAnswer.ReadOnly = True
        ' Only the answer box is multiline with a scroll bar, and its four-side anchor makes it
        ' the one control that grows when the form is resized.
        txtAnswer.Multiline = True
        txtAnswer.ScrollBars = ScrollBars.Vertical
        txtAnswer.SetBounds(12, 76, 396, 176)
        txtAnswer.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        btnClose.Text = "Close"
        ' With DialogResult Cancel and CancelButton set, both this button and the Esc key close a
        ' modal instance and return Cancel.
        btnClose.DialogResult = DialogResult.Cancel
        btnClose.SetBounds(333, 263, 75, 25)
        btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.CancelButton = btnClose
        Me.Controls.AddRange(New Control() {lblQuestion, txtQuestion, lblAnswer, txtAnswer, btnClose})
    End Sub

    ''' <summary>
    ''' Question and Answer keep no value of their own; each reads and writes its text box directly.
    ''' </summary>
    Public Property Question() As String
        Get
            Return txtQuestion.Text
        End Get
        Set(ByVal value As String)
            txtQuestion.Text = value
        End Set
    End Property

    Public Property Answer() As String
        Get
            Return txtAnswer.Text
        End Get
        Set(ByVal value As String)
            txtAnswer.Text = value
        End Set
    End Property
End Class
