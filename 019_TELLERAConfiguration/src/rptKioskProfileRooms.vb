''' <summary>
''' The rooms of each kiosk profile, printed by frmKioskProfileBrowse from ReportData.KioskProfileRooms.
''' </summary>
Public Class rptKioskProfileRooms
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Kiosk Profile Rooms")
    End Sub

End Class
