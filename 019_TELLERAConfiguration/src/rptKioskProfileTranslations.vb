''' <summary>
''' The translations of each kiosk profile, printed by frmKioskProfileBrowse from ReportData.KioskProfileTranslations.
''' </summary>
Public Class rptKioskProfileTranslations
    Inherits ListReport

    Public Sub New()
        MyBase.New("Kiosk Profile Translations")
    End Sub

End Class
