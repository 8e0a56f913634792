''' <summary>
''' Tree node labelled "Reminders"; GroupNode.UpdateCounts appends the reminder count when it is
''' nonzero.
''' </summary>
Public Class GroupReminderNode
    Inherits GroupNavigatorNode

    Sub New()

        Me.Text = "Reminders"
        Me.ImageIndex = TELLERA.Common.Constants.TreeViewImageIndex.Reminder
        Me.SelectedImageIndex = Me.ImageIndex

    End Sub

End Class
