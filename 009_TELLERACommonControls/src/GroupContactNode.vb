''' <summary>
''' Group navigator node captioned "Contacts", with the same image when selected.
''' </summary>
Public Class GroupContactNode
	Inherits TELLERA.Common.Controls.GroupNavigatorNode
	Public Sub New()
		MyBase.New()
		Me.Text = "Contacts"
		Me.ImageIndex = 3
		Me.SelectedImageIndex = Me.ImageIndex
	End Sub
End Class
