''' <summary>
''' Transaction report fixed to voided mode, offering the same group preset constructors as its
''' base.
''' </summary>
Public Class VoidedTransactionReport
    Inherits TELLERA.Billing.TransactionReport

#Region " Contstructors "
    Public Sub New()
        MyBase.New(True)
    End Sub

    Public Sub New(ByVal intGroup As Integer, ByVal strGroupName As String)
        MyBase.New(intGroup, strGroupName, True)
    End Sub

#End Region

End Class
