''' <summary>
''' Group navigator node captioned "Comments", with the same image when selected.
''' </summary>
Public Class GroupCommentNode
	Inherits GroupNavigatorNode
	Public Sub New()
		MyBase.New()
		Me.Text = "Comments"
		Me.ImageIndex = 5
		Me.SelectedImageIndex = Me.ImageIndex
	End Sub
End Class
