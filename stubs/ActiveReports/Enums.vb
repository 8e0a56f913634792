' Stands in for ActiveReports (DataDynamics): the enumerations that the reports' designers set.

Namespace DataDynamics.ActiveReports

    Public Enum BorderLineStyle
        None = 0
        Solid = 1
        ThickSolid = 2
    End Enum

    Public Enum TextAlignment
        Left = 0
        Center = 1
        Right = 2
        Far = 3
    End Enum

    Public Enum VerticalTextAlignment
        Top = 0
        Middle = 1
        Bottom = 2
    End Enum

    ''' <summary>What a TextBox sums: nothing, its group, the whole report, the page, or the pages.</summary>
    Public Enum SummaryType
        None = 0
        GrandTotal = 1
        SubTotal = 2
        PageTotal = 3
        PageCount = 4
    End Enum

    ''' <summary>Whether a summary runs on: not at all, within its group, or over the report.</summary>
    Public Enum SummaryRunning
        None = 0
        Group = 1
        All = 2
    End Enum

    Public Enum SummaryFunc
        Sum = 0
        Avg = 1
        Count = 2
    End Enum

    Public Enum GroupKeepTogether
        FirstDetail = 1
        All = 2
    End Enum

    Public Enum RepeatStyle
        None = 0
        OnPage = 1
        OnPageIncludeNoDetail = 2
    End Enum

    Public Enum NewPage
        None = 0
        Before = 1
        After = 2
    End Enum

    Public Enum ColumnDirection
        AcrossDown = 1
    End Enum

    Public Enum SizeModes
        Zoom = 1
    End Enum

End Namespace
