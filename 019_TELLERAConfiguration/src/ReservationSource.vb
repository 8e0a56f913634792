Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Edits one reservation source through a single stored procedure, which is called with an EditType
''' of View, Add, Update or Delete.
''' </summary>
Public Class ReservationSource

    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Private Declarations"
    ''' <summary>
    ''' Only the description is specific to this type. ID, Active, ChangeCounter and the audit
    ''' fields live on the base object.
    ''' </summary>
    Private Structure structReservationSource
        Dim Description As String
    End Structure
    Private stcReservationSource As New structReservationSource
    Private dac As DataAccessComponent

#End Region
#Region "Public Properties"

    Public Property Description() As String
        Get
            Description = stcReservationSource.Description
        End Get
        Set(ByVal Value As String)
            stcReservationSource.Description = Value
        End Set
    End Property

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' A new source starts active with ID 0, so the first Save adds it.
    ''' </summary>
    Public Sub New()

        ' Call base class constructor to set screen specific values.
        MyBase.New("Reservation Source", "tellera_CFG_ReservationSource_Edit")
        MyBase.Active = True
    End Sub

    ''' <summary>
    ''' Also fills MyBase.Columns, which Validated needs. If no row comes back, the properties keep
    ''' their previous values.
    ''' </summary>
    Public Overrides Sub Load(ByVal intReservationSourceID As Integer)

        ' Load the Reservation Source tables and columns
        dac = New DataAccessComponent
        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection
        With prmCollection
            'Populate SQL Parameters
            .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.View
            .Add("@ID", SqlDbType.Int).Value = intReservationSourceID
        End With

        'Load the DataReader
        Dim sdrLoad As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmCollection)

        'Load the columns
        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, prmCollection)

        'Populate the Reservation Source properties
        If sdrLoad.Read Then
            ' All columns are cast directly, so a DBNull in any of them raises an
            ' InvalidCastException.
            MyBase.ID = CInt(sdrLoad.Item("ID"))
            stcReservationSource.Description = CStr(sdrLoad.Item("Description"))
            MyBase.DateAdded = CStr(sdrLoad.Item("DateAdded"))
            MyBase.AddedBy = CStr(sdrLoad.Item("AddedBy"))
            MyBase.DateChanged = CStr(sdrLoad.Item("DateChanged"))
            MyBase.ChangedBy = CStr(sdrLoad.Item("ChangedBy"))
            MyBase.Active = CBool(sdrLoad.Item("Active"))
            ' Sent back by Save so the procedure can detect a change made since this load.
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
        'Initialize DataAccessComponent object for transaction
        dac = New DataAccessComponent(True)
        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection

        With prmCollection

            'Data is validated before saving
            If Me.Validated Then

                'Set EditType based on ID
                If MyBase.ID = 0 Then
                    ' An ID of 0 means the record has never been saved.
                    intEditType = Constants.EditType.Add
                Else
                    intEditType = Constants.EditType.Update
                End If

                'Populate SQL Parameters
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = MyBase.ID
                .Add("@Description", SqlDbType.NVarChar).Value = stcReservationSource.Description
                .Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = MyBase.Active
                .Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter

                'Load the DataReader
                Dim sdrSave As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmCollection)

                'Get new ID or success flag
                If intEditType = Constants.EditType.Add Then
                    If sdrSave.Read Then
                        ' NextCounter is the new ID. CInt(True) is -1, so any positive ID gives a
                        ' nonzero count, while ID 0 gives 0 and fails.
                        MyBase.ID = CInt(sdrSave.Item("NextCounter"))
                        ' Close the DataReader
                        sdrSave.Close()
                        'Set success value
                        intCount = CInt(MyBase.ID > 0)
                    End If
                Else
                    If sdrSave.Read Then
                        ' A Success of 0 means the row was not updated, usually because
                        ' ChangeCounter no longer matches.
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
                    ' A missing result row also leaves intCount at 0 and ends here.
                    MyBase.Invalid = True
                    Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
                End If

                Return True
            End If

        End With

    End Function

    ''' <summary>
    ''' Returns False when reservations still use this source or the user declines, and True after
    ''' deleting. Throws when no row is affected.
    ''' </summary>
    Public Overrides Function Delete(ByVal intReservationSourceID As Integer) As Boolean

        'Initialize DataAccessComponent object for transaction
        dac = New DataAccessComponent(True)
        Dim intCount As Integer

        'Return value of Delete(success/failure)
        Delete = Nothing

        Dim prmCollection As SqlParameterCollection = dac.ParameterCollection

        With prmCollection

            'Set the Error Type to Delete
            MyBase.ErrorList.ErrorType = ErrorList.Type.Delete

            'Check for associated records before deleting the Reservation Source
            Functions.CheckForRecords("tblReservation", "ReservationSourceID", CStr(intReservationSourceID), MyBase.Name, "Reservation(s)", MyBase.ErrorList, Nothing)
            ' Checked before asking the user, so no confirmation is requested for a refused
            ' delete.
            If MyBase.ErrorList.ErrorsExist = True Then

                MyBase.ErrorList.Show()
            Else
                'Verify delete action with the user
                If Messages.VerifyDelete(MyBase.Name) Then

                    'Populate SQL Parameters
                    .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                    .Add("@ID", SqlDbType.Int).Value = intReservationSourceID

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

    End Function

    ''' <summary>
    ''' Returns True only when the error list is empty. Otherwise it shows the list and returns
    ''' False. Needs the columns loaded by Load.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        ' The base result is ignored, and only ErrorList decides.
        MyBase.Validated()

        For Each drRow As DataRow In MyBase.Columns.Rows

            'Perform lookup field validation
            Select Case drRow("ColumnName").ToString

                ' AllowDBNull False makes the description required, and ColumnSize limits its
                ' length.
                Case "Description"
                    'Make sure that Description is not null and is < column's length
                    Functions.ValidateFieldString(stcReservationSource.Description, "Description", Not CBool(drRow.Item("AllowDBNull")), CInt(drRow.Item("ColumnSize")), MyBase.ErrorList)

                    'Check that the description is unique
                    Functions.CheckForDuplicates("tblReservationSource", "Description", stcReservationSource.Description, "ID", CStr(MyBase.ID), MyBase.ErrorList)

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
