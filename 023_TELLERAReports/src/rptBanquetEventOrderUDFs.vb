''' <summary>
''' Declares a public class with no members, so it holds no state and adds no behavior here.
''' </summary>
Public Class rptBanquetEventOrderUDFs

End Class
