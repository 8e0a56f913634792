''' <summary>
''' The menu items of each kiosk profile, printed by frmKioskProfileBrowse from ReportData.KioskProfileMenuItems.
''' </summary>
Public Class rptKioskProfileMenuItems
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Kiosk Profile Menu Items")
    End Sub

End Class
