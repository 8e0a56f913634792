''' <summary>
''' The building list that frmBuildingBrowse prints from ReportData.Buildings.
''' </summary>
Public Class rptBuildings
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Buildings")
    End Sub

End Class
