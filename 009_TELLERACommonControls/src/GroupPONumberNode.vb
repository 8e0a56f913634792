''' <summary>
''' Tree node labelled with the configured plural PO number title and using one image for both
''' selected and unselected states.
''' </summary>
Public Class GroupPONumberNode
    Inherits GroupNavigatorNode

    Sub New()

        Me.Text = TELLERA.Common.Globals.Variables.TELLERASettings.PONumberTitlePlural
        Me.ImageIndex = TELLERA.Common.Constants.TreeViewImageIndex.PONumber
        Me.SelectedImageIndex = Me.ImageIndex

    End Sub

End Class
