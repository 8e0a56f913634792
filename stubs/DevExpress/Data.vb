' Stands in for DevExpress (DevExpress.Data): summary kinds, sort order and selection events,
' written from what the project's files call.

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Count = 3
        None = 6
    End Enum

    Public Enum ColumnSortOrder
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub SelectionChangedEventHandler(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)

End Namespace
