' Declares a plain value structure with five public fields: added and not-added counts, a
' row-filter string for each, and a user string.
Option Explicit On
Option Strict On


Partial Public Class DataAccessComponent
#Region "ActiveListTransferString"

    Public Structure ActiveListTransferString
        Public ItemAdded As Integer
        Public ItemAddedRowFilter As String
        Public ItemNotAdded As Integer
        Public ItemNotAddedRowFilter As String
        Public UserActive As String
    End Structure

#End Region
End Class
