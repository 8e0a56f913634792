''' <summary>
''' The billing worksheet of the Reports menu (opened by name): Invoicing in its worksheet mode.
''' </summary>
Public Class BillingWorksheet
    Inherits TELLERA.Billing.Invoicing

    Public Sub New()
        MyBase.New(True)
    End Sub

End Class
