''' <summary>
''' The billing reference list that frmBillingReferenceBrowse prints (the Configuration menu names it) from ReportData.BillingReferences.
''' </summary>
Public Class rptBillingReferences
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Billing References")
    End Sub

End Class
