''' <summary>
''' The selected groups (tellera_RPT_List_Groups), sorted by group type and name.
''' </summary>
Public Class rptGroups
    Inherits TELLERA.Common.BaseObjects.ColumnListReport
End Class

''' <summary>
''' The contacts of the selected groups (tellera_RPT_List_Groups_ContactSummary).
''' </summary>
Public Class rptGroupsContactSummary
    Inherits TELLERA.Common.BaseObjects.ColumnListReport
End Class

''' <summary>
''' The check-in status list as the Check In Status window filters it.
''' </summary>
Public Class rptCheckInStatus
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Check In Status")
    End Sub
End Class

''' <summary>
''' The saved query definitions that the query builder's browser prints (tellera_RPT_List_DataExtractionFilters).
''' </summary>
Public Class rptDataExtractionFilters
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Query Definitions")
    End Sub
End Class
