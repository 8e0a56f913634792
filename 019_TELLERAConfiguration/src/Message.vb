' Loads, saves, deletes and validates a single message record through one stored procedure,
' choosing the operation by the @EditType parameter. Load fills the fields and also stores the
' procedure's schema in Columns. Validated walks those schema rows to apply the null, length and
' uniqueness rules, and Save calls Validated before writing. Save compares the ChangeCounter read
' at load so that a conflicting edit raises an exception. Each operation creates its own
' DataAccessComponent in the shared dac field and disposes it before returning normally.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class Message
    Inherits TELLERAObject

#Region " Structure "
    Private Structure stcMessage
        Public Description As String
        Public Message As String
    End Structure 'stcMessage
#End Region 'Structure

#Region " Member Variables "
    Private stcCurrentMessage As New stcMessage
    Private dac As DataAccessComponent
    Private _HTMLMessage As String
#End Region 'Member Variables

#Region " Properties "
    Public Property Description() As String
        Get
            Return stcCurrentMessage.Description
        End Get
        Set(value As String)
            stcCurrentMessage.Description = value
        End Set
    End Property 'Description

    Public Property Message() As String
        Get
            Return stcCurrentMessage.Message
        End Get
        Set(value As String)
            stcCurrentMessage.Message = value
        End Set
    End Property 'Message

    Public Property HTMLMessage() As String
        Get
            Return _HTMLMessage
        End Get
        Set(value As String)
            _HTMLMessage = value
        End Set
    End Property
#End Region 'Properties

#Region " Methods "
#Region " New/Load "
    Public Sub New()
        ' The stored procedure name given here is the one every load, save and delete call runs;
        ' new messages start out active.
        MyBase.New("Message", "tellera_CFG_Message_Edit")
        Active = True
    End Sub 'New

    Public Overrides Sub Load(ByVal intMessageID As Integer)
        ' Passing Nothing makes the other overload let the data component use its own connection
        ' for the reader.
        Load(intMessageID, Nothing)
    End Sub 'Load

    Public Overloads Sub Load(ByVal intMessageID As Integer, ByVal tempConnection As SqlClient.SqlConnection)
        dac = New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        prmParams.Add("@EditType", SqlDbType.Int).Value = EditType.LoadMode
        prmParams.Add("@ID", SqlDbType.Int).Value = intMessageID
        Dim dtrMessage As DataTableReader
        If tempConnection Is Nothing Then
            dtrMessage = dac.ExecuteReader(StoredProcedure, prmParams)
        Else
            dtrMessage = dac.ExecuteReader(tempConnection, StoredProcedure, prmParams)
        End If
        ' The schema is fetched with the same parameters; Validated later reads ColumnName,
        ' AllowDBNull and ColumnSize from these rows.
        Columns = dac.GetSchemaTable(tempConnection, StoredProcedure, prmParams)
        ' When no row matches the ID, the fields keep their previous values and no error is
        ' raised.
        If dtrMessage.Read Then
            Me.ID = dtrMessage("ID")
            stcCurrentMessage.Description = dtrMessage("Description")
            stcCurrentMessage.Message = dtrMessage("Message")
            ' Only HTMLMessage goes through Nz, so a database null becomes an empty string; the
            ' other columns are assigned directly.
            Me.HTMLMessage = Nz(dtrMessage("HTMLMessage"), String.Empty)
            DateAdded = dtrMessage("DateAdded")
            AddedBy = dtrMessage("AddedBy")
            DateChanged = dtrMessage("DateChanged")
            ChangedBy = dtrMessage("ChangedBy")
            Active = dtrMessage("Active")
            ChangeCounter = dtrMessage("ChangeCounter")
        End If
        dtrMessage.Close()
        dac.Dispose()
        dac = Nothing
        prmParams = Nothing
        dtrMessage = Nothing
    End Sub 'Load
#End Region 'New/Load

#Region " Save "
    Public Overrides Function Save() As Boolean
        dac = New DataAccessComponent(True)
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim intResult As Integer
        If Validated() Then
            ' An ID of zero marks an unsaved record, so a fresh Message is sent in add mode with
            ' @ID 0.
            If ID = 0 Then
                intResult = EditType.AddMode
            Else
                intResult = EditType.ChangeMode
            End If
            prmParams.Add("@EditType", SqlDbType.Int).Value = intResult
            prmParams.Add("@ID", SqlDbType.Int).Value = ID
            prmParams.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentMessage.Description
            prmParams.Add("@Message", SqlDbType.NVarChar).Value = stcCurrentMessage.Message
            prmParams.Add("@HTMLMessage", SqlDbType.NVarChar).Value = Me.HTMLMessage
            prmParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prmParams.Add("@Active", SqlDbType.Bit).Value = Active
            ' The ChangeCounter read at load is sent back; a zero Success below is reported as
            ' another user's change.
            prmParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            Dim dtrMessage As DataTableReader = _
                dac.ExecuteReader(StoredProcedure, prmParams)
            Dim intSuccess As Integer
            If intResult = EditType.AddMode Then
                If dtrMessage.Read Then
                    ' In add mode the procedure returns the new key as NextCounter, which becomes
                    ' ID, so later saves run in change mode.
                    ID = dtrMessage("NextCounter")
                    dtrMessage.Close()
                    ' CInt(True) is -1 in Visual Basic, so an ID of 15 gives -1 (success), while
                    ' an ID of 0 or less gives 0.
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If dtrMessage.Read Then
                    ' In change mode the procedure reports the outcome in a Success column instead
                    ' of a key.
                    intSuccess = CInt(dtrMessage("Success"))
                    dtrMessage.Close()
                End If
            End If
            dac.Dispose()
            dac = Nothing
            prmParams = Nothing
            dtrMessage = Nothing
            ' If the reader returned no row, intSuccess is still 0, so an empty result is also
            ' reported as a concurrent change, after Invalid is set.
            If intSuccess = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If
            Save = True
        Else
            ' A failed validation returns False without calling the database.
            dac.Dispose()
            dac = Nothing
        End If
    End Function 'Save
#End Region 'Save

#Region " Delete "
    Public Overrides Function Delete(ByVal intMessageID As Integer) As Boolean
        dac = New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        ' When VerifyDelete returns False, nothing is executed and the function returns False.
        If Messages.VerifyDelete(Name) Then
            prmParams.Add("@EditType", SqlDbType.Int).Value = EditType.DeleteMode
            prmParams.Add("@ID", SqlDbType.Int).Value = intMessageID
            ' Zero affected rows counts as failure; the component is disposed before the exception
            ' is thrown.
            If dac.Execute(StoredProcedure, prmParams) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", TELLERAException)
            End If
            dac.Dispose()
            dac = Nothing
            prmParams = Nothing
            Delete = True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function 'Delete
#End Region 'Delete

#Region " Validated "
    Public Overrides Function Validated() As Boolean
        ' The base result is ignored; only ErrorList decides the outcome.
        MyBase.Validated()
        For Each dtrRow As DataRow In Columns.Rows
            ' Only these three column names get rules; any other column, such as DateAdded, is not
            ' checked.
            Select Case dtrRow.Item("ColumnName").ToString
                Case "Description"
                    ValidateFieldString(stcCurrentMessage.Description, _
                        "Description", Not dtrRow.Item("AllowDBNull"), _
                        dtrRow.Item("ColumnSize"), ErrorList)
                    ' Description must also be unique in tblMessage, excluding the row with the
                    ' current ID so a saved record does not clash with itself.
                    CheckForDuplicates("tblMessage", "Description", _
                        stcCurrentMessage.Description, "ID", ID, ErrorList)
                Case "Message"
                    ValidateFieldString(stcCurrentMessage.Message, _
                        "Message", Not dtrRow.Item("AllowDBNull"), _
                        dtrRow.Item("ColumnSize"), ErrorList)
                Case "HTMLMessage"
                    ValidateFieldString(Me.HTMLMessage, _
                        "HTML Message", Not dtrRow.Item("AllowDBNull"), _
                        dtrRow.Item("ColumnSize"), ErrorList)
                Case Else
                    'Do nothing
            End Select 'Case
            ' SetSelectedField runs for every schema row, including columns without rules.
            SetSelectedField(dtrRow.Item("ColumnName"))
        Next dtrRow
        ' When errors exist they are shown and the function returns its default False, which stops
        ' Save.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Validated = True
        End If
    End Function 'Validated
#End Region 'Validated

#End Region 'Methods
End Class 'Message
