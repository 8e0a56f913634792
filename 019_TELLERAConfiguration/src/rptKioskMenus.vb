''' <summary>
''' The kiosk menu list that frmKioskMenuBrowse prints (the Configuration menu names it) from ReportData.KioskMenus.
''' </summary>
Public Class rptKioskMenus
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Kiosk Menus")
    End Sub

End Class
