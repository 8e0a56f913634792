' Holds the display settings for a room card: for each of six fields (room, date, group, event
' name, event times, reserved times) a show flag, a font and a fore colour, all kept in one
' private structure and exposed through paired properties. Load reads the record's audit columns
' through the base class's stored procedure, then fetches one row per field from a second
' procedure keyed by the format ID and rebuilds each Font and Color from that row's columns. Save
' writes the six fields back with one procedure call each, splitting every Font into name, size
' and style flags and every Color into its name. Load sets ID before the field rows are fetched,
' because that query filters on ID.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Public Class RoomCardByDateFormat
    Inherits TELLERAObject

#Region "Properties"
    ''' <summary>
    ''' One slot per card field, each with a visibility flag, a font and a colour. A new structure
    ''' leaves every Boolean False and every Font Nothing until Load or a property setter fills it.
    ''' </summary>
    Private Structure stcRoomCardFormat
        Dim ShowRoom As Boolean
        Dim ShowDate As Boolean
        Dim ShowGroup As Boolean
        Dim ShowEventName As Boolean
        Dim ShowEventTimes As Boolean
        Dim ShowReservedTimes As Boolean
        Dim FontRoom As Font
        Dim FontRoomColor As Color
        Dim FontDate As Font
        Dim FontDateColor As Color
        Dim FontGroup As Font
        Dim FontGroupColor As Color
        Dim FontEventName As Font
        Dim FontEventNameColor As Color
        Dim FontEventTimes As Font
        Dim FontEventTimesColor As Color
        Dim FontReservedTimes As Font
        Dim FontReservedTimesColor As Color
    End Structure
    ''' <summary>
    ''' Single backing store for all the public properties. It is a structure field, so the property
    ''' setters change it in place rather than a copy.
    ''' </summary>
    Private stcCurrentRoomCardFormat As stcRoomCardFormat
    ''' <summary>
    ''' Only set while Load runs; Load creates it, disposes it and sets it back to Nothing before
    ''' returning.
    ''' </summary>
    Private dac As Common.DataAccessComponent
#Region "Room Card Format Fields Properties"
    Public Property ShowRoom() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowRoom
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentRoomCardFormat.ShowRoom = Value
        End Set
    End Property
    Public Property ShowDate() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowDate
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentRoomCardFormat.ShowDate = Value
        End Set
    End Property
    Public Property ShowGroup() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowGroup
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentRoomCardFormat.ShowGroup = Value
        End Set
    End Property
    Public Property ShowEventName() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowEventName
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentRoomCardFormat.ShowEventName = Value
        End Set
    End Property
    ''' <summary>
    ''' The public name ShowTimes maps to the structure's ShowEventTimes slot.
    ''' </summary>
    Public Property ShowTimes() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowEventTimes
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentRoomCardFormat.ShowEventTimes = Value
        End Set
    End Property
    Public Property ShowReservedTimes() As Boolean
        Get
            Return stcCurrentRoomCardFormat.ShowReservedTimes
        End Get
        Set(value As Boolean)
            stcCurrentRoomCardFormat.ShowReservedTimes = value
        End Set
    End Property
    Public Property FontRoom() As Font
        Get
            Return stcCurrentRoomCardFormat.FontRoom
        End Get
        Set(ByVal Value As Font)
            stcCurrentRoomCardFormat.FontRoom = Value
        End Set
    End Property
    Public Property FontRoomColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontRoomColor
        End Get
        Set(ByVal Value As Color)
            stcCurrentRoomCardFormat.FontRoomColor = Value
        End Set
    End Property
    Public Property FontDate() As Font
        Get
            Return stcCurrentRoomCardFormat.FontDate
        End Get
        Set(ByVal Value As Font)
            stcCurrentRoomCardFormat.FontDate = Value
        End Set
    End Property
    Public Property FontDateColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontDateColor
        End Get
        Set(ByVal Value As Color)
            stcCurrentRoomCardFormat.FontDateColor = Value
        End Set
    End Property
    Public Property FontGroup() As Font
        Get
            Return stcCurrentRoomCardFormat.FontGroup
        End Get
        Set(ByVal Value As Font)
            stcCurrentRoomCardFormat.FontGroup = Value
        End Set
    End Property
    Public Property FontGroupColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontGroupColor
        End Get
        Set(ByVal Value As Color)
            stcCurrentRoomCardFormat.FontGroupColor = Value
        End Set
    End Property
    Public Property FontEventName() As Font
        Get
            Return stcCurrentRoomCardFormat.FontEventName
        End Get
        Set(ByVal Value As Font)
            stcCurrentRoomCardFormat.FontEventName = Value
        End Set
    End Property
    Public Property FontEventNameColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontEventNameColor
        End Get
        Set(ByVal Value As Color)
            stcCurrentRoomCardFormat.FontEventNameColor = Value
        End Set
    End Property
    ''' <summary>
    ''' The public name FontTimes maps to the structure's FontEventTimes slot, and FontTimesColor
    ''' below maps to FontEventTimesColor.
    ''' </summary>
    Public Property FontTimes() As Font
        Get
            Return stcCurrentRoomCardFormat.FontEventTimes
        End Get
        Set(ByVal Value As Font)
            stcCurrentRoomCardFormat.FontEventTimes = Value
        End Set
    End Property
    Public Property FontTimesColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontEventTimesColor
        End Get
        Set(ByVal Value As Color)
            stcCurrentRoomCardFormat.FontEventTimesColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Can stay Nothing after Load when the reserved-times field is hidden, because Load only
    ''' builds this font when ShowReservedTimes is True.
    ''' </summary>
    Public Property FontReservedTimes() As Font
        Get
            Return stcCurrentRoomCardFormat.FontReservedTimes
        End Get
        Set(value As Font)
            stcCurrentRoomCardFormat.FontReservedTimes = value
        End Set
    End Property

    Public Property FontReservedTimesColor() As Color
        Get
            Return stcCurrentRoomCardFormat.FontReservedTimesColor
        End Get
        Set(value As Color)
            stcCurrentRoomCardFormat.FontReservedTimesColor = value
        End Set
    End Property

#End Region


#End Region

#Region "Methods"

    Public Sub New()
        ' The display title is built from the configured singular room term, so a setting of
        ' "Hall" gives "Hall Card Format". The second argument names the stored procedure the base
        ' class uses for this record.
        MyBase.New(Variables.TELLERASettings.RoomTitleSingular & " Card Format", "tellera_CFG_RoomCardFormat_Edit")
        Try
            ' Starts with an empty structure, so every field is hidden with no font until data is
            ' loaded or set.
            stcCurrentRoomCardFormat = New stcRoomCardFormat
            Active = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Convenience overload that passes no connection, which sends both reads down the data
    ''' component's connection-less paths.
    ''' </summary>
    Public Overloads Overrides Sub Load(ByVal intRoomCardFormatID As Integer)
        Load(intRoomCardFormatID, Nothing)
    End Sub
    ''' <summary>
    ''' Reads the header record for the given ID and then the per-field rows. When cnn is supplied,
    ''' every query in this method runs on that connection.
    ''' </summary>
    Public Overloads Sub Load(intRoomCardFormatID As Integer, cnn As SqlClient.SqlConnection)
        ' ID is assigned first because RoomCardFormatFields reads it to filter the field rows.
        ID = intRoomCardFormatID
        dac = New Common.DataAccessComponent

        ' Both parameters are added to this collection, which is then passed to the reader and to
        ' the schema query alike.
        Dim parmCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        parmCollection.Add("@ID", SqlDbType.Int).Value = intRoomCardFormatID

        Dim reader As DataTableReader
        If cnn Is Nothing Then
            reader = dac.ExecuteReader(storedProcedure, parmCollection)
            columns = dac.GetSchemaTable(storedProcedure, parmCollection)
        Else
            reader = dac.ExecuteReader(cnn, storedProcedure, parmCollection)
            columns = dac.GetSchemaTable(cnn, storedProcedure, parmCollection)
        End If
        ' Only the first row is used, and only for audit columns. If no row comes back, those
        ' values keep whatever they held before, but the field rows are still loaded for the same
        ' ID.
        If (reader.Read()) Then

            DateAdded = reader("DateAdded")
            AddedBy = reader("AddedBy")
            DateChanged = reader("DateChanged")
            ChangedBy = reader("ChangedBy")
            ' The change counter is copied from the database row along with the other audit
            ' columns.
            changeCounter = reader("ChangeCounter")

            reader.Close()
        Else
            reader.Close()
        End If

        Dim rvwFields As DataRowView
        Dim viewFields As DataView
        If cnn Is Nothing Then
            viewFields = RoomCardFormatFields()
        Else
            viewFields = RoomCardFormatFields(cnn)
        End If

        ' Each row describes one card field. Rows whose Field value matches none of the six cases
        ' are skipped, and if two rows share a Field the later row overwrites the earlier one.
        For Each rvwFields In viewFields
            ' The integer Field column is cast to the RoomCardField enum to choose which structure
            ' slot the row fills.
            Select Case CType(rvwFields("Field"), RoomCardField)
                Case RoomCardField.Room
                    stcCurrentRoomCardFormat.ShowRoom = rvwFields("Show")
                    ' The font comes from the name, the size and a style that GetFontStyle builds
                    ' from the four Bold, Italic, Underline and Strikeout columns. The colour is
                    ' rebuilt from its stored name with Color.FromName.
                    stcCurrentRoomCardFormat.FontRoom = New Font(rvwFields("FontName").ToString, rvwFields("FontSize"), GetFontStyle(rvwFields("Bold"), rvwFields("Italic"), rvwFields("Underline"), rvwFields("Strikeout")))
                    stcCurrentRoomCardFormat.FontRoomColor = Color.FromName(rvwFields("ForeColor"))
                Case RoomCardField.Date
                    stcCurrentRoomCardFormat.ShowDate = rvwFields("Show")
                    stcCurrentRoomCardFormat.FontDate = New Font(rvwFields("FontName").ToString, rvwFields("FontSize"), GetFontStyle(rvwFields("Bold"), rvwFields("Italic"), rvwFields("Underline"), rvwFields("Strikeout")))
                    stcCurrentRoomCardFormat.FontDateColor = Color.FromName(rvwFields("ForeColor"))
                Case RoomCardField.DRGroup
                    stcCurrentRoomCardFormat.ShowGroup = rvwFields("Show")
                    stcCurrentRoomCardFormat.FontGroup = New Font(rvwFields("FontName").ToString, rvwFields("FontSize"), GetFontStyle(rvwFields("Bold"), rvwFields("Italic"), rvwFields("Underline"), rvwFields("Strikeout")))
                    stcCurrentRoomCardFormat.FontGroupColor = Color.FromName(rvwFields("ForeColor"))
                Case RoomCardField.EventName
                    stcCurrentRoomCardFormat.ShowEventName = rvwFields("Show")
                    stcCurrentRoomCardFormat.FontEventName = New Font(rvwFields("FontName").ToString, rvwFields("FontSize"), GetFontStyle(rvwFields("Bold"), rvwFields("Italic"), rvwFields("Underline"), rvwFields("Strikeout")))
                    stcCurrentRoomCardFormat.FontEventNameColor = Color.FromName(rvwFields("ForeColor"))
                Case RoomCardField.EventTimes
                    stcCurrentRoomCardFormat.ShowEventTimes = rvwFields("Show")
                    stcCurrentRoomCardFormat.FontEventTimes = New Font(rvwFields("FontName").ToString, rvwFields("FontSize"), GetFontStyle(rvwFields("Bold"), rvwFields("Italic"), rvwFields("Underline"), rvwFields("Strikeout")))
                    stcCurrentRoomCardFormat.FontEventTimesColor = Color.FromName(rvwFields("ForeColor"))
                Case RoomCardField.ReservedTimes
                    stcCurrentRoomCardFormat.ShowReservedTimes = rvwFields("Show")
                    ' Unlike the other five fields, the reserved-times font and colour are read
                    ' only when the field is shown. If it is hidden, the slots keep their earlier
                    ' values, which are Nothing on a new object.
                    If stcCurrentRoomCardFormat.ShowReservedTimes Then
                        stcCurrentRoomCardFormat.FontReservedTimes = New Font(rvwFields("FontName").ToString, rvwFields("FontSize"), GetFontStyle(rvwFields("Bold"), rvwFields("Italic"), rvwFields("Underline"), rvwFields("Strikeout")))
                        stcCurrentRoomCardFormat.FontReservedTimesColor = Color.FromName(rvwFields("ForeColor"))
                    End If
            End Select
        Next rvwFields

        ' Releases the per-call data component. The reader and the parameter collection are only
        ' dropped, not closed again, because the reader was already closed in both branches above.
        dac.Dispose()
        dac = Nothing
        parmCollection = Nothing
        reader = Nothing
    End Sub
    ''' <summary>
    ''' Returns the per-field rows for the current ID as a DataView, using its own short-lived data
    ''' component separate from the one Load uses.
    ''' </summary>
    Private Overloads Function RoomCardFormatFields(Optional cnn As SqlClient.SqlConnection = Nothing) As DataView
        Dim dacRoomCardFields As New Common.DataAccessComponent
        Dim parmCollection As SqlClient.SqlParameterCollection = dacRoomCardFields.ParameterCollection()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        ' Filters on the ID property, so this must run after ID is set. Called with a zero ID, it
        ' queries format 0.
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID

        Dim viewFields As DataView

        If cnn Is Nothing Then
            viewFields = dacRoomCardFields.Retrieve("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        Else
            viewFields = dacRoomCardFields.Retrieve(cnn, "tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        End If

        ' The DataView is returned after the component is disposed, so callers get data already
        ' retrieved and do not need a live reader.
        dacRoomCardFields.Dispose()
        dacRoomCardFields = Nothing
        parmCollection = Nothing
        Return viewFields
    End Function

    ''' <summary>
    ''' Always returns True once SaveFields finishes. Any exception from SaveFields passes straight
    ''' to the caller because SaveFields has no Catch.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        SaveFields()
        Return True
    End Function
    ''' <summary>
    ''' Makes six separate Edit calls to the fields procedure, one per card field in the fixed order
    ''' room, date, group, event name, event times, reserved times. Each call reuses one parameter
    ''' collection, and all six carry Sequence 0 and HeaderField 0.
    ''' </summary>
    Private Sub SaveFields()
        Dim dacFields As New Common.DataAccessComponent
        Dim parmCollection As SqlClient.SqlParameterCollection = dacFields.ParameterCollection()
        ' The Finally block disposes the data component even if a call fails partway. Fields saved
        ' before the failure stay written, and later fields are not sent.
        Try

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID
        parmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.Room
        parmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' When a field has no font, the font, style and colour parameters are left out, and the
        ' call sends only the keys, the Show flag and HeaderField.
        If Not stcCurrentRoomCardFormat.FontRoom Is Nothing Then
            parmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontRoom.Name
            ' Font.Size is a Single sent as a Money value. For example, 10.5 is stored as 10.5,
            ' and on Load it converts back to the Single that the Font constructor expects.
            parmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontRoom.Size
            parmCollection.Add("@Bold", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontRoom.Bold
            parmCollection.Add("@Italic", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontRoom.Italic
            parmCollection.Add("@Underline", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontRoom.Underline
            parmCollection.Add("@Strikeout", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontRoom.Strikeout
            ' Only the colour's Name is stored, and Load turns it back into a Color with
            ' Color.FromName.
            parmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontRoomColor.Name
        End If
        parmCollection.Add("@Show", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.ShowRoom
        parmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 0
        dacFields.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        ' Clearing is required because the same collection is reused for the next field. Without
        ' it, the next call would also carry this field's parameters under the same names.
        parmCollection.Clear()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID
        parmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.Date
        parmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' The date field follows the same pattern as the room field: font parameters only when a
        ' font exists, then the show flag.
        If Not stcCurrentRoomCardFormat.FontDate Is Nothing Then
            parmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontDate.Name
            parmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontDate.Size
            parmCollection.Add("@Bold", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontDate.Bold
            parmCollection.Add("@Italic", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontDate.Italic
            parmCollection.Add("@Underline", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontDate.Underline
            parmCollection.Add("@Strikeout", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontDate.Strikeout
            parmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontDateColor.Name
        End If
        parmCollection.Add("@Show", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.ShowDate
        parmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 0
        dacFields.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        parmCollection.Clear()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID
        parmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.DRGroup
        parmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' The group field is saved under the DRGroup enum value, matching the DRGroup case that
        ' Load uses to read it back.
        If Not stcCurrentRoomCardFormat.FontGroup Is Nothing Then
            parmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontGroup.Name
            parmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontGroup.Size
            parmCollection.Add("@Bold", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontGroup.Bold
            parmCollection.Add("@Italic", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontGroup.Italic
            parmCollection.Add("@Underline", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontGroup.Underline
            parmCollection.Add("@Strikeout", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontGroup.Strikeout
            parmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontGroupColor.Name
        End If
        parmCollection.Add("@Show", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.ShowGroup
        parmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 0
        dacFields.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        parmCollection.Clear()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID
        parmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.EventName
        parmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' Event-name field: the same optional font block, then its show flag.
        If Not stcCurrentRoomCardFormat.FontEventName Is Nothing Then
            parmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontEventName.Name
            parmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontEventName.Size
            parmCollection.Add("@Bold", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventName.Bold
            parmCollection.Add("@Italic", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventName.Italic
            parmCollection.Add("@Underline", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventName.Underline
            parmCollection.Add("@Strikeout", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventName.Strikeout
            parmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontEventNameColor.Name
        End If
        parmCollection.Add("@Show", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.ShowEventName
        parmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 0
        dacFields.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        parmCollection.Clear()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID
        parmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.EventTimes
        parmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' The event-times field stores the slots that the public ShowTimes, FontTimes and
        ' FontTimesColor properties expose.
        If Not stcCurrentRoomCardFormat.FontEventTimes Is Nothing Then
            parmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontEventTimes.Name
            parmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontEventTimes.Size
            parmCollection.Add("@Bold", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventTimes.Bold
            parmCollection.Add("@Italic", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventTimes.Italic
            parmCollection.Add("@Underline", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventTimes.Underline
            parmCollection.Add("@Strikeout", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontEventTimes.Strikeout
            parmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontEventTimesColor.Name
        End If
        parmCollection.Add("@Show", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.ShowEventTimes
        parmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 0
        dacFields.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)
        parmCollection.Clear()

        parmCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Edit
        parmCollection.Add("@FormatID", SqlDbType.Int).Value = ID
        parmCollection.Add("@Field", SqlDbType.Int).Value = RoomCardField.ReservedTimes
        parmCollection.Add("@Sequence", SqlDbType.Int).Value = 0
        ' After a Load with the reserved-times field hidden, this font is usually Nothing, so the
        ' call sends just the show flag and no font details.
        If Not stcCurrentRoomCardFormat.FontReservedTimes Is Nothing Then
            parmCollection.Add("@FontName", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontReservedTimes.Name
            parmCollection.Add("@FontSize", SqlDbType.Money).Value = stcCurrentRoomCardFormat.FontReservedTimes.Size
            parmCollection.Add("@Bold", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontReservedTimes.Bold
            parmCollection.Add("@Italic", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontReservedTimes.Italic
            parmCollection.Add("@Underline", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontReservedTimes.Underline
            parmCollection.Add("@Strikeout", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.FontReservedTimes.Strikeout
            parmCollection.Add("@ForeColor", SqlDbType.NVarChar).Value = stcCurrentRoomCardFormat.FontReservedTimesColor.Name
        End If
        parmCollection.Add("@Show", SqlDbType.Bit).Value = stcCurrentRoomCardFormat.ShowReservedTimes
        parmCollection.Add("@HeaderField", SqlDbType.Bit).Value = 0
        ' This is the last call, so the collection is not cleared afterwards; the Finally block
        ' drops the reference.
        dacFields.Execute("tellera_CFG_RoomCardFormat_Edit_Fields", parmCollection)

        Finally
        ' Runs on success and on failure alike, so the data component is released even when one of
        ' the six Execute calls throws.
        dacFields.Dispose()
        parmCollection = Nothing
        End Try
    End Sub

    Public Overrides Function Delete(intRoomCardFormatID As Integer) As Boolean
        Return Nothing
    End Function
    ''' <summary>
    ''' No checks are made here; the object always reports itself as valid.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Return True
    End Function

#End Region


End Class
