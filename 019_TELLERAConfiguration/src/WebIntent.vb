' Keeps one web intent record in sync with the database through a single stored procedure, using
' an edit-type parameter to choose Load, Add, Update or Delete. Load fills a private structure and
' fetches the intent's web-template list. Save first runs Validated, then writes the intent, and
' only after the row is stored does it call SaveWebTemplates. SaveWebTemplates reuses the
' DataAccessComponent held in the dac field, so it must run before Save's Finally block disposes
' that field.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class WebIntent
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Private"
    ''' <summary>
    ''' Holds every field value the properties expose; Load, Save and SaveWebTemplates read and
    ''' write this structure directly instead of going through the properties.
    ''' </summary>
    Private Structure stcWebIntent
        Dim IntentID As Integer
        Dim IntentName As String
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim MenuSequence As Integer
        Dim WebTemplates As DataView
    End Structure
    Private stcCurrentWebIntent As New stcWebIntent()
    ''' <summary>
    ''' Class-level so that Save and SaveWebTemplates share one DataAccessComponent; each public
    ''' method creates it and sets it back to Nothing when done.
    ''' </summary>
    Private dac As DataAccessComponent
#End Region

#Region "Properties"
    Public Property IntentID() As Integer
        Get
            Return stcCurrentWebIntent.IntentID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentWebIntent.IntentID = Value
        End Set
    End Property
    Public Property IntentName() As String
        Get
            Return stcCurrentWebIntent.IntentName
        End Get
        Set(ByVal Value As String)
            stcCurrentWebIntent.IntentName = Value
        End Set
    End Property
    Public Property StartTime() As DateTime
        Get
            Return stcCurrentWebIntent.StartTime
        End Get
        Set(Value As DateTime)
            stcCurrentWebIntent.StartTime = Value
        End Set
    End Property
    Public Property EndTime() As DateTime
        Get
            Return stcCurrentWebIntent.EndTime
        End Get
        Set(Value As DateTime)
            stcCurrentWebIntent.EndTime = Value
        End Set
    End Property
    Public Property MenuSequence() As Integer
        Get
            Return stcCurrentWebIntent.MenuSequence
        End Get
        Set(Value As Integer)
            stcCurrentWebIntent.MenuSequence = Value
        End Set
    End Property
    Public Property WebTemplates() As DataView
        Get
            Return stcCurrentWebIntent.WebTemplates
        End Get
        Set(ByVal Value As DataView)
            stcCurrentWebIntent.WebTemplates = Value
        End Set
    End Property
#End Region

#Region "Class Functions"
    Public Sub New()
       ' Passes the display name used by Messages.VerifyDelete and the stored procedure that every
       ' Load, Save and Delete call runs.
       MyBase.New("Intent", "tellera_CFG_WebIntent_Edit")


    End Sub
    ''' <summary>
    ''' Sends EditType.Load with the intent ID and copies the first returned row into the structure
    ''' and the base audit fields.
    ''' </summary>
    Public Overrides Sub Load(ByVal intIntentID As Integer)


        dac = New DataAccessComponent
        Dim parameters As Sqlclient.SqlParameterCollection = dac.ParameterCollection
        parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        parameters.Add("@IntentID", SqlDbType.Int).Value = intIntentID
        Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, parameters)
        ' Keeps the procedure's column schema on the base object.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, parameters)

        ' When no row comes back, the structure keeps whatever values it already held and no error
        ' is raised.
        If reader.Read Then
            stcCurrentWebIntent.IntentID = reader("ID")
            stcCurrentWebIntent.IntentName = reader("IntentName")
            stcCurrentWebIntent.MenuSequence = reader("MenuSequence")
            ' The date columns go through Nz with Nothing as the fallback, so the value stored
            ' depends on Nz when the column is null.
            stcCurrentWebIntent.StartTime = Nz(reader("StartTime"), Nothing)
            stcCurrentWebIntent.EndTime = Nz(reader("EndTime"), Nothing)
            ' Uses the ID just read from the row, not the argument, to fetch the template list
            ' that SaveWebTemplates later filters and writes back.
            stcCurrentWebIntent.WebTemplates = List.WebIntentsWebTemplates(stcCurrentWebIntent.IntentID)
            Me.DateAdded = reader("DateAdded")
            Me.AddedBy = reader("AddedBy")
            Me.DateChanged = reader("DateChanged")
            Me.ChangedBy = reader("ChangedBy")
        End If
        reader.Close()
        dac.Dispose()
        dac = Nothing
        parameters = Nothing
        reader = Nothing
    End Sub
    ''' <summary>
    ''' Returns False when Messages.VerifyDelete does not confirm; the Finally block disposes dac on
    ''' every path, including the thrown failure.
    ''' </summary>
    Public Overrides Function Delete(ByVal intID As Integer) As Boolean

        dac = New DataAccessComponent(True)

        Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Delete = False
        Try
        If Messages.VerifyDelete(Name) Then
            parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            parameters.Add("@IntentID", SqlDbType.Int).Value = intID

            ' Zero rows affected means the record was not removed, so it is reported as an
            ' exception rather than a False result.
            If dac.Execute(Me.StoredProcedure, parameters) = 0 Then
                Throw New Exception("Delete operation failed.", TELLERAException)
            End If
            parameters = Nothing
            Return True
        End If
        Finally
            If dac IsNot Nothing Then dac.Dispose()
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after both the intent row and its changed templates are stored; a
    ''' validation failure returns False without touching the database.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        dac = New DataAccessComponent(True)
        Save = False

        Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' A new object still has IntentID 0, so it is inserted; for example, an intent loaded with
        ' ID 7 is sent as an update with @IntentID 7.
        Dim intEditType As Int32 = If(stcCurrentWebIntent.IntentID = 0, EditType.Add, EditType.Update)
        Dim success As Integer

        Try
        If Me.Validated Then


            parameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            parameters.Add("@IntentID", SqlDbType.Int).Value = stcCurrentWebIntent.IntentID

            parameters.Add("@IntentName", SqlDbType.NVarChar).Value = stcCurrentWebIntent.IntentName
            parameters.Add("@MenuSequence", SqlDbType.Int).Value = stcCurrentWebIntent.MenuSequence
            parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            ' A start time equal to the default DateTime or to the fixed date compared here is
            ' left out of the call entirely; the same rule applies to the end time below.
            If stcCurrentWebIntent.StartTime <> Nothing AndAlso stcCurrentWebIntent.StartTime <> New DateTime(1899, 12, 30, 0, 0, 0) Then
                parameters.Add("@StartTime", SqlDbType.DateTime).Value = stcCurrentWebIntent.StartTime
            End If
            If stcCurrentWebIntent.EndTime <> Nothing AndAlso stcCurrentWebIntent.EndTime <> New DateTime(1899, 12, 30, 0, 0, 0) Then
                parameters.Add("@EndTime", SqlDbType.DateTime).Value = stcCurrentWebIntent.EndTime
            End If

            Dim reader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, parameters)

            If intEditType = EditType.Add Then   'add
                If reader.Read Then
                    stcCurrentWebIntent.IntentID = reader("IntentID")
                    reader.Close()
                    ' Assigning the Boolean to an Integer stores -1 for True and 0 for False; e.g.
                    ' a returned IntentID of 42 gives success -1.
                    success = (stcCurrentWebIntent.IntentID > 0)
                End If
            Else
                If reader.Read Then
                    success = reader("Success")
                    reader.Close()
                End If
            End If

            ' False converts to 0 here, so any nonzero success passes; if the reader returned no
            ' row, success stays 0 and the save is treated as a conflict.
            If success = False Then
                Me.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            Else
                ' Runs after an add has written the new IntentID into the structure, so template
                ' rows are linked to the stored intent.
                SaveWebTemplates()
                reader = Nothing
                Save = True
            End If

        End If
        Finally
            If dac IsNot Nothing Then dac.Dispose()
            dac = Nothing
        End Try

        Return Save
    End Function

    ''' <summary>
    ''' When errors exist it shows them and falls through, so the function returns the default
    ''' False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Me.ErrorList.Errors.Clear()
        Me.ErrorList.ErrorType = ErrorList.Type.[Error]

        ValidateFieldString(stcCurrentWebIntent.IntentName, "Intent Name", True, 20, Me.ErrorList)
        ' CheckForDuplicates receives the table, name column, key column and this record's ID.
        CheckForDuplicates("tblIntent", "IntentName", stcCurrentWebIntent.IntentName, "ID", stcCurrentWebIntent.IntentID, Me.ErrorList)

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Writes only template rows whose selection or priority changed, one procedure call per row,
    ''' and raises a single exception after the loop if any row failed.
    ''' </summary>
    Private Sub SaveWebTemplates()
        Dim drv As DataRowView
        Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim reader As DataTableReader
        Dim failedSaves As Integer = 0

        ' The filter stays on the shared view after this method returns.
        stcCurrentWebIntent.WebTemplates.RowFilter = "OriginalValue <> Selected OR OriginalPriority <> Priority"

        For Each drv In stcCurrentWebIntent.WebTemplates
            parameters.Clear()
            ' Selected = 1 adds the link with its priority; any other value deletes it, which
            ' needs no priority.
            If drv("Selected") = 1 Then
                parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                parameters.Add("@IntentID", SqlDbType.Int).Value = Me.IntentID
                parameters.Add("@TemplateID", SqlDbType.Int).Value = drv("ID")
                parameters.Add("@Priority", SqlDbType.Int).Value = drv("Priority")
            Else
                parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                parameters.Add("@IntentID", SqlDbType.Int).Value = Me.IntentID
                parameters.Add("@TemplateID", SqlDbType.Int).Value = drv("ID")
            End If

            reader = dac.ExecuteReader("tellera_CFG_WebIntent_Edit_WebTemplates", parameters)
            If reader.Read Then
                ' A row counts as failed when its Success value is zero or less, or when no row is
                ' returned at all; the loop continues through the remaining rows either way.
                failedSaves = If(reader("Success") > 0, failedSaves, failedSaves + 1)
            Else
                failedSaves += 1
            End If
            reader.Close()
            reader = Nothing
        Next
        If failedSaves > 0 Then
            Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If
    End Sub
#End Region
End Class
