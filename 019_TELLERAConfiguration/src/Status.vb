' Keeps one booking status record, with its web, inventory, editing and color settings and a view
' of its linked users, and moves it to and from the database through one stored procedure. An
' edit-type parameter chooses read, add, edit or delete. Load reads the row and schema, then
' fetches users for the loaded ID. Save validates, sends every editable setting with ChangeCounter
' and raises an exception on a zero result. Delete refuses while bookings or reservations still
' use the status and otherwise asks for confirmation. Validated walks the schema that Load stores
' in Columns to check Description and StatusTypeID.
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports TELLERA.Common.Constants
''' -----------------------------------------------------------------------------
''' 
''' <summary>
''' 	Summary of Status.
''' </summary>
''' -----------------------------------------------------------------------------
Public Class Status
    Inherits TELLERA.Common.BaseObjects.TELLERAObject


#Region " Private Members... "

    ''' <summary>
    ''' Editable state kept apart from the inherited fields. BookingsExist and Users are filled by
    ''' Load but are not among the parameters Save sends.
    ''' </summary>
    Private Structure stcStatus
        Dim Description As String
        Dim ReconfirmDate As Boolean
        Dim StatusTypeID As Integer
        Dim DisplayOnWeb As Boolean
        Dim EventColor As Integer                           ''2567   6/23/06  Moved to stcStatus
        Dim ReservationColor As Integer
        Dim AllowWebEdit As Boolean
        Dim BookingsExist As Boolean
        Dim CommitInventory As Boolean
        Dim AllowServiceEdit As Boolean
        Dim AllowBookingCancel As Boolean
        Dim Users As DataView                            ''2567   6/23/06  Added as property
    End Structure

    ''' <summary>
    ''' The single instance of the structure that every property reads and writes. Load overwrites
    ''' its fields, and the constructor seeds defaults.
    ''' </summary>
    Private stcCurrentStatus As stcStatus

    ''' <summary>
    ''' Created at the start of each Load, Save and Delete, and disposed before each return or
    ''' exception those methods raise themselves.
    ''' </summary>
    Private dac As Common.DataAccessComponent

#End Region

#Region " Properties... "

    Public Shadows Property Description() As String
        Get
            Return stcCurrentStatus.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentStatus.Description = Value
        End Set
    End Property

    Public Property ReconfirmDate() As Boolean
        Get
            Return stcCurrentStatus.ReconfirmDate
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentStatus.ReconfirmDate = Value
        End Set
    End Property

    Public Property StatusTypeID() As Integer
        Get
            Return stcCurrentStatus.StatusTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentStatus.StatusTypeID = Value
        End Set
    End Property

    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentStatus.DisplayOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentStatus.DisplayOnWeb = Value
        End Set
    End Property

    ''2567   6/23/06
    Public Property EventColor() As Integer
        Get
            Return stcCurrentStatus.EventColor
        End Get
        Set(ByVal Value As Integer)
            stcCurrentStatus.EventColor = Value
        End Set
    End Property

    Public Property ReservationColor() As Integer
        Get
            Return stcCurrentStatus.ReservationColor
        End Get
        Set(ByVal Value As Integer)
            stcCurrentStatus.ReservationColor = Value
        End Set
    End Property

    Public Property AllowWebEdit() As Boolean
        Get
            Return stcCurrentStatus.AllowWebEdit
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentStatus.AllowWebEdit = Value
        End Set
    End Property

    ''2263    6/02/08
    Public Property CommitInventory() As Boolean
        Get
            Return stcCurrentStatus.CommitInventory
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentStatus.CommitInventory = Value
        End Set
    End Property
    Public Property AllowServiceEdit() As Boolean
        Get
            Return stcCurrentStatus.AllowServiceEdit
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentStatus.AllowServiceEdit = Value
        End Set
    End Property

    Public Property AllowBookingCancel() As Boolean
        Get
            Return stcCurrentStatus.AllowBookingCancel
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentStatus.AllowBookingCancel = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only and set only from the BookingsExist column in Load, so a newly constructed status
    ''' reports False.
    ''' </summary>
    Public ReadOnly Property BookingsExist() As Boolean
        Get
            Return stcCurrentStatus.BookingsExist
        End Get
    End Property

    ''2567   6/23/06
    Public Property Users() As DataView
        Get
            ' Filled by Load through List.Users for this status's ID. Save does not persist
            ' changes made to the view.
            Return stcCurrentStatus.Users
        End Get
        Set(ByVal Value As DataView)
            stcCurrentStatus.Users = Value
        End Set
    End Property

#End Region

#Region " Methods... "

    Public Sub New()
        ' Supplies the name used in user messages and the stored procedure used by every database
        ' call in this class.
        MyBase.New("Status", "tellera_CFG_Status_Edit")
        ' Colors are held as ARGB integers. Opaque black is 0xFF000000, which as a signed 32-bit
        ' value is -16777216, and Save sends that value unless it is changed.
        stcCurrentStatus.ReservationColor = System.Drawing.Color.Black.ToArgb()
        stcCurrentStatus.EventColor = System.Drawing.Color.Black.ToArgb()                 ''2567   6/23/06
        ' Default status type for a new record. Save sends it, and Validated checks it, unless a
        ' caller sets another value.
        stcCurrentStatus.StatusTypeID = -14
        ' New statuses start active, shown on the web, and open to web edits, service edits and
        ' booking cancellation. ReconfirmDate and CommitInventory keep their False default.
        Me.Active = True
        stcCurrentStatus.DisplayOnWeb = True
        stcCurrentStatus.AllowWebEdit = True
        stcCurrentStatus.AllowServiceEdit = True
        stcCurrentStatus.AllowBookingCancel = True
    End Sub

    Public Overrides Sub Load(ByVal intStatusID As Integer)

        Dim drReader As DataTableReader

        dac = New Common.DataAccessComponent

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Read
            .Add("@ID", SqlDbType.Int).Value = intStatusID
        End With

        ' Both calls use the same parameters. The reader gives the data row, and the schema gives
        ' the column metadata that Validated loops over.
        drReader = dac.ExecuteReader(Me.StoredProcedure, prmParams)
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, prmParams)

        ' With no matching row, every field keeps its previous value, including ID.
        If drReader.Read Then
            Me.ID = CInt(drReader("ID"))
            stcCurrentStatus.Description = CStr(drReader("Description"))
            stcCurrentStatus.ReconfirmDate = CBool(drReader("ReconfirmDate"))
            stcCurrentStatus.StatusTypeID = CInt(drReader("StatusTypeID"))
            ' Unlike SetupType.Load, which applies the user's format, the dates here are copied as
            ' raw text through CStr.
            Me.DateAdded = CStr(drReader("DateAdded"))
            Me.AddedBy = CStr(drReader("AddedBy"))
            Me.DateChanged = CStr(drReader("DateChanged"))
            Me.ChangedBy = CStr(drReader("ChangedBy"))
            Me.Active = CBool(drReader("Active"))
            stcCurrentStatus.DisplayOnWeb = CBool(drReader("DisplayOnWeb"))
            stcCurrentStatus.EventColor = CInt(drReader("EventColor"))                       ''2567   6/23/06
            stcCurrentStatus.ReservationColor = CInt(drReader("ReservationColor"))
            stcCurrentStatus.AllowWebEdit = CBool(drReader("AllowWebEdit"))
            stcCurrentStatus.BookingsExist = CBool(drReader("BookingsExist"))
            stcCurrentStatus.CommitInventory = CBool(drReader("CommitInventory"))
            stcCurrentStatus.AllowServiceEdit = CBool(drReader("AllowServiceEdit"))
            stcCurrentStatus.AllowBookingCancel = CBool(drReader("AllowBookingCancel"))
            Me.ChangeCounter = CInt(drReader("ChangeCounter"))
        End If

        drReader.Close()

        ' Runs after the reader is closed and uses Me.ID, so if no row matched, users are fetched
        ' for whatever ID the object already held.
        stcCurrentStatus.Users = TELLERA.Common.List.Users(Common.Constants.UserParentType.Status, Me.ID)                    ''2567   6/23/06

        dac.Dispose()
        dac = Nothing
        drReader = Nothing

    End Sub

    Public Overrides Function Save() As Boolean

        Dim intEditType As Integer
        Dim intSuccess As Integer
        Dim drReader As DataTableReader

        ' Here the True argument goes to the constructor, whereas SetupType sets the shared
        ' PersistConnection flag.
        dac = New Common.DataAccessComponent(True)

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With prmParams

            ' When validation fails, nothing is sent and the method returns False by the VB
            ' default.
            If Me.Validated Then

                'Determine the edit type
                If Me.ID = 0 Then
                    intEditType = Common.Constants.EditType.Add
                Else
                    intEditType = Common.Constants.EditType.Edit
                End If

                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = Me.ID
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentStatus.Description
                .Add("@ReconfirmDate", SqlDbType.Bit).Value = stcCurrentStatus.ReconfirmDate
                .Add("@StatusTypeID", SqlDbType.Int).Value = stcCurrentStatus.StatusTypeID
                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Me.Active
                .Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentStatus.DisplayOnWeb
                .Add("@EventColor", SqlDbType.Int).Value = stcCurrentStatus.EventColor                      ''2567   6/23/06
                .Add("@ReservationColor", SqlDbType.Int).Value = stcCurrentStatus.ReservationColor
                .Add("@AllowWebEdit", SqlDbType.Bit).Value = stcCurrentStatus.AllowWebEdit
                .Add("@CommitInventory", SqlDbType.Bit).Value = stcCurrentStatus.CommitInventory
                .Add("@AllowServiceEdit", SqlDbType.Bit).Value = stcCurrentStatus.AllowServiceEdit
                .Add("@AllowBookingCancel", SqlDbType.Bit).Value = stcCurrentStatus.AllowBookingCancel
                ' ChangeCounter goes back as it was read by Load. A zero result from the procedure
                ' is then reported as a change made by another user.
                .Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

                drReader = dac.ExecuteReader(Me.StoredProcedure, prmParams)

                ' For an add, the new key arrives as NextCounter and becomes this object's ID. For
                ' an edit, the procedure returns a Success value.
                If intEditType = Common.Constants.EditType.Add Then
                    If drReader.Read Then
                        Me.ID = CInt(drReader("NextCounter"))
                        drReader.Close()
                        ' VB converts True to -1, so any positive new ID yields -1 and passes the
                        ' zero test. An ID of 0 yields 0 and fails it.
                        intSuccess = CType(Me.ID > 0, Integer)
                    End If
                Else
                    If drReader.Read Then
                        intSuccess = CInt(drReader("Success"))
                        drReader.Close()
                    End If
                End If

                ' Also taken when the reader has no row, since intSuccess starts at 0. The
                ' component is released before the exception is thrown.
                If intSuccess = 0 Then
                    Me.Invalid = True
                    dac.Dispose()
                    dac = Nothing
                    Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing
                drReader = Nothing
                Return True

            Else
                dac.Dispose()
                dac = Nothing
            End If
        End With

    End Function

    Public Overrides Function Delete(ByVal intStatusID As Integer) As Boolean

        Dim intResult As Integer

        dac = New Common.DataAccessComponent(True)

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With prmParams

            ' The error list is switched to its Records type before the reference checks fill it.
            Me.ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.Records

            '2555   7/5/06
            CheckForRecords("tblBooking", "StatusID", intStatusID, Me.Name, "Booking(s)", Me.ErrorList)
            ' Along with the booking check above, this adds an entry when any reservation still
            ' carries this StatusID.
            CheckForRecords("tblReservation", "StatusID", intStatusID, Me.Name, "Reservation(s)", Me.ErrorList)

            ' Any reference blocks the delete: the list is shown and the function returns False
            ' without prompting the user.
            If Me.ErrorList.ErrorsExist Then
                Me.ErrorList.Show()
                dac.Dispose()
                dac = Nothing
                Exit Function
            End If

            ' When the user declines, the method disposes the component and returns False with
            ' nothing deleted.
            If Messages.VerifyDelete(Me.Name) Then

                .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intStatusID

                intResult = dac.Execute(Me.StoredProcedure, prmParams)

                ' A zero count from Execute means no row was removed, so the method raises an
                ' exception after releasing the component.
                If intResult = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New System.Exception("Delete operation failed.", TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing
                Return True
            Else
                dac.Dispose()
                dac = Nothing
            End If
        End With

    End Function

    Public Overrides Function Validated() As Boolean

        ' The base call's return value is ignored, and the outcome rests on whether ErrorList
        ' holds errors after the loop.
        MyBase.Validated()

        For Each row As DataRow In Me.Columns.Rows
            Select Case row("ColumnName").ToString()
                Case "Description"
                    ' Description is required when the column disallows nulls and is limited to
                    ' the column's size. The duplicate check gets the value together with the ID
                    ' column and this record's ID.
                    ValidateFieldString(stcCurrentStatus.Description, "Description", Not row("AllowDBNull"), CInt(row("ColumnSize")), Me.ErrorList)
                    CheckForDuplicates("tblStatus", "Description", stcCurrentStatus.Description, "ID", CStr(Me.ID), Me.ErrorList)
                Case "StatusTypeID"
                    ' StatusTypeID is checked as a combo-box selection under the label Status
                    ' Type, so the constructor default goes through this check when it has not
                    ' been changed.
                    ValidateFieldComboBox(stcCurrentStatus.StatusTypeID, "Status Type", Me.ErrorList)
            End Select
            ' Called for every column in the schema, whether or not it was checked above.
            SetSelectedField(CStr(row("ColumnName")))
        Next

        ' When errors exist, they are shown and the method returns False by default, which makes
        ' Save skip the database entirely.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If

    End Function

#End Region

End Class
