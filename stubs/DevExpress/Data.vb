' Stands in for DevExpress (DevExpress.Data): summary kinds, sort order and selection events,
' written from what the project's files call.

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum = 0
        Min = 1
        Max = 2
        Count = 3
        Average = 4
        Custom = 5
        None = 6
    End Enum

    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Class SelectionChangedEventArgs
        Inherits EventArgs

        Public Sub New()
            Me.New(CollectionChangeAction.Refresh, -1)
        End Sub

        Public Sub New(ByVal action As CollectionChangeAction, ByVal controllerRow As Integer)
            Me.Action = action
            Me.ControllerRow = controllerRow
        End Sub

        Public ReadOnly Property Action As CollectionChangeAction
        Public ReadOnly Property ControllerRow As Integer
    End Class

    Public Delegate Sub SelectionChangedEventHandler(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)

End Namespace
