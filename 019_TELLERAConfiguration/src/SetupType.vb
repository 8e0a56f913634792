' Keeps one setup type record in memory and moves it to and from the database through a single
' stored procedure, with an edit-type parameter choosing read, add, edit or delete. Load fills the
' private structure and the inherited fields from the first returned row. It also stores the
' procedure's schema in Columns, which Validated later walks to check Description. Save calls
' Validated first, then sends the fields with ChangeCounter and treats a zero result as a
' conflicting change by another user. Delete first looks for rows in other tables that refer to
' the ID and asks the user to confirm before removing anything.
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
''' -----------------------------------------------------------------------------
''' 
''' <summary>
''' 	Summary of SetupType.
''' </summary>
''' -----------------------------------------------------------------------------
Public Class SetupType
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Private Members..."

    ''' <summary>
    ''' Holds the editable values apart from the inherited ones (ID, dates, users, Active,
    ''' ChangeCounter). Load fills all three fields, but Save sends only Description and
    ''' AllowWebRequest.
    ''' </summary>
    Private Structure stcSetupTypeData
        Dim Description As String
        Dim AllowWebRequest As Boolean
        Dim RoomCount As Integer ' Added 
    End Structure

    Private stcSetupType As stcSetupTypeData

    ''' <summary>
    ''' Created fresh at the start of each Load, Save and Delete, and disposed and set to Nothing
    ''' before each return or exception those methods raise themselves.
    ''' </summary>
    Private dac As Common.DataAccessComponent

#End Region

#Region "Properties..."

    Public Shadows Property Description() As String
        Get
            Return stcSetupType.Description
        End Get
        Set(ByVal Value As String)
            stcSetupType.Description = Value
        End Set
    End Property

    Public Shadows Property AllowWebRequest() As Boolean
        Get
            Return stcSetupType.AllowWebRequest
        End Get
        Set(ByVal Value As Boolean)
            stcSetupType.AllowWebRequest = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only: only Load sets it, from the procedure's RoomCount column, so it stays 0 on a new
    ''' object and is never written back.
    ''' </summary>
    Public ReadOnly Property RoomCount() As Integer            '6/21/05 Added RoomCount
        Get
            Return stcSetupType.RoomCount
        End Get
    End Property

#End Region

#Region "Methods..."

    Public Sub New()
        ' Passes the name used in user messages and the stored procedure that every database call
        ' in this class runs. New setup types start active and open to web requests.
        MyBase.New("Setup Type", "tellera_CFG_SetupType_Edit")
        Me.Active = True
        stcSetupType.AllowWebRequest = True
    End Sub

    Public Overrides Sub Load(ByVal intSetupTypeID As Integer)

        Dim drReader As DataTableReader

        dac = New Common.DataAccessComponent

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Read
            .Add("@ID", SqlDbType.Int).Value = intSetupTypeID
        End With

        ' Both calls use the same parameters. The reader supplies the data row, and the schema
        ' table supplies the column metadata that Validated depends on.
        drReader = dac.ExecuteReader(StoredProcedure, prmParams)
        Columns = dac.GetSchemaTable(StoredProcedure, prmParams)

        ' If no row matches the ID, nothing is read and the object keeps its earlier values.
        If drReader.Read Then
            Me.ID = CInt(drReader("ID"))
            stcSetupType.Description = CStr(drReader("Description"))
            ' Dates are kept as text, formatted with the current user's short date-time format.
            Me.DateAdded = Strings.Format(drReader("DateAdded"), TELLERAUser.FormatDateTimeShort)
            Me.AddedBy = CStr(drReader("AddedBy"))
            Me.DateChanged = Strings.Format(drReader("DateChanged"), TELLERAUser.FormatDateTimeShort)
            Me.ChangedBy = CStr(drReader("ChangedBy"))
            Me.Active = CBool(drReader("Active"))
            stcSetupType.AllowWebRequest = CBool(drReader("AllowWebRequest"))
            stcSetupType.RoomCount = CInt(drReader("RoomCount")) '6/21/05 RoomCount added
            Me.ChangeCounter = CInt(drReader("ChangeCounter"))
        End If

        drReader.Close()
        dac.Dispose()
        dac = Nothing

        drReader = Nothing

    End Sub

    Public Overrides Function Save() As Boolean

        Dim intEditType As Integer
        Dim intSuccess As Integer
        Dim drReader As DataTableReader

        dac = New Common.DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With prmParams
            ' Set on the shared class member before any query in this save runs, and its value
            ' remains after the method returns.
            Common.DataAccessComponent.PersistConnection = True

            ' When validation fails, control falls through to End Function and the method returns
            ' False, the VB default for Boolean.
            If Me.Validated Then

                'Determine the edit type
                If Me.ID = 0 Then
                    intEditType = Common.Constants.EditType.Add
                Else
                    intEditType = Common.Constants.EditType.Edit
                End If

                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = Me.ID
                .Add("@Description", SqlDbType.NVarChar).Value = stcSetupType.Description
                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Me.Active
                .Add("@AllowWebRequest", SqlDbType.Bit).Value = stcSetupType.AllowWebRequest
                ' ChangeCounter is the value Load read. If the procedure reports zero success for
                ' it, the method reports that another user has changed the record.
                .Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

                drReader = dac.ExecuteReader(StoredProcedure, prmParams)

                ' For an add, the procedure returns the new key as NextCounter, which becomes the
                ' object's ID. For an edit, it returns a Success value instead.
                If intEditType = Common.Constants.EditType.Add Then
                    If drReader.Read Then
                        Me.ID = CInt(drReader("NextCounter"))
                        drReader.Close()
                        ' VB converts True to -1 and False to 0, so a new ID of 57 gives -1, which
                        ' passes the zero test below, while an ID of 0 gives 0.
                        intSuccess = CType(Me.ID > 0, Integer)
                    End If
                Else
                    If drReader.Read Then
                        intSuccess = CInt(drReader("Success"))
                        drReader.Close()
                    End If
                End If

                dac.Dispose()
                dac = Nothing
                drReader = Nothing
                ' Also reached when the reader returns no row, because intSuccess keeps its
                ' initial 0, so a missing result is reported the same way as a conflicting change.
                If intSuccess = 0 Then
                    Me.Invalid = True
                    Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
                End If
                Return True

            Else
                dac.Dispose()
                dac = Nothing
            End If
        End With

    End Function

    Public Overrides Function Delete(ByVal intSetupTypeID As Integer) As Boolean

        Dim intResult As Integer

        dac = New Common.DataAccessComponent

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With prmParams

            Me.ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.Records
            Common.DataAccessComponent.PersistConnection = True

            ' Each check adds to ErrorList while this ID is still referenced. The three checks
            ' cover bookings, the campus registry entry filtered by KeyValue, and rooms that use
            ' it as their default setup type.
            CheckForRecords("tblBooking", "SetupTypeID", intSetupTypeID, Me.Name, "Booking(s)", Me.ErrorList)
            CheckForRecords("tblRegistry", "Number", intSetupTypeID, Me.Name, "Campus Parameter(s)", Me.ErrorList, "KeyValue = 'CampusDefaultSetupTypeID'")
            CheckForRecords("tblRoom", "DefaultSetupTypeID", intSetupTypeID, Me.Name, TELLERASettings.RoomTitlePlural & " (default setup type)", Me.ErrorList)

            ' Any remaining reference blocks the delete: the list is shown and the function
            ' returns False without asking the user anything.
            If Me.ErrorList.ErrorsExist Then
                Me.ErrorList.Show()
                dac.Dispose()
                dac = Nothing
                Exit Function
            End If

            ' Declining the confirmation also returns False, and nothing is deleted.
            If Messages.VerifyDelete(Me.Name) Then

                .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intSetupTypeID

                intResult = dac.Execute(StoredProcedure, prmParams)

                dac.Dispose()
                dac = Nothing

                ' A zero result from Execute is treated as no row deleted and raised as an
                ' exception.
                If intResult = 0 Then
                    Throw New System.Exception("Delete operation failed.", TELLERAException)
                End If

                Return True

            Else
                dac.Dispose()
                dac = Nothing
            End If

        End With

    End Function

    Public Overrides Function Validated() As Boolean

        ' The base call's return value is ignored; the result below depends on whether ErrorList
        ' holds errors after all checks.
        MyBase.Validated()

        For Each row As DataRow In Me.Columns.Rows
            Select Case row("ColumnName").ToString()
                Case "Description"
                    ' Description is required when the schema column disallows nulls and is
                    ' limited to the column's size. The duplicate check receives the value
                    ' together with the ID column and this record's ID.
                    ValidateFieldString(stcSetupType.Description, "Description", Not row("AllowDBNull"), CInt(row("ColumnSize")), Me.ErrorList)
                    CheckForDuplicates("tblSetupType", "Description", stcSetupType.Description, "ID", CStr(Me.ID), Me.ErrorList)
            End Select
            ' Called for every schema column, not only the ones checked above.
            SetSelectedField(CStr(row("ColumnName")))
        Next

        ' When errors exist, the list is shown and the method returns False by default, so Save
        ' sends nothing to the database.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If

    End Function

#End Region

End Class
