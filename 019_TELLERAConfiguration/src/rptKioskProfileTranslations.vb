''' <summary>
''' The translations of each kiosk profile, printed by frmKioskProfileBrowse from ReportData.KioskProfileTranslations.
''' </summary>
Public Class rptKioskProfileTranslations
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Kiosk Profile Translations")
    End Sub

End Class
