' Stands in for Gma.QrCodeNet.Encoding (QrCode.Net): QrEncoder.Encode gives the module matrix of a
' QR code, True for a dark module. The symbol is built by the QRCoder package; its quiet zone is
' left off, as the matrix holds the symbol alone.

Imports System.Collections

Namespace Gma.QrCodeNet.Encoding

    Public Enum ErrorCorrectionLevel
        L
    End Enum

    Public Class BitMatrix
        Private ReadOnly mCells As Boolean(,)

        Friend Sub New(cells As Boolean(,))
            mCells = cells
        End Sub

        Public ReadOnly Property Width As Integer
            Get
                Return mCells.GetLength(0)
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return mCells.GetLength(1)
            End Get
        End Property

        ''' <summary>The modules by (x, y).</summary>
        Public ReadOnly Property InternalArray As Boolean(,)
            Get
                Return mCells
            End Get
        End Property
    End Class

    Public Class QrCode
        Public Sub New(matrix As BitMatrix)
            Me.Matrix = matrix
        End Sub

        Public ReadOnly Property Matrix As BitMatrix
    End Class

    Public Class QrEncoder
        Public Property ErrorCorrectionLevel As ErrorCorrectionLevel

        Public Sub New(level As ErrorCorrectionLevel)
            ErrorCorrectionLevel = level
        End Sub

        Public Function Encode(content As String) As QrCode
            Const QuietZone As Integer = 4
            Dim ecc As QRCoder.QRCodeGenerator.ECCLevel = CType(CInt(ErrorCorrectionLevel), QRCoder.QRCodeGenerator.ECCLevel)
            Using generator As New QRCoder.QRCodeGenerator()
                Dim data As QRCoder.QRCodeData = generator.CreateQrCode(content, ecc)
                Dim rows As List(Of BitArray) = data.ModuleMatrix
                Dim size As Integer = rows.Count - 2 * QuietZone
                Dim cells(size - 1, size - 1) As Boolean
                For y As Integer = 0 To size - 1
                    For x As Integer = 0 To size - 1
                        cells(x, y) = rows(y + QuietZone)(x + QuietZone)
                    Next
                Next
                Return New QrCode(New BitMatrix(cells))
            End Using
        End Function
    End Class

End Namespace
