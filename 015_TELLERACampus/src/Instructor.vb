''' <summary>
''' Wraps one campus instructor record that is read and written through the same stored procedure,
''' whose name is passed to the base constructor; the EditType parameter selects read or write. Load
''' fills the private structure and the inherited audit fields from the first returned row. Save
''' sends the Important and Active flags with the user name and ChangeCounter, and treats a returned
''' success value of zero as a conflicting change. Description is set only by Load.
''' </summary>
Public Class Instructor
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Holds the instructor-specific fields apart from the inherited ones. Description has no
    ''' setter, so only Load writes it.
    ''' </summary>
    Private Structure stcInstructor
        Dim Description As String
        Dim Important As Boolean
    End Structure

    Private stcCurrentInstructor As New stcInstructor
    ''' <summary>
    ''' Load and Save each create this component and dispose and clear it before returning normally,
    ''' so it is not kept between calls.
    ''' </summary>
    Private dac As Common.DataAccessComponent

#Region " Public Properties "
    Public ReadOnly Property Description() As String
        Get
            Return stcCurrentInstructor.Description
        End Get
    End Property

    Public Property Important() As Boolean
        Get
            Return stcCurrentInstructor.Important
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentInstructor.Important = Value
        End Set
    End Property
#End Region

#Region " Public Methods "

    Public Sub New()
        MyClass.New(0)
    End Sub

    ''' <summary>
    ''' Both constructors pass the object name and procedure name to the base and set Active to
    ''' True, so a new instance starts out active.
    ''' </summary>
    Public Sub New(ByVal intDomainID As Integer)
        MyBase.New("Instructor", "tellera_CAM_Instructor_Edit")
        Active = True
    End Sub

    Public Overrides Sub Load(ByVal intCampusInstructorID As Integer)
        Dim drReader As DataTableReader
        Dim cmmCommand As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent
        cmmCommand = dac.ParameterCollection
        cmmCommand.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Read
        cmmCommand.Add("@ID", SqlDbType.Int).Value = intCampusInstructorID
        Common.DataAccessComponent.PersistConnection = True
        drReader = dac.ExecuteReader(StoredProcedure, cmmCommand)
        ' Columns is filled from a second call that uses the same parameters, giving the schema of
        ' the result.
        Columns = dac.GetSchemaTable(StoredProcedure, cmmCommand)

        ' If no row comes back, the fields keep their previous values and no error is raised.
        If drReader.Read Then
            ID = drReader("ID")
            stcCurrentInstructor.Description = drReader("Description")
            stcCurrentInstructor.Important = drReader("Important")
            Active = drReader("Active")
            ' Dates are stored as text in the current user's short date-time format.
            DateAdded = Format(drReader("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = drReader("AddedBy")
            DateChanged = Format(drReader("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = drReader("ChangedBy")
            ChangeCounter = CType(drReader("ChangeCounter"), Integer)
        End If

        drReader.Close()
        dac.Dispose()
        dac = Nothing
        cmmCommand = Nothing

    End Sub

    Public Overrides Function Save() As Boolean
        Dim drReader As DataTableReader
        Dim cmmCommand As SqlClient.SqlParameterCollection
        Dim intEditType, intSuccess As Integer

        If Validated() Then
            dac = New Common.DataAccessComponent
            cmmCommand = dac.ParameterCollection

            intEditType = Common.Constants.EditType.Write
            cmmCommand.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmmCommand.Add("@ID", SqlDbType.Int).Value = ID
            ' Description is not sent, so Save cannot change it.
            cmmCommand.Add("@Important", SqlDbType.Bit).Value = stcCurrentInstructor.Important
            cmmCommand.Add("@Active", SqlDbType.Bit).Value = Active
            cmmCommand.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            cmmCommand.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            '   execute stored procedure
            drReader = dac.ExecuteReader(StoredProcedure, cmmCommand)
            If intEditType = Common.Constants.EditType.Add Then
                If drReader.Read Then
                    ID = CType(drReader("NextCounter"), Integer)
                    drReader.Close()
                    ' A boolean converts to -1 for True and 0 for False, so ID 7 gives 1 and ID 0
                    ' gives 0.
                    intSuccess = -(ID > 0) 'True
                End If
            Else
                If drReader.Read Then
                    intSuccess = drReader("Success")
                    drReader.Close()
                End If
            End If

            ' A zero result sets Invalid and throws, so the caller gets an exception rather than
            ' False.
            If intSuccess = 0 Then
                Invalid = True
                drReader.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            cmmCommand = Nothing
            ' If Validated returns False, this block is skipped and the function returns its
            ' default, False.
            Save = True
        End If

    End Function

    Public Overrides Function Delete(ByVal intID As Integer) As Boolean

    End Function

    Public Overrides Function Validated() As Boolean
        ' Returns True whatever the base validation reports.
        MyBase.Validated()
        Validated = True
    End Function
#End Region

End Class
