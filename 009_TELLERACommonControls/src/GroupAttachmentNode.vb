''' <summary>
''' Group navigator node captioned "Attachments", with the same image when selected.
''' </summary>
Public Class GroupAttachmentNode
	Inherits TELLERA.Common.Controls.GroupNavigatorNode
	Public Sub New()
		MyBase.New()
		Me.Text = "Attachments"
		Me.ImageIndex = 6
		Me.SelectedImageIndex = Me.ImageIndex
	End Sub
End Class
