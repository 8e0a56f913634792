''' <summary>
''' The billing reference list that frmBillingReferenceBrowse prints (the Configuration menu names it) from ReportData.BillingReferences.
''' </summary>
Public Class rptBillingReferences
    Inherits ListReport

    Public Sub New()
        MyBase.New("Billing References")
    End Sub

End Class
