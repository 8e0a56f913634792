' Lays out one card per room, with dates as section headings. Callers set write-only properties
' before the report runs. Some of them write straight into the report's text boxes: visibility,
' fonts, colours, bound data fields and the comment. The others only fill private fields, which
' are read once when ReportStart fires. ReportStart applies the landscape layout, loads a
' department logo into one of two picture boxes, and sets the two margin section heights. The
' DateHeading and ghRoom Format handlers add bookmarks, and every handler passes exceptions to
' ErrorHandler rather than letting them escape.
Imports TELLERA.Common.Globals

Public Class rptRoomCardsByEvent

    ''' <summary>
    ''' Built once at construction from the current settings, so a room title of "Room" gives "Room
    ''' Cards"; later changes to the setting do not affect an existing instance.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Cards"
    ''' <summary>
    ''' These fields only take effect in ReportStart, so their setters must be called before the
    ''' report is run.
    ''' </summary>
    Private blnLandscape As Boolean
    Private blnLogoAlignRight As Boolean
    Private blnDisplayLogo As Boolean
    Private sngHeaderTopMargin As Single
    Private sngBodyTopMargin As Single

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public WriteOnly Property Landscape() As Boolean
        Set(ByVal value As Boolean)
            blnLandscape = value
        End Set
    End Property

    Public WriteOnly Property HeaderTopMargin() As Single
        Set(ByVal value As Single)
            sngHeaderTopMargin = value
        End Set
    End Property

    Public WriteOnly Property BodyTopMargin() As Single
        Set(ByVal value As Single)
            sngBodyTopMargin = value
        End Set
    End Property

    Public WriteOnly Property ShowRoom() As Boolean
        Set(ByVal value As Boolean)
            txtRoomDescription.Visible = value
        End Set
    End Property

    Public WriteOnly Property ShowDate() As Boolean
        Set(ByVal value As Boolean)
            txtDate.Visible = value
        End Set
    End Property

    Public WriteOnly Property RoomFont() As Font
        Set(value As Font)
            txtRoomDescription.Font = value
        End Set
    End Property

    Public WriteOnly Property RoomForeColor() As Color
        Set(value As Color)
            txtRoomDescription.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property DateFont() As Font
        Set(value As Font)
            txtDate.Font = value
        End Set
    End Property

    Public WriteOnly Property DateForeColor() As Color
        Set(value As Color)
            txtDate.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property ShowField1() As Boolean
        Set(ByVal value As Boolean)
            txtField1.Visible = value
        End Set
    End Property

    Public WriteOnly Property ShowField2() As Boolean
        Set(ByVal value As Boolean)
            txtField2.Visible = value
        End Set
    End Property

    Public WriteOnly Property ShowField3() As Boolean
        Set(ByVal value As Boolean)
            txtField3.Visible = value
        End Set
    End Property

    Public WriteOnly Property Field1DataField() As String
        Set(ByVal value As String)
            txtField1.DataField = value
        End Set
    End Property

    Public WriteOnly Property Field1Font() As Font
        Set(value As Font)
            txtField1.Font = value
        End Set
    End Property

    Public WriteOnly Property Field1ForeColor() As Color
        Set(value As Color)
            txtField1.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property Field2DataField() As String
        Set(ByVal value As String)
            txtField2.DataField = value
        End Set
    End Property

    Public WriteOnly Property Field2Font() As Font
        Set(value As Font)
            txtField2.Font = value
        End Set
    End Property

    Public WriteOnly Property Field2ForeColor() As Color
        Set(value As Color)
            txtField2.ForeColor = value
        End Set
    End Property

    Public WriteOnly Property Field3DataField() As String
        Set(ByVal value As String)
            txtField3.DataField = value
        End Set
    End Property

    Public WriteOnly Property Field3Font() As Font
        Set(value As Font)
            txtField3.Font = value
        End Set
    End Property

    Public WriteOnly Property Field3ForeColor() As Color
        Set(value As Color)
            txtField3.ForeColor = value
        End Set
    End Property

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

    ''' <summary>
    ''' A value of 0 skips the logo lookup even when DisplayLogo is True.
    ''' </summary>
    Public Property DepartmentID() As Integer

    ''' <summary>
    ''' Optional; when Nothing, the department is loaded through the single-argument Load overload.
    ''' </summary>
    Public Property TempConnection() As SqlClient.SqlConnection

    Private Sub rptRoomCardsByEvent_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try


            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateLong

            ' Widens the print area and every full-width text box to 10 so the content spans the
            ' rotated page.
            If blnLandscape Then
                Me.PrintWidth = 10
                txtRoomDescription.Width = 10
                txtDate.Width = 10
                txtField1.Width = 10
                txtField2.Width = 10
                txtField3.Width = 10
                txtReportComment.Width = 10
                ' The offset is relative to the designer position, so the right-hand logo moves
                ' 2.5 further across to stay near the wider right edge.
                picLogoRight.Left += 2.5
                Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
            End If


            If blnDisplayLogo Then
                If DepartmentID <> 0 Then
                    ' The constructor receives TempConnection even when it is Nothing; only the
                    ' Load call below branches on it.
                    Dim objDepartment As New Configuration.Department(TempConnection)
                    If TempConnection Is Nothing Then
                        objDepartment.Load(DepartmentID)
                    Else
                        objDepartment.Load(DepartmentID, TempConnection)
                    End If

                    ' Both a null and a zero-length StoredFile skip the image, so no picture box
                    ' is touched or made visible.
                    If Not objDepartment.StoredFile Is Nothing Then
                        If objDepartment.StoredFile.Length > 0 Then
                            ' Only one picture box receives the logo, chosen by LogoAlignRight;
                            ' the default False places it on the left.
                            If blnLogoAlignRight = False Then
                                ' The stored bytes are wrapped in a MemoryStream and decoded as an
                                ' image in whatever format they were saved.
                                picLogoLeft.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(objDepartment.StoredFile))
                                picLogoLeft.Visible = True
                            Else
                                picLogoRight.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(objDepartment.StoredFile))
                                picLogoRight.Visible = True
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Logo or layout failures are reported here, but the report still runs with whatever
            ' settings were applied before the failure.
            ErrorHandler(ex)
        Finally
            ' Set in Finally so the margins apply even if logo loading throws. If the properties
            ' were never set, both heights stay at the Single default of 0.
            DateHeading.Height = sngHeaderTopMargin
            ghBodyMargin.Height = sngBodyTopMargin
        End Try

    End Sub

    Private Sub DateHeading_Format(sender As System.Object, e As System.EventArgs) Handles DateHeading.Format
        Try
            ' The bookmark takes the date text as formatted at this moment, giving one entry each
            ' time the heading section is formatted.
            DateHeading.AddBookmark(txtDate.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ghRoom_Format(sender As System.Object, e As System.EventArgs) Handles ghRoom.Format
        Try
            ' Each room group header adds its description as a bookmark, so the rendered document
            ' can be navigated by room.
            ghRoom.AddBookmark(txtRoomDescription.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
