' Builds a printable room card report that can show a department logo and, on each page, a QR code
' holding that room's details as JSON. Callers set the write-only properties before the report
' runs. ReportStart then loads the department once and puts its stored image in the left or right
' picture box. PageStart picks the data row for the current page and turns selected columns into a
' JSON string. GenerateQRCode draws that string into a bitmap. Exceptions in either event are
' caught and passed to ErrorHandler.
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports System.Text

Public Class rptRoomCardQRCode

    Private intFooter As Integer
    ''' <summary>
    ''' The title is built when the instance is created, from the configured singular room term; a
    ''' term of "Room" gives "Room Card - QR Code".
    ''' </summary>
    Private strReportName As String = (Variables.TELLERASettings.RoomTitleSingular & " Card - QR Code")

    Private blnLogoAlignRight As Boolean
    Private blnDisplayLogo As Boolean


    Public Property DepartmentID As Integer
    Public Property TempConnection As SqlClient.SqlConnection

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' These setters change the txtLocation control directly and keep no backing field.
    ''' </summary>
    Public WriteOnly Property ShowRoom() As Boolean
        Set(ByVal value As Boolean)
            txtLocation.Visible = value
        End Set
    End Property

    Public WriteOnly Property RoomFont() As System.Drawing.Font
        Set(ByVal value As System.Drawing.Font)
            txtLocation.Font = value
        End Set
    End Property

    Public WriteOnly Property RoomForeColor() As System.Drawing.Color
        Set(ByVal value As System.Drawing.Color)
            txtLocation.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' This flag and DisplayLogo are only stored here; ReportStart reads them, so they must be set
    ''' before the report starts.
    ''' </summary>
    Public WriteOnly Property LogoAlignRight() As Boolean
        Set(ByVal value As Boolean)
            blnLogoAlignRight = value
        End Set
    End Property

    Public WriteOnly Property DisplayLogo() As Boolean
        Set(ByVal value As Boolean)
            blnDisplayLogo = value
        End Set
    End Property

    Private Sub rptRoomCardQRCode_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            If blnDisplayLogo = True Then

                'Load the department for Logos
                If Me.DepartmentID <> 0 Then

                    Dim cDepartment As New Department(Me.TempConnection)
                    ' With no connection the single-argument Load overload is used; otherwise the
                    ' caller's connection is passed through.
                    If Me.TempConnection Is Nothing Then
                        cDepartment.Load(Me.DepartmentID)
                    Else
                        cDepartment.Load(Me.DepartmentID, Me.TempConnection)
                    End If

                    ' A Nothing or zero-length file skips both picture boxes, so a department with
                    ' no stored image still renders.
                    If cDepartment.StoredFile IsNot Nothing AndAlso cDepartment.StoredFile.Length > 0 Then

                        ' Only one box is filled: False selects the left logo and True the right.
                        If Me.blnLogoAlignRight = False Then
                            'Left logo
                            picLogoLeft.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(cDepartment.StoredFile))
                            picLogoLeft.Visible = True
                        Else
                            'Right Logo
                            picLogoRight.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(cDepartment.StoredFile))
                            picLogoRight.Visible = True
                        End If
                    End If
                End If
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try

    End Sub

    Private Sub rptRoomCardQRCode_PageStart(sender As Object, e As EventArgs) Handles Me.PageStart

        Try
            ' Cleared first so that a page past the last row, or one whose row fails to read, does
            ' not keep the previous page's image.
            picQRCode.Image = Nothing
            ' The sender's DataSource must be a DataView; any other type makes the cast throw, and
            ' the Catch handles it.
            Dim dvwData As System.Data.DataView = CType(sender.DataSource, DataView)
            Dim intRoomCount As Integer = dvwData.Count
            ' Detail starts a new page after each row, so page N shows row N-1. Pages beyond the
            ' row count get no QR image.
            If PageNumber <= intRoomCount Then
                Dim room = dvwData(PageNumber - 1)("Room").ToString()
                Dim desc = dvwData(PageNumber - 1)("RoomDescription").ToString()
                Dim building = dvwData(PageNumber - 1)("BuildingDescription").ToString()
                ' CInt throws on a DBNull FloorID or ID, which also lands in the Catch with no
                ' image.
                Dim floor = CInt(dvwData(PageNumber - 1)("FloorID"))
                Dim roomID = CInt(dvwData(PageNumber - 1)("ID"))

                Dim sb = New StringBuilder
                ' Backslashes are escaped before quotes so the backslash added for a quote is not
                ' doubled. For example, A"1 becomes "A\"1". The ID and floor are written as bare
                ' numbers.
                sb.Append("{")
                sb.Append(String.Format("""{0}"":{1},", "roomId", roomID))
                sb.Append(String.Format("""{0}"":""{1}"",", "roomCode", room.Replace("\", "\\").Replace("""", "\""")))
                sb.Append(String.Format("""{0}"":""{1}"",", "roomDesc", desc.Replace("\", "\\").Replace("""", "\""")))
                sb.Append(String.Format("""{0}"":""{1}"",", "building", building.Replace("\", "\\").Replace("""", "\""")))
                sb.Append(String.Format("""{0}"":{1}", "floor", floor))
                sb.Append("}")

                Dim json As String = sb.ToString()
                Dim qrCode As Bitmap = GenerateQRCode(json)
                picQRCode.Image = qrCode
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try

    End Sub

    Private Function GenerateQRCode(json As String) As Bitmap

        ' Level L is the lowest error correction, so it gives the smallest matrix for a given
        ' payload.
        Dim qrEncoder = New Gma.QrCodeNet.Encoding.QrEncoder(Gma.QrCodeNet.Encoding.ErrorCorrectionLevel.L)
        Dim qrCode = qrEncoder.Encode(json)
        ' Each matrix module maps to one pixel, so a 25x25 matrix yields a 25x25 bitmap.
        Dim bmpQRCode = New System.Drawing.Bitmap(qrCode.Matrix.Width, qrCode.Matrix.Height)

        For x As Integer = 0 To (qrCode.Matrix.Width - 1)
            For y As Integer = 0 To (qrCode.Matrix.Height - 1)
                ' Set modules are drawn black and clear ones white.
                If qrCode.Matrix.InternalArray(x, y) = True Then
                    bmpQRCode.SetPixel(x, y, Drawing.Color.Black)
                Else
                    bmpQRCode.SetPixel(x, y, Drawing.Color.White)
                End If
            Next
        Next

        Return bmpQRCode

    End Function

End Class
