''' <summary>
''' Group navigator node captioned with the plural billing-reference title from global settings,
''' read once at construction.
''' </summary>
Public Class GroupBillingReferenceNode
	Inherits TELLERA.Common.Controls.GroupNavigatorNode
	Public Sub New()
		MyBase.New()
		Me.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural
		Me.ImageIndex = 9
		Me.SelectedImageIndex = Me.ImageIndex
	End Sub
End Class
