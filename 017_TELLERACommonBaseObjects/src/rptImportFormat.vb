Imports TELLERA.Common.Globals

''' <summary>
''' Prints the columns an import file must have for one import type: sequence, column name, type,
''' whether it is required or unique, and its maximum length. The caller sets FormatType and hands
''' the rows from Functions.ImportFormatData of the same type as the data source.
''' </summary>
Public Class rptImportFormat

    Private intFormatType As Constants.ImportFormatType

    Public ReadOnly Property ReportName() As String
        Get
            Return "Import Format"
        End Get
    End Property

    Public Property FormatType() As Constants.ImportFormatType
        Get
            Return intFormatType
        End Get
        Set(ByVal Value As Constants.ImportFormatType)
            intFormatType = Value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        Try
            lblTitle.Text = System.Text.RegularExpressions.Regex.Replace(intFormatType.ToString, "(\B[A-Z])", " $1") & " Import Format"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
