''' <summary>
''' The PO number list that frmPONumberBrowse prints (the Configuration menu names it) from ReportData.PONumbers.
''' </summary>
Public Class rptPONumbers
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("PO Numbers")
    End Sub

End Class
