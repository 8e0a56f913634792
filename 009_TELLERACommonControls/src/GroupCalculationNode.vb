''' <summary>
''' Group navigator node captioned "Calculations", with the same image when selected.
''' </summary>
Public Class GroupCalculationNode
	Inherits GroupNavigatorNode
	Public Sub New()
		MyBase.New()
		Me.Text = "Calculations"
		Me.ImageIndex = 11
		Me.SelectedImageIndex = Me.ImageIndex
	End Sub
End Class
