''' <summary>
''' The reminder type list that frmReminderTypeBrowse prints (the Configuration menu names it) from ReportData.ReminderTypes.
''' </summary>
Public Class rptReminderTypes
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Reminder Types")
    End Sub

End Class
