''' <summary>
''' The kiosk profile list that frmKioskProfileBrowse prints from ReportData.KioskProfiles.
''' </summary>
Public Class rptKioskProfiles
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Kiosk Profiles")
    End Sub

End Class
