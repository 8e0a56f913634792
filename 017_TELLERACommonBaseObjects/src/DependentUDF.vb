''' <summary>
''' One user-defined field that depends on the value of another. DependentUDFControl shows and edits
''' it, and frmSetUDFValue gathers the edited ones for its caller.
''' </summary>
Public Class DependentUDF
    Public Property UDFID As Integer
    Public Property UDFTypeID As Integer
    Public Property Description As String
    Public Property FieldType As Constants.UDFFieldType
    Public Property FieldValue As Object
    Public Property ListDescription As String
    Public Property Multiline As Boolean
    Public Property AllowMultiSelect As Boolean
    Public Property RequiredType As Constants.UDFRequiredType
    Public Property EmptyNumericField As Boolean
End Class
