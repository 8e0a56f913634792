Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' Edits one reminder type through a single stored procedure, which is called with an EditType of
''' View, Add, Update or Delete.
''' </summary>
Public Class ReminderType

    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Private Declarations"
    ''' <summary>
    ''' Holds only the reminder-specific fields. ID, Active, ChangeCounter and the added/changed
    ''' audit fields live on the base object.
    ''' </summary>
    Private Structure structReminderType

        Dim Description As String
        Dim Internal As Boolean
        Dim DaysAllowed As Integer
        Dim DueDateCalcMethod As ReminderDueDateCalcMethod
        Dim DefaultNote As String
        Dim DisplayOnWeb As Boolean
    End Structure
    Private stcReminderType As New structReminderType
    Private dac As DataAccessComponent
#End Region

#Region "Public Properties"

    Public Property Description() As String
        Get
            Description = stcReminderType.Description
        End Get
        Set(ByVal Value As String)
            stcReminderType.Description = Value
        End Set
    End Property

    Public Property Internal() As Boolean
        Get
            Internal = stcReminderType.Internal
        End Get
        Set(ByVal Value As Boolean)
            stcReminderType.Internal = Value
        End Set
    End Property

    Public Property DaysAllowed() As Integer
        Get
            DaysAllowed = stcReminderType.DaysAllowed
        End Get
        Set(ByVal Value As Integer)
            stcReminderType.DaysAllowed = Value
        End Set
    End Property

    Public Property DueDateCalcMethod() As ReminderDueDateCalcMethod
        Get
            DueDateCalcMethod = stcReminderType.DueDateCalcMethod
        End Get
        Set(ByVal Value As ReminderDueDateCalcMethod)
            stcReminderType.DueDateCalcMethod = Value
        End Set
    End Property

    Public Property DefaultNote() As String
        Get
            DefaultNote = stcReminderType.DefaultNote
        End Get
        Set(ByVal Value As String)
            stcReminderType.DefaultNote = Value
        End Set
    End Property
    Public Property DisplayOnWeb() As Boolean
        Get
            DisplayOnWeb = stcReminderType.DisplayOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcReminderType.DisplayOnWeb = Value
        End Set
    End Property

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' A new reminder type starts active with a due date based on date entry. Its ID stays 0, so
    ''' the first Save adds it.
    ''' </summary>
    Public Sub New()

        ' Call base class constructor to set screen specific values.
        MyBase.New("Reminder Type", "tellera_CFG_TicklerType_Edit")
        MyBase.Active = True
        stcReminderType.DueDateCalcMethod = ReminderDueDateCalcMethod.DateEntry
    End Sub

    ''' <summary>
    ''' Also fills MyBase.Columns, which Validated walks to find the column rules. If no row comes
    ''' back, the properties keep their previous values.
    ''' </summary>
    Public Overrides Sub Load(ByVal intReminderTypeID As Integer)

        ' Load the Reminder Type tables and columns
        dac = New DataAccessComponent
        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection
        With prmCollection
            'Populate SQL Parameters
            .Add("@EditType", SqlDbType.Int).Value = EditType.View
            .Add("@ID", SqlDbType.Int).Value = intReminderTypeID
        End With

        'Load the DataReader
        Dim sdrLoad As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmCollection)

        'Load the columns
        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, prmCollection)

        'Populate the Reminder Type properties
        If sdrLoad.Read Then
            ' Every column except DefaultNote is cast directly, so a DBNull in any of them raises
            ' an InvalidCastException.
            MyBase.ID = CInt(sdrLoad.Item("ID"))
            stcReminderType.Description = CStr(sdrLoad.Item("Description"))
            stcReminderType.Internal = CBool(sdrLoad.Item("Internal"))
            stcReminderType.DaysAllowed = CInt(sdrLoad.Item("DaysAllowed"))
            stcReminderType.DueDateCalcMethod = CType(sdrLoad.Item("DueDateCalcMethod"), ReminderDueDateCalcMethod)
            MyBase.DateAdded = CStr(sdrLoad.Item("DateAdded"))
            MyBase.AddedBy = CStr(sdrLoad.Item("AddedBy"))
            MyBase.DateChanged = CStr(sdrLoad.Item("DateChanged"))
            MyBase.ChangedBy = CStr(sdrLoad.Item("ChangedBy"))
            MyBase.Active = CBool(sdrLoad.Item("Active"))
            stcReminderType.DefaultNote = CStr(Functions.Nz(sdrLoad.Item("DefaultNote"), Nothing))
            stcReminderType.DisplayOnWeb = CBool(sdrLoad.Item("DisplayOnWeb"))
            ' Kept so Save can send it back, letting the procedure detect a change made since this
            ' load.
            MyBase.ChangeCounter = CInt(sdrLoad.Item("ChangeCounter"))
        End If

        'Close the DataReader
        sdrLoad.Close()

        'Dispose of the DAC, then set to nothing so no one can use it
        dac.Dispose()
        dac = Nothing

        'Dispose of the SqlParameterCollection
        prmCollection = Nothing

        'Dispose of the DataReader
        sdrLoad = Nothing

    End Sub

    ''' <summary>
    ''' Returns False without calling the procedure when validation fails, and True once saved.
    ''' Throws when the procedure reports that nothing was saved.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim intEditType As Integer
        Dim intCount As Integer

        ' Initialize DataAccessComponent object for transaction
        dac = New DataAccessComponent(True)
        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection

        With prmCollection

            'Data is validated before saving
            If Me.Validated Then

                'Set EditType based on ID
                If MyBase.ID = 0 Then
                    ' An ID of 0 means the record has never been saved.
                    intEditType = EditType.Add
                Else
                    intEditType = EditType.Update
                End If

                'Populate SQL Parameters
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = MyBase.ID
                .Add("@Description", SqlDbType.NVarChar).Value = stcReminderType.Description
                .Add("@Internal", SqlDbType.Int).Value = stcReminderType.Internal
                .Add("@DaysAllowed", SqlDbType.Int).Value = stcReminderType.DaysAllowed
                .Add("@DueDateCalcMethod", SqlDbType.Int).Value = stcReminderType.DueDateCalcMethod
                .Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = MyBase.Active
                .Add("@DefaultNote", SqlDbType.NVarChar).Value = stcReminderType.DefaultNote
                .Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcReminderType.DisplayOnWeb
                ' This is the counter read by Load. A stale value is what makes an update report
                ' no success.
                .Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter

                'Load the DataReader
                Dim sdrSave As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmCollection)

                'Get new ID or success flag
                If intEditType = EditType.Add Then
                    If sdrSave.Read Then
                        ' NextCounter is the new ID. CInt(True) is -1, so ID 17 gives intCount -1
                        ' and counts as saved, while ID 0 gives 0 and fails.
                        MyBase.ID = CInt(sdrSave.Item("NextCounter"))
                        ' Close the DataReader
                        sdrSave.Close()
                        'Set success value
                        intCount = CInt(MyBase.ID > 0)
                    End If
                Else
                    If sdrSave.Read Then
                        ' A Success of 0 means the row was not updated. It is reported as another
                        ' user's change.
                        intCount = CInt(sdrSave.Item("Success"))
                        'Close the DataReader
                        sdrSave.Close()
                    End If
                End If

                'Dispose of the DAC and SqlParameterCollection, then set to nothing so no one can use it
                dac.Dispose()
                dac = Nothing
                .Clear()
                prmCollection = Nothing
                sdrSave = Nothing

                'If the update failed, tell the user and leave
                If intCount = 0 Then
                    ' A missing result row also leaves intCount at 0 and ends here. The object is
                    ' marked invalid before the exception is thrown.
                    MyBase.Invalid = True
                    Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
                End If

                Return True
            End If

        End With

        'Dispose of the DAC, then set to nothing so no one can use it
        dac.Dispose()
        dac = Nothing

    End Function

    ''' <summary>
    ''' Returns False when reminders still use this type or the user declines, and True after
    ''' deleting. Throws when no row is affected.
    ''' </summary>
    Public Overrides Function Delete(ByVal intReminderTypeID As Integer) As Boolean
        'Initialize DataAccessComponent object for transaction
        dac = New DataAccessComponent(True)
        Dim intCount As Integer

        'Return value of Delete(success/failure)
        Delete = Nothing

        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection

        With prmCollection

            'Set the Error Type to Delete
            MyBase.ErrorList.ErrorType = ErrorList.Type.Delete

            'Check for associated records before deleting the reminder type
            Functions.CheckForRecords("tblTickler", "TicklerTypeID", CStr(intReminderTypeID), MyBase.Name, "Reminder(s)", MyBase.ErrorList, Nothing)
            ' Referencing records are checked before asking the user, so no confirmation is
            ' requested for a delete that would be refused.
            If MyBase.ErrorList.ErrorsExist = True Then

                MyBase.ErrorList.Show()
            Else
                'Verify delete action with the user
                If Messages.VerifyDelete(MyBase.Name) Then

                    'Populate SQL Parameters
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                    .Add("@ID", SqlDbType.Int).Value = intReminderTypeID

                    'Perform the delete
                    intCount = dac.Execute(MyBase.StoredProcedure, prmCollection)

                    'If the delete failed, tell the user and leave
                    If intCount = 0 Then

                        dac.Dispose()
                        dac = Nothing
                        Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                    End If

                    'Dispose of the DAC, then set to nothing so no one can use it
                    dac.Dispose()
                    dac = Nothing

                    'Dispose of the SqlParameterCollection
                    prmCollection = Nothing

                    Return True
                End If
            End If

        End With

        'Dispose of the DAC, then set to nothing so no one can use it
        dac.Dispose()
        dac = Nothing

    End Function

    ''' <summary>
    ''' Returns True only when the error list is empty. Otherwise it shows the list and returns
    ''' False. Needs the columns loaded by Load.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        ' The base result is ignored, and the outcome rests only on ErrorList.
        MyBase.Validated()

        'Perform lookup field validation
        For Each drRow As DataRow In MyBase.Columns.Rows
            'Most column types are handled automatically
            Select Case drRow("ColumnName").ToString

                ' AllowDBNull False makes the field required, and ColumnSize is the length limit.
                ' For example, a size of 50 allows at most 50 characters.
                Case "Description"
                    'Make sure that Description is not null and is < column's length
                    Functions.ValidateFieldString(stcReminderType.Description, "Description", Not CBool(drRow.Item("AllowDBNull")), CInt(drRow.Item("ColumnSize")), MyBase.ErrorList)

                    'Check that the description is unique
                    Functions.CheckForDuplicates("tblTicklerType", "Description", stcReminderType.Description, "ID", MyBase.ID.ToString, MyBase.ErrorList, "Tickler <> 0")

                Case "DueDateCalcMethod"
                    ' The enum is checked as an integer under the label shown to the user.
                    Functions.ValidateFieldComboBox(CInt(stcReminderType.DueDateCalcMethod), "Due Date Based On", MyBase.ErrorList)
                Case "DefaultNote"
                    'Make sure that Note is not null and is < column's length
                    Functions.ValidateFieldString(stcReminderType.DefaultNote, "Note", Not CBool(drRow.Item("AllowDBNull")), CInt(drRow.Item("ColumnSize")), MyBase.ErrorList)
            End Select

            ' Called for every column, whether or not it was checked above.
            MyBase.SetSelectedField(CStr(drRow("ColumnName")))

        Next

        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else
            Return True
        End If

    End Function

#End Region

End Class
