' Holds one room card layout: a description, an orientation, two top margins, and font, colour and
' visibility settings. These cover a header room line, a header date line and up to three body
' fields, all kept in one private structure behind pass-through properties. Load reads the main
' record through the base class's stored procedure, then reads the per-field style rows from a
' second procedure and sorts them into the header slots and the three body slots. Save validates,
' then creates or updates the main record with a change counter. Only after the record has an ID
' does it write five style rows through SaveFields. Validated relies on the column schema that
' Load stores in Columns.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Drawing

Public Class RoomCardFormat
    Inherits TELLERAObject

    ''' <summary>
    ''' Keeps every editable value in one value-type block, so the properties below only read and
    ''' write its members. Field1 to Field3 hold which field each body slot shows, with 0 treated as
    ''' no field chosen.
    ''' </summary>
    Private Structure stcRoomCardFormat

        Dim Description As String
        Dim Landscape As Boolean
        Dim HeaderTopMargin As Single
        ''' <summary>
        ''' Named BodyTypeMargin here but exposed and stored as BodyTopMargin; Load, Save and the
        ''' BodyTopMargin property all map to this member.
        ''' </summary>
        Dim BodyTypeMargin As Single
        Dim FontRoom As Font
        Dim FontRoomColor As Color
        Dim FontDate As Font
        Dim FontDateColor As Color
        Dim ShowRoom As Boolean
        Dim ShowDate As Boolean
        ''' <summary>
        ''' Body slots in print order: SaveFields writes them with Sequence 0, 1 and 2, and Load
        ''' refills them in that order.
        ''' </summary>
        Dim Field1, Field2, Field3 As RoomCardField
        Dim FontField1 As Font
        Dim FontField1Color As Color
        Dim FontField2 As Font
        Dim FontField2Color As Color
        Dim FontField3 As Font
        Dim FontField3Color As Color

    End Structure
    ''' <summary>
    ''' Reset to a fresh structure in the constructor. Load overwrites members one by one, so the
    ''' font and colour of a hidden header line keep whatever they held before the load.
    ''' </summary>
    Private stcCurrentRoomCardFormat As stcRoomCardFormat
    ''' <summary>
    ''' Shared by Load, Save and Delete; each creates its own component and, on its normal exit
    ''' paths, disposes it and sets it to Nothing.
    ''' </summary>
    Private dac As DataAccessComponent

    Public Property Description() As String
        Get
            Return stcCurrentRoomCardFormat.Description
        End Get
        Set(value As String)
            stcCurrentRoomCardFormat.Description = value
        End Set
    End Property
    Public Property Landscape() As Boolean
        Get
            Return stcCurrentRoomCardFormat.Landscape
        End Get
        Set(value As Boolean)
            stcCurrentRoomCardFormat.Landscape = value
        End Set
    End Property
    Public Property HeaderTopMargin() As Single
        Get
            Return stcCurrentRoomCardFormat.HeaderTopMargin
        End Get
        Set(value As Single)
            stcCurrentRoomCardFormat.HeaderTopMargin = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the BodyTypeMargin member of the structure.
    ''' </summary>
    Public Property BodyTopMargin() As Single
        Get
            Return stcCurrentRoomCardFormat.BodyTypeMargin
        End Get
        Set(value As Single)
            stcCurrentRoomCardFormat.BodyTypeMargin = value
        End Set
    End Property
    Public Property FontRoom() As Font
        Get
            Return stcCurrentRoomCardFormat.FontRoom
        End Get
        Set(value As Font)
            stcCurrentRoomCardFormat.FontRoom = value
        End Set
    End Property
    Public Property FontRoomColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontRoomColor
        End Get
        Set(value As Color)
            stcCurrentRoomCardFormat.FontRoomColor = value
        End Set
    End Property
    Public Property FontDate() As Font
        Get
            Return stcCurrentRoomCardFormat.FontDate
        End Get
        Set(value As Font)
            stcCurrentRoomCardFormat.FontDate = value
        End Set
    End Property
    Public Property FontDateColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontDateColor
        End Get
        Set(value As Color)
            stcCurrentRoomCardFormat.FontDateColor = value
        End Set
    End Property
    Public Property ShowRoom() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowRoom
        End Get
        Set(value As Boolean)
            stcCurrentRoomCardFormat.ShowRoom = value
        End Set
    End Property
    Public Property ShowDate() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowDate
        End Get
        Set(value As Boolean)
            stcCurrentRoomCardFormat.ShowDate = value
        End Set
    End Property
    Public Property Field1() As RoomCardField
        Get
            Return stcCurrentRoomCardFormat.Field1
        End Get
        Set(value As RoomCardField)
            stcCurrentRoomCardFormat.Field1 = value
        End Set
    End Property
    Public Property Field2() As RoomCardField
        Get
            Return stcCurrentRoomCardFormat.Field2
        End Get
        Set(value As RoomCardField)
            stcCurrentRoomCardFormat.Field2 = value
        End Set
    End Property
    Public Property Field3() As RoomCardField
        Get
            Return stcCurrentRoomCardFormat.Field3
        End Get
        Set(value As RoomCardField)
            stcCurrentRoomCardFormat.Field3 = value
        End Set
    End Property
    Public Property FontField1() As Font
        Get
            Return stcCurrentRoomCardFormat.FontField1
        End Get
        Set(value As Font)
            stcCurrentRoomCardFormat.FontField1 = value
        End Set
    End Property
    Public Property FontField1Color() As Color
        Get
            Return stcCurrentRoomCardFormat.FontField1Color
        End Get
        Set(value As Color)
            stcCurrentRoomCardFormat.FontField1Color = value
        End Set
    End Property
    Public Property FontField2() As Font
        Get
            Return stcCurrentRoomCardFormat.FontField2
        End Get
        Set(value As Font)
            stcCurrentRoomCardFormat.FontField2 = value
        End Set
    End Property
    Public Property FontField2Color() As Color
        Get
            Return stcCurrentRoomCardFormat.FontField2Color
        End Get
        Set(value As Color)
            stcCurrentRoomCardFormat.FontField2Color = value
        End Set
    End Property
    Public Property FontField3() As Font
        Get
            Return stcCurrentRoomCardFormat.FontField3
        End Get
        Set(value As Font)
            stcCurrentRoomCardFormat.FontField3 = value
        End Set
    End Property
    Public Property FontField3Color() As Color
        Get
            Return stcCurrentRoomCardFormat.FontField3Color
        End Get
        Set(value As Color)
            stcCurrentRoomCardFormat.FontField3Color = value
        End Set
    End Property

    ''' <summary>
    ''' Passes the base a display name built from the configured room title, plus the stored
    ''' procedure that Load, Save and Delete call. A new format starts Active.
    ''' </summary>
    Public Sub New()

        MyBase.new(Variables.TELLERASettings.RoomTitleSingular & " Card Format", "tellera_CFG_RoomCardFormat_Edit")

        Try

            stcCurrentRoomCardFormat = New stcRoomCardFormat()

            Active = True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads without a caller's connection by passing Nothing to the overload.
    ''' </summary>
    Public Overrides Sub Load(ByVal intRoomCardFormatID As Integer)

        Load(intRoomCardFormatID, Nothing)

    End Sub

    ''' <summary>
    ''' Reads the main record, then its style rows. When no row exists for the ID, the object keeps
    ''' its current values and only the reader is closed.
    ''' </summary>
    Public Overloads Sub Load(ByVal intRoomCardFormatID As Integer, ByVal cnn As SqlConnection)

        dac = New DataAccessComponent()

        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection()
        ' The same procedure serves load, create, update and delete, chosen by @EditType.
        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        prmCollection.Add("@ID", SqlDbType.Int).Value = intRoomCardFormatID

        Dim drr As DataTableReader

        ' Nothing selects the calls without a connection argument; otherwise both the record and
        ' its column schema are read on the caller's connection. The schema is kept in Columns for
        ' Validated, which reads each column's AllowDBNull and ColumnSize.
        If cnn Is Nothing Then
            drr = dac.ExecuteReader(StoredProcedure, prmCollection)
            Columns = dac.GetSchemaTable(StoredProcedure, prmCollection)
        Else
            drr = dac.ExecuteReader(cnn, StoredProcedure, prmCollection)
            Columns = dac.GetSchemaTable(cnn, StoredProcedure, prmCollection)
        End If

        If drr.Read() Then

            ' ID must be set before RoomCardFormatFields runs, since that function asks for style
            ' rows by Me.ID.
            Me.ID = drr("ID")
            stcCurrentRoomCardFormat.Description = drr("Description")
            stcCurrentRoomCardFormat.Landscape = drr("Landscape")
            stcCurrentRoomCardFormat.HeaderTopMargin = drr("HeaderTopMargin")
            stcCurrentRoomCardFormat.BodyTypeMargin = drr("BodyTopMargin")
            DateAdded = drr("DateAdded")
            AddedBy = drr("AddedBy")
            DateChanged = drr("DateChanged")
            ChangedBy = drr("ChangedBy")
            ChangeCounter = drr("ChangeCounter")

            ' The main reader is closed before the style rows are fetched.
            drr.Close()

            Dim dv As DataView

            If cnn Is Nothing Then
                dv = RoomCardFormatFields()
            Else
                dv = RoomCardFormatFields(cnn)
            End If

            Dim drv As DataRowView
            Dim fnt As Font
            Dim blnField1Filled, blnField2Filled As Boolean

            ' Rows arrive sorted by HeaderField descending, then Sequence, so header rows come
            ' first and body rows follow in slot order. For example, header rows for Room and
            ' BlockDate followed by body rows with Sequence 0, 1 and 2 fill Field1, Field2 and
            ' Field3. A fourth body row would overwrite Field3.
            For Each drv In dv

                ' Rows with field 0 or no font name are skipped entirely, so later rows move up a
                ' slot: if the Sequence 0 row is skipped, the Sequence 1 row becomes Field1.
                If drv("Field") <> CType(0, RoomCardField) AndAlso Not IsNull(drv("FontName")) Then

                    ' The font is built from name, size and four style flags stored as separate
                    ' columns, the same columns SaveFields writes from Font.Bold, Italic,
                    ' Underline and Strikeout.
                    fnt = New Font(drv("FontName").ToString(), drv("FontSize"), GetFontStyle(drv("Bold"), drv("Italic"), drv("Underline"), drv("Strikeout")))

                    ' Any nonzero HeaderField marks a header row. Only Room and BlockDate are
                    ' recognised there; other header fields are passed over.
                    If drv("HeaderField") <> 0 Then

                        If drv("Field") = RoomCardField.Room Then
                            ' Show is read even when the line is hidden, but the font and colour
                            ' are taken only when it is shown.
                            stcCurrentRoomCardFormat.ShowRoom = drv("Show")
                            If stcCurrentRoomCardFormat.ShowRoom Then
                                stcCurrentRoomCardFormat.FontRoom = fnt
                                ' The colour is stored by name and rebuilt with Color.FromName,
                                ' matching the Color.Name that SaveFields writes.
                                stcCurrentRoomCardFormat.FontRoomColor = Color.FromName(drv("ForeColor"))
                            End If
                        ElseIf drv("Field") = RoomCardField.BlockDate Then
                            stcCurrentRoomCardFormat.ShowDate = drv("Show")
                            If stcCurrentRoomCardFormat.ShowDate Then
                                stcCurrentRoomCardFormat.FontDate = fnt
                                stcCurrentRoomCardFormat.FontDateColor = Color.FromName(drv("ForeColor"))
                            End If
                        End If

                    Else

                        ' Two flags track which body slots are taken; once both are set, every
                        ' further body row lands in Field3.
                        If Not blnField1Filled Then

                            blnField1Filled = True
                            stcCurrentRoomCardFormat.Field1 = drv("Field")
                            stcCurrentRoomCardFormat.FontField1 = fnt
                            stcCurrentRoomCardFormat.FontField1Color = Color.FromName(drv("ForeColor"))

                        ElseIf Not blnField2Filled Then

                            blnField2Filled = True
                            stcCurrentRoomCardFormat.Field2 = drv("Field")
                            stcCurrentRoomCardFormat.FontField2 = fnt
                            stcCurrentRoomCardFormat.FontField2Color = Color.FromName(drv("ForeColor"))

                        Else

                            stcCurrentRoomCardFormat.Field3 = drv("Field")
                            stcCurrentRoomCardFormat.FontField3 = fnt
                            stcCurrentRoomCardFormat.FontField3Color = Color.FromName(drv("ForeColor"))

                        End If

                    End If

                End If

            Next

        Else

            drr.Close()

        End If

        ' Disposes the shared component and clears it so the next Load, Save or Delete starts with
        ' a new one.
        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        drr = Nothing

    End Sub

    ''' <summary>
    ''' Returns the style rows for the current ID in the order Load depends on to assign slots by
    ''' position. The local component is disposed here, while the returned view stays in use by the
    ''' caller.
    ''' </summary>
    Private Function RoomCardFormatFields(Optional ByVal cnn As SqlConnection = Nothing) As DataView

        Dim locDac As New DataAccessComponent()
        Dim prmCollection As SqlParameterCollection = locDac.ParameterCollection()
        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        prmCollection.Add("@FormatID", SqlDbType.Int).Value = Me.ID

        Dim dv As DataView

        If cnn Is Nothing Then
            dv = locDac.Retrieve("tellera_CFG_RoomCardFormat_Edit_Fields", "HeaderField DESC, Sequence", prmCollection)
        Else
            dv = locDac.Retrieve(cnn, "tellera_CFG_RoomCardFormat_Edit_Fields", "HeaderField DESC, Sequence", prmCollection)
        End If

        locDac.Dispose()
        locDac = Nothing
        prmCollection = Nothing

        Return dv

    End Function

    ''' <summary>
    ''' Returns False without writing anything when validation fails. Otherwise it writes the main
    ''' record, then the style rows, and returns True. A create or update that yields a zero result
    ''' throws instead of returning False.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        dac = New DataAccessComponent(True)

        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection(), res As Integer, et As Integer

        If Validated() Then

            ' An ID of 0 means the record has never been saved, so it is created; any other ID
            ' updates the existing row.
            If Me.ID = 0 Then
                et = EditType.Create
            Else
                et = EditType.Update
            End If

            prmCollection.Add("@EditType", SqlDbType.Int).Value = et
            prmCollection.Add("@ID", SqlDbType.Int).Value = Me.ID

            prmCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.Description
            prmCollection.Add("@Landscape", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.Landscape
            ' Margins go as Money, which keeps four decimal places, so a Single margin such as
            ' 0.75 arrives unchanged.
            prmCollection.Add("@HeaderTopMargin", SqlDbType.Money).Value = stcCurrentRoomCardFormat.HeaderTopMargin
            prmCollection.Add("@BodyTopMargin", SqlDbType.Money).Value = stcCurrentRoomCardFormat.BodyTypeMargin

            prmCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prmCollection.Add("@Active", SqlDbType.Bit).Value = Me.Active
            ' The ChangeCounter from the last Load is sent with the update. The message below
            ' shows that a zero result is taken to mean the record was changed by someone else
            ' since then.
            prmCollection.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

            Dim drr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmCollection)

            ' A create returns the new key in NextCounter. For example, 17 sets ID to 17, and the
            ' comparison stores True in the Integer res as -1, which is nonzero, so the save goes
            ' on. An update returns its own Success value instead.
            If et = EditType.Create Then

                If drr.Read() Then
                    Me.ID = drr("NextCounter")
                    drr.Close()
                    res = Me.ID > 0
                End If

            Else

                If drr.Read() Then
                    res = drr("Success")
                    drr.Close()
                End If

            End If

            ' A zero result also arises when the reader has no row, since res starts at 0. The
            ' object is marked Invalid and the component released before the exception leaves.
            If res = 0 Then
                Invalid = True
                drr.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If

            ' Runs only after ID holds the key, so a newly created format's style rows carry its
            ' new ID rather than 0.
            SaveFields()

            dac.Dispose()
            dac = Nothing
            prmCollection = Nothing
            drr = Nothing

            Return True

        End If

        dac.Dispose()
        dac = Nothing
        Return False

    End Function

    ''' <summary>
    ''' Writes five style rows: the Room and BlockDate header rows, and the three body slots with
    ''' Sequence 0, 1 and 2. Each call sends EditType.Create, and the collection is cleared between
    ''' calls so each row carries only its own parameters.
    ''' </summary>
    Private Sub SaveFields()

        Dim dac As New DataAccessComponent()
        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection()

        'Save Room Style

        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Create
        prmCollection.Add("@FormatID", SqlDbType.Int).Value = Me.ID
        prmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.Room

        ' Font parameters are added only when a font is set. A hidden header line with no font
        ' sends only its format, field, Show and HeaderField values.
        If stcCurrentRoomCardFormat.FontRoom IsNot Nothing Then

            prmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontRoom.Name
            prmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontRoom.Size
            ' CInt turns True into -1 and False into 0 for the Bit parameters; the same conversion
            ' is used for each style flag and Show flag below.
            prmCollection.Add("@Bold", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontRoom.Bold)
            prmCollection.Add("@Italic", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontRoom.Italic)
            prmCollection.Add("@Underline", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontRoom.Underline)
            prmCollection.Add("@Strikeout", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontRoom.Strikeout)
            prmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontRoomColor.Name

        End If

        prmCollection.Add("@Show", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.ShowRoom)
        ' Header rows send HeaderField 1 and no Sequence; Load sorts them ahead of the body rows.
        prmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 1

        dac.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", prmCollection)
        prmCollection.Clear()

        'Save Room Date

        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Create
        prmCollection.Add("@FormatID", SqlDbType.Int).Value = Me.ID
        prmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.BlockDate

        If stcCurrentRoomCardFormat.FontDate IsNot Nothing Then

            prmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontDate.Name
            prmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontDate.Size
            prmCollection.Add("@Bold", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontDate.Bold)
            prmCollection.Add("@Italic", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontDate.Italic)
            prmCollection.Add("@Underline", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontDate.Underline)
            prmCollection.Add("@Strikeout", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontDate.Strikeout)
            prmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontDateColor.Name

        End If

        prmCollection.Add("@Show", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.ShowDate)
        prmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 1

        dac.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", prmCollection)
        prmCollection.Clear()

        'Save Field 1

        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Create
        prmCollection.Add("@FormatID", SqlDbType.Int).Value = Me.ID
        ' Field1 is sent as it stands, even when it is 0, though Validated reports a 0 as an error
        ' before Save reaches this point.
        prmCollection.Add("@Field", SqlDbType.Int).Value = stcCurrentRoomCardFormat.Field1
        prmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' Body rows are always sent as shown; only the two header lines carry a Show choice.
        prmCollection.Add("@Show", SqlDbType.Bit).Value = 1

        If stcCurrentRoomCardFormat.FontField1 IsNot Nothing Then

            prmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontField1.Name
            prmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontField1.Size
            prmCollection.Add("@Bold", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField1.Bold)
            prmCollection.Add("@Italic", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField1.Italic)
            prmCollection.Add("@Underline", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField1.Underline)
            prmCollection.Add("@Strikeout", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField1.Strikeout)
            prmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontField1Color.Name

        End If

        dac.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", prmCollection)
        prmCollection.Clear()

        'Save Field 2

        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Create
        prmCollection.Add("@FormatID", SqlDbType.Int).Value = Me.ID
        ' Field2 and Field3 may be 0 when unused. The row is still written, and Load skips it when
        ' reading because its field is 0.
        prmCollection.Add("@Field", SqlDbType.Int).Value = stcCurrentRoomCardFormat.Field2
        prmCollection.Add("@Sequence", SqlDbType.Int).Value = 1
        prmCollection.Add("@Show", SqlDbType.Bit).Value = 1

        If stcCurrentRoomCardFormat.FontField2 IsNot Nothing Then

            prmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontField2.Name
            prmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontField2.Size
            prmCollection.Add("@Bold", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField2.Bold)
            prmCollection.Add("@Italic", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField2.Italic)
            prmCollection.Add("@Underline", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField2.Underline)
            prmCollection.Add("@Strikeout", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField2.Strikeout)
            prmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontField2Color.Name

        End If

        dac.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", prmCollection)
        prmCollection.Clear()

        'Save Field 3

        prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Create
        prmCollection.Add("@FormatID", SqlDbType.Int).Value = Me.ID
        prmCollection.Add("@Field", SqlDbType.Int).Value = stcCurrentRoomCardFormat.Field3
        prmCollection.Add("@Sequence", SqlDbType.Int).Value = 2
        prmCollection.Add("@Show", SqlDbType.Bit).Value = 1

        If stcCurrentRoomCardFormat.FontField3 IsNot Nothing Then

            prmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontField3.Name
            prmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontField3.Size
            prmCollection.Add("@Bold", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField3.Bold)
            prmCollection.Add("@Italic", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField3.Italic)
            prmCollection.Add("@Underline", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField3.Underline)
            prmCollection.Add("@Strikeout", SqlDbType.Bit).Value = CInt(stcCurrentRoomCardFormat.FontField3.Strikeout)
            prmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontField3Color.Name

        End If

        dac.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", prmCollection)
        dac.Dispose()

    End Sub

    ''' <summary>
    ''' Asks the user to confirm, using the object's Name; declining returns False and deletes
    ''' nothing. A result of 0 from Execute throws after the component is released.
    ''' </summary>
    Public Overrides Function Delete(ByVal intRoomCardFormatID As Integer) As Boolean

        dac = New DataAccessComponent(True)

        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection()

        If Messages.VerifyDelete(Name) Then

            prmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            prmCollection.Add("@ID", SqlDbType.Int).Value = intRoomCardFormatID

            If dac.Execute(StoredProcedure, prmCollection) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            Return True

        End If

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        Return False

    End Function

    ''' <summary>
    ''' Collects every problem in ErrorList before deciding. With errors, it shows the list and the
    ''' function returns its default of False; without errors, it returns True. Save calls this
    ''' before anything is written.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        MyBase.Validated()

        Dim strColumnName As String

        ' Walks the schema that Load placed in Columns. Only Description has checks here, with its
        ' required flag and maximum length taken from that schema.
        For Each dr As DataRow In Columns.Rows

            strColumnName = dr("ColumnName").ToString()
            Select Case strColumnName
                Case "Description"
                    ValidateFieldString(stcCurrentRoomCardFormat.Description, "Description", Not dr("AllowDBNull"), dr("ColumnSize"), ErrorList)
                    ' The duplicate check is given the table, the Description column and value,
                    ' and the ID column with the current ID.
                    CheckForDuplicates("tblRoomCardFormat", "Description", stcCurrentRoomCardFormat.Description, "ID", Me.ID, ErrorList)
            End Select

            SetSelectedField(dr("ColumnName"))

        Next

        ' A shown header line needs a font; a hidden one may have none.
        If stcCurrentRoomCardFormat.ShowRoom AndAlso stcCurrentRoomCardFormat.FontRoom Is Nothing Then
            ErrorList.Add(Variables.TELLERASettings.RoomTitleSingular & " Font is required.")
            SetSelectedField("FontRoom")
        End If

        If stcCurrentRoomCardFormat.ShowDate AndAlso stcCurrentRoomCardFormat.FontDate Is Nothing Then
            ErrorList.Add("Date Font is required.")
            SetSelectedField("FontDate")
        End If

        ValidateFieldComboBox(stcCurrentRoomCardFormat.Field1, "First Field", ErrorList)
        SetSelectedField("Field1")

        ' Field 0 counts as no field chosen. The first slot must be filled, while the second and
        ' third may stay at 0.
        If stcCurrentRoomCardFormat.Field1 = CType(0, RoomCardField) Then
            ErrorList.Add("First Field is required.")
            SetSelectedField("Field1")
        End If

        ' Any chosen body field needs a font, and the same rule is applied to the second and third
        ' slots below.
        If stcCurrentRoomCardFormat.Field1 <> CType(0, RoomCardField) AndAlso stcCurrentRoomCardFormat.FontField1 Is Nothing Then
            ErrorList.Add("First Field Font is required.")
            SetSelectedField("FontField1")
        End If

        ValidateFieldComboBox(stcCurrentRoomCardFormat.Field2, "Second Field", ErrorList)
        SetSelectedField("Field2")

        If stcCurrentRoomCardFormat.Field2 <> CType(0, RoomCardField) AndAlso stcCurrentRoomCardFormat.FontField2 Is Nothing Then
            ErrorList.Add("Second Field Font is required.")
            SetSelectedField("FontField2")
        End If

        ValidateFieldComboBox(stcCurrentRoomCardFormat.Field3, "Third Field", ErrorList)
        SetSelectedField("Field3")

        If stcCurrentRoomCardFormat.Field3 <> CType(0, RoomCardField) AndAlso stcCurrentRoomCardFormat.FontField3 Is Nothing Then
            ErrorList.Add("Third Field Font is required.")
            SetSelectedField("FontField3")
        End If

        If ErrorList.ErrorsExist Then

            ErrorList.Show()

        Else

            Return True

        End If

    End Function

End Class
