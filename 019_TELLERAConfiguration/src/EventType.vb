Public Class EventType
    Inherits Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Backing store for every property except None; because it is a structure held in a field, the
    ''' property setters change it in place.
    ''' </summary>
    Private stcCurrentEventType As New stcEventType
    Private dac As Common.DataAccessComponent
    ''' <summary>
    ''' When True, Save sends an update even for ID 0, and Validated skips the Description checks.
    ''' </summary>
    Private blnNone As Boolean

    ''' <summary>
    ''' The two DataViews are expected to carry ID, Selected and OriginalValue columns, which the
    ''' link-saving methods filter and read.
    ''' </summary>
    Private Structure stcEventType
        Dim Description As String
        Dim Internal As Boolean
        Dim DisplayOnWeb As Boolean
        Dim AllowWebRequest As Boolean
        Dim AvailableToAllWebTemplates As Boolean
        Dim EventColor As Integer
        Dim ReservationColor As Integer
        Dim CommentTypes As DataView
        Dim ReminderTypes As DataView
    End Structure

    Public Property None() As Boolean
        Get
            Return blnNone
        End Get
        Set(ByVal Value As Boolean)
            blnNone = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return stcCurrentEventType.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentEventType.Description = Value
        End Set
    End Property

    Public Property Internal() As Boolean
        Get
            Return stcCurrentEventType.Internal
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentEventType.Internal = Value
        End Set
    End Property

    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentEventType.DisplayOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentEventType.DisplayOnWeb = Value
        End Set
    End Property

    Public Property AllowWebRequest() As Boolean
        Get
            Return stcCurrentEventType.AllowWebRequest
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentEventType.AllowWebRequest = Value
        End Set
    End Property

    Public Property AvailableToAllWebTemplates() As Boolean
        Get
            Return stcCurrentEventType.AvailableToAllWebTemplates
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentEventType.AvailableToAllWebTemplates = Value
        End Set
    End Property

    Public Property EventColor() As Integer
        Get
            Return stcCurrentEventType.EventColor
        End Get
        Set(ByVal Value As Integer)
            stcCurrentEventType.EventColor = Value
        End Set
    End Property

    Public Property ReservationColor() As Integer
        Get
            Return stcCurrentEventType.ReservationColor
        End Get
        Set(ByVal Value As Integer)
            stcCurrentEventType.ReservationColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by Load from Common.List.CommentTypes(ID); SaveCommentTypes leaves a row filter on
    ''' this view, so later reads see only the rows that differed.
    ''' </summary>
    Public Property CommentTypes() As DataView
        Get
            Return stcCurrentEventType.CommentTypes
        End Get
        Set(ByVal Value As DataView)
            stcCurrentEventType.CommentTypes = Value
        End Set
    End Property

    Public Property ReminderTypes() As DataView
        Get
            Return stcCurrentEventType.ReminderTypes
        End Get
        Set(ByVal Value As DataView)
            stcCurrentEventType.ReminderTypes = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults for a new record: both colours are stored as ARGB integers of black, and the three
    ''' web flags and Active start True, while Internal starts False.
    ''' </summary>
    Public Sub New()
        MyBase.New("Event Type", "tellera_CFG_EventType_Edit")
        ReservationColor = Drawing.Color.Black.ToArgb()
        EventColor = Drawing.Color.Black.ToArgb()
        Active = True
        DisplayOnWeb = True
        AllowWebRequest = True
        AvailableToAllWebTemplates = True
    End Sub

    ''' <summary>
    ''' If no row comes back, the structure and base fields keep their previous values, but the
    ''' comment and reminder lists are still reloaded for whatever ID already holds, such as 0 on a
    ''' new object.
    ''' </summary>
    Public Overrides Sub Load(ByVal intEventTypeID As Integer)
        Dim drrEventType As DataTableReader
        Dim prmCollection As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent
        prmCollection = dac.ParameterCollection()

        prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
        prmCollection.Add("@ID", SqlDbType.Int).Value = intEventTypeID

        drrEventType = dac.ExecuteReader(StoredProcedure, prmCollection)
        ' The schema is taken with the same parameters and kept in Columns, which Validated needs
        ' for each column's size and null rule.
        Columns = dac.GetSchemaTable(StoredProcedure, prmCollection)

        With drrEventType
            If .Read Then
                ID = CInt(drrEventType("ID"))
                stcCurrentEventType.Description = CStr(drrEventType("Description"))
                stcCurrentEventType.Internal = CBool(drrEventType("Internal"))
                ' Dates are kept as strings in the current user's short date-time format rather
                ' than as date values.
                DateAdded = Format(drrEventType("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
                AddedBy = CStr(drrEventType("AddedBy"))
                DateChanged = Format(drrEventType("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
                ChangedBy = CStr(drrEventType("ChangedBy"))
                Active = CBool(drrEventType("Active"))
                stcCurrentEventType.DisplayOnWeb = CBool(drrEventType("DisplayOnWeb"))
                stcCurrentEventType.AllowWebRequest = CBool(drrEventType("AllowWebRequest"))
                stcCurrentEventType.AvailableToAllWebTemplates = CBool(drrEventType("AvailableToAllWebTemplates"))
                stcCurrentEventType.EventColor = CInt(drrEventType("EventColor"))
                stcCurrentEventType.ReservationColor = CInt(drrEventType("ReservationColor"))
                ChangeCounter = CInt(drrEventType("ChangeCounter"))
            End If
            ' The reader is closed before the two lists are loaded, and those lists use the ID set
            ' just above.
            .Close()
            stcCurrentEventType.CommentTypes = Common.List.CommentTypes(ID)
            stcCurrentEventType.ReminderTypes = Common.List.ReminderTypes(ID)
        End With

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        drrEventType = Nothing
    End Sub

    ''' <summary>
    ''' Returns True after the record and its links are written; returns False when validation fails
    ''' or an insert returns no row; throws when the procedure reports no success.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim prmCollection As SqlClient.SqlParameterCollection
        Dim intNewRecord As Integer
        Dim intSuccess As Integer

        ' This instance stays open in the field until the link-saving methods below have run,
        ' since they reuse it.
        dac = New Common.DataAccessComponent(True)
        prmCollection = dac.ParameterCollection()

        If Validated() Then
            ' Example: ID 0 with None False gives an insert; ID 0 with None True gives an update
            ' sent with ID 0.
            If ID = 0 AndAlso Not blnNone Then
                ' Set Edit Type to 'Insert'.
                intNewRecord = Common.Constants.EditType.Insert
            Else
                ' Set Edit Type to 'Update'.
                intNewRecord = Common.Constants.EditType.Update
            End If

            prmCollection.Add("@EditType", SqlDbType.Int).Value = intNewRecord
            prmCollection.Add("@ID", SqlDbType.Int).Value = ID
            prmCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentEventType.Description
            ' Internal is sent as an Int parameter, unlike the other Boolean flags, which go as
            ' Bit.
            prmCollection.Add("@Internal", SqlDbType.Int).Value = stcCurrentEventType.Internal
            prmCollection.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            prmCollection.Add("@Active", SqlDbType.Bit).Value = Active

            prmCollection.Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentEventType.DisplayOnWeb
            prmCollection.Add("@AllowWebRequest", SqlDbType.Bit).Value = stcCurrentEventType.AllowWebRequest
            prmCollection.Add("@AvailableToAllWebTemplates", SqlDbType.Bit).Value = stcCurrentEventType.AvailableToAllWebTemplates
            prmCollection.Add("@EventColor", SqlDbType.Int).Value = stcCurrentEventType.EventColor
            prmCollection.Add("@ReservationColor", SqlDbType.Int).Value = stcCurrentEventType.ReservationColor

            ' The change counter read by Load lets the procedure report a conflicting edit, which
            ' comes back as a zero success value.
            prmCollection.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            Dim drrEventType As DataTableReader = dac.ExecuteReader(StoredProcedure, prmCollection)

            With drrEventType
                ' An insert returns the new key in NextCounter, and any positive value counts as
                ' success.
                If intNewRecord = Common.Constants.EditType.Insert Then
                    If Not .Read Then
                        .Close()
                        dac.Dispose()
                        dac = Nothing
                        ' Returning Nothing from a Boolean function gives False to the caller.
                        Return Nothing
                    End If
                    ID = CInt(drrEventType("NextCounter"))
                    .Close()

                    intSuccess = If(ID > 0, 1, 0)
                Else
                    ' If an update returns no row, intSuccess stays 0 and the conflict exception
                    ' below is thrown.
                    If .Read Then
                        intSuccess = CInt(drrEventType("Success"))
                        .Close()
                    End If
                End If

                ' Invalid is set before the throw so the object stays marked after a failed save.
                If intSuccess = 0 Then
                    Invalid = True
                    .Close()
                    dac.Dispose()
                    dac = Nothing
                    Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
                End If

                ' Links are written after the main record so that a freshly inserted event type
                ' already has its ID.
                SaveCommentTypes()
                SaveReminderTypes()

                dac.Dispose()
                dac = Nothing
                prmCollection = Nothing
                drrEventType = Nothing

                Return True
            End With
        Else
            ' Validation failed; the function ends without a Return and so yields False.
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' The RowFilter keeps only rows whose Selected differs from OriginalValue: for example,
    ''' OriginalValue 0 and Selected 1 inserts a link, OriginalValue 1 and Selected 0 deletes one,
    ''' and rows with equal values are skipped.
    ''' </summary>
    Private Sub SaveCommentTypes()
        Dim drvCommentType As DataRowView
        Dim prmCollection As SqlClient.SqlParameterCollection
        stcCurrentEventType.CommentTypes.RowFilter = "OriginalValue <> Selected"

        prmCollection = dac.ParameterCollection()

        For Each drvCommentType In stcCurrentEventType.CommentTypes
            ' One parameter collection is reused for every row, so it is emptied before each call.
            prmCollection.Clear()
            If drvCommentType("Selected") = 1 Then
                'Insert relationship
                prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Insert
                prmCollection.Add("@EventTypeID", SqlDbType.Int).Value = ID
                prmCollection.Add("@TicklerTypeID", SqlDbType.Int).Value = drvCommentType("ID")
            Else
                'Delete relationship
                prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prmCollection.Add("@EventTypeID", SqlDbType.Int).Value = ID
                prmCollection.Add("@TicklerTypeID", SqlDbType.Int).Value = drvCommentType("ID")
            End If
            ' Comment types and reminder types both go to this same procedure, each passed as
            ' @TicklerTypeID.
            dac.Execute("tellera_CFG_EventType_Edit_TicklerTypes", prmCollection)
        Next

        prmCollection = Nothing
        drvCommentType = Nothing
    End Sub

    ''' <summary>
    ''' Same filtering and insert-or-delete logic as SaveCommentTypes, applied to the reminder type
    ''' view.
    ''' </summary>
    Private Sub SaveReminderTypes()
        Dim drvReminderType As DataRowView
        Dim prmCollection As SqlClient.SqlParameterCollection
        stcCurrentEventType.ReminderTypes.RowFilter = "OriginalValue <> Selected"

        prmCollection = dac.ParameterCollection()

        For Each drvReminderType In stcCurrentEventType.ReminderTypes
            prmCollection.Clear()
            If drvReminderType("Selected") = 1 Then
                'Insert relationship
                prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Insert
                prmCollection.Add("@EventTypeID", SqlDbType.Int).Value = ID
                prmCollection.Add("@TicklerTypeID", SqlDbType.Int).Value = drvReminderType("ID")
            Else
                'Delete relationship
                prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prmCollection.Add("@EventTypeID", SqlDbType.Int).Value = ID
                prmCollection.Add("@TicklerTypeID", SqlDbType.Int).Value = drvReminderType("ID")
            End If
            dac.Execute("tellera_CFG_EventType_Edit_TicklerTypes", prmCollection)
        Next

        prmCollection = Nothing
        drvReminderType = Nothing
    End Sub

    ''' <summary>
    ''' Deletion is blocked while reservations, bookings or campus units still reference the event
    ''' type; otherwise the user is asked to confirm. Returns True on success, False when blocked or
    ''' declined, and throws if the procedure affects nothing.
    ''' </summary>
    Public Overloads Overrides Function Delete(ByVal intEventTypeID As Integer) As Boolean
        Dim prmCollection As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent(True)
        prmCollection = dac.ParameterCollection()

        ' Any referencing rows found below are recorded at error level, which makes ErrorsExist
        ' true and stops the delete.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.Error

        ' Check for any external records before allowing deletion.
        Call Common.Globals.Functions.CheckForRecords("tblReservation", "EventTypeID", intEventTypeID, Name, "Reservation(s)", ErrorList, Nothing)
        Call Common.Globals.Functions.CheckForRecords("tblBooking", "EventTypeID", intEventTypeID, Name, "Booking(s)", ErrorList, Nothing)
        Call Common.Globals.Functions.CheckForRecords("tblCampusUnit", "EventTypeID", intEventTypeID, Name, Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural, ErrorList, Nothing)

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            If Common.Globals.Messages.VerifyDelete(Name) Then
                prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                prmCollection.Add("@ID", SqlDbType.Int).Value = intEventTypeID

                ' A zero result from Execute is treated as a failed delete.
                If dac.Execute(StoredProcedure, prmCollection) = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New System.Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
                Else
                    dac.Dispose()
                    dac = Nothing
                    Return True
                End If
            End If
        End If

        ' Reached when references exist or the user declines; the function then yields False.
        dac.Dispose()
        dac = Nothing
    End Function

    ''' <summary>
    ''' Runs the base checks, then applies the Description rules from the stored schema, unless None
    ''' is set, and marks every column through SetSelectedField. Returns True only when no errors
    ''' were collected; otherwise it shows them and yields False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Dim drwColumn As DataRow

        MyBase.Validated()

        For Each drwColumn In Columns.Rows
            Select Case drwColumn("ColumnName").ToString
                Case "Description"
                    If Not blnNone Then
                        Common.Globals.Functions.ValidateFieldString(stcCurrentEventType.Description, "Description", Not drwColumn("AllowDBNull"), CInt(drwColumn("ColumnSize")), ErrorList)
                        ' The current ID is passed so the record is not counted as a duplicate of
                        ' itself.
                        Common.Globals.Functions.CheckForDuplicates("tblEventType", "Description", stcCurrentEventType.Description,
                                       "ID", CStr(ID), ErrorList)
                    End If
            End Select

            SetSelectedField(CStr(drwColumn("ColumnName")))
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function
End Class
