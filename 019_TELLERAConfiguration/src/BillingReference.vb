' Loads, validates, saves and deletes one billing reference record through a single stored
' procedure, passed to the base class, with @EditType choosing the operation. A record is
' identified by its group ID together with the code itself. The code as last read is kept apart
' from the edited values so that Save can tell an insert from an update and can find the row again
' after the code has been renamed. The Columns schema table, filled by Load or SetColumns,
' supplies the required flags and maximum lengths that Validated checks. After a successful save
' the record is reloaded so that the next save carries the new change counter.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class BillingReference
    Inherits TELLERAObject

#Region " Data Structure "

    'This structure should match the Stored Procedure variables
    'and the database table columns.
    'USE THE SAME NAME AND DATA TYPES!
    Private Structure stcBillingReference
        Public BillingReference As String         'nvarchar(x)
        Public Description As String         'nvarchar(x)
        Public Notes As String         'nvarchar(x)
    End Structure

#End Region

#Region " Class Level Variables "

    Private strOriginalBillingReference As String
    Private stcCurrentBillingReference As New stcBillingReference
    ''' <summary>
    ''' Shared by Load, Save and Delete; each of them creates a new component and sets this back to
    ''' Nothing when it finishes.
    ''' </summary>
    Private dac As DataAccessComponent

#End Region

#Region " Class Properties "

    Public Property GroupID As Integer

    Public Property BillingReference As String
        Get
            BillingReference = stcCurrentBillingReference.BillingReference
        End Get
        Set(ByVal Value As String)
            stcCurrentBillingReference.BillingReference = Value
        End Set
    End Property

    Public Property Description As String
        Get
            Description = stcCurrentBillingReference.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentBillingReference.Description = Value
        End Set
    End Property

    Public Property Notes As String
        Get
            Notes = stcCurrentBillingReference.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentBillingReference.Notes = Value
        End Set
    End Property

#End Region

    Public Sub New()
        ' The base class gets the display title and the stored procedure name; a new object starts
        ' out active.
        MyBase.New(TELLERASettings.BillingReferenceTitleSingular, "tellera_CFG_BillingReference_Edit")
        Active = True
    End Sub

    Public Sub New(ByVal intGroupID As Integer)
        Me.New()
        GroupID = intGroupID
    End Sub

    ''' <summary>
    ''' The integer is looked up as text in group 0, so Load(42) searches for the code "42" with
    ''' GroupID 0.
    ''' </summary>
    Public Overloads Overrides Sub Load(ByVal intID As Integer)
        'set the parameters and load the class properties so that we can easily access them.
        Load(intID.ToString)
    End Sub

    ''' <summary>
    ''' Searches group 0; callers that work in another group must use the two-argument overload.
    ''' </summary>
    Public Overloads Sub Load(ByVal strBillingReference As String)
        'set the parameters and load the structure properties so that we can easily access them.

        Load(0, strBillingReference)

    End Sub

    ''' <summary>
    ''' Reads with EditType.Normal. When no row is returned, the properties and GroupID keep their
    ''' earlier values, but Columns is still refreshed from the schema.
    ''' </summary>
    Public Overloads Sub Load(ByVal intGroupID As Integer, ByVal strBillingReference As String)
        'set the parameters and load the structure properties so that we can easily access them.

        dac = New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = EditType.Normal
            .Add("@GroupID", SqlDbType.Int).Value = intGroupID
            .Add("@OriginalBillingReference", SqlDbType.NVarChar).Value = strBillingReference
            Dim dtrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)

            ' get the list of columns.
            Columns = dac.GetSchemaTable(StoredProcedure, prmParams)
            If dtrReader.Read Then
                Me.GroupID = intGroupID

                '======================
                'BILLING CODE
                strOriginalBillingReference = CType(dtrReader("BillingReference"), String)
                stcCurrentBillingReference.BillingReference = CType(dtrReader("BillingReference"), String)
                '======================
                stcCurrentBillingReference.Description = CType(Nz(dtrReader("Description"), String.Empty), String)
                stcCurrentBillingReference.Notes = CType(Nz(dtrReader("Notes"), String.Empty), String)
                DateAdded = CType(dtrReader("DateAdded"), String)
                AddedBy = CType(dtrReader("AddedBy"), String)
                DateChanged = CType(dtrReader("DateChanged"), String)
                ChangedBy = CType(dtrReader("ChangedBy"), String)
                Active = CType(dtrReader("Active"), Boolean)
                ChangeCounter = CType(dtrReader("ChangeCounter"), Integer)
                dtrReader.Close()
            End If
        End With
        dac.Dispose()
        dac = Nothing
    End Sub

    ''' <summary>
    ''' Validation comes first; if it fails, the function reaches its end without a Return, so it
    ''' yields False and nothing is sent.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim intSuccess As Integer
        dac = New DataAccessComponent(True)

        If Validated() Then

            Dim editTypeValue As EditType
            If strOriginalBillingReference Is Nothing Then
                editTypeValue = EditType.Insert
            Else
                editTypeValue = EditType.Update
            End If

            Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prmParams
                .Add("@EditType", SqlDbType.Int).Value = editTypeValue
                .Add("@GroupID", SqlDbType.Int).Value = GroupID
                ' For an insert the original code goes to the procedure as an empty string rather
                ' than as Nothing.
                .Add("@OriginalBillingReference", SqlDbType.NVarChar).Value = If(strOriginalBillingReference, String.Empty)
                .Add("@NewBillingReference", SqlDbType.NVarChar).Value = stcCurrentBillingReference.BillingReference
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentBillingReference.Description
                .Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentBillingReference.Notes
                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                ' CInt(True) is -1 in Visual Basic, so negating it gives 1 for active and 0 for
                ' inactive as the Bit value.
                .Add("@Active", SqlDbType.Bit).Value = -CInt(Active)
                ' The counter from the last Load lets the procedure detect an edit made by someone
                ' else in the meantime; it reports the outcome in the Success column.
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

                Dim dtrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)
                If dtrReader.Read Then
                    intSuccess = CType(dtrReader("Success"), Integer)
                    dtrReader.Close()
                End If
            End With
            DataAccessComponent.PersistConnection = False

            dac.Dispose()
            dac = Nothing


            ' intSuccess also stays 0 when the reader returns no row, so that case is reported as
            ' a conflict as well.
            If intSuccess = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If
            ' Reading the saved row back keys the next save on the code as saved and its new
            ' change counter.
            Load(GroupID, stcCurrentBillingReference.BillingReference)
            Return True
        End If
    End Function

    ''' <summary>
    ''' As with Load, the integer is used as the code text in group 0.
    ''' </summary>
    Public Overloads Overrides Function Delete(ByVal intID As Integer) As Boolean
        Return Delete(intID.ToString)
    End Function

    Public Overloads Function Delete(ByVal strBillingReference As String) As Boolean

        Return Delete(0, strBillingReference)

    End Function

    ''' <summary>
    ''' Returns False without deleting when reservations still use this code or when the user
    ''' declines VerifyDelete; it throws when the procedure affects no rows.
    ''' </summary>
    Public Overloads Function Delete(ByVal intGroupID As Integer, ByVal strBillingReference As String) As Boolean

        dac = New DataAccessComponent

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            ' The linked-record check adds its findings to ErrorList, and these are shown as a
            ' window before anything is deleted.
            ErrorList.ErrorType = ErrorList.Type.Windows
            DataAccessComponent.PersistConnection = True
            'Check for records linked to this BillingReference.
            CheckForRecords("tblReservation", "BillingReference", strBillingReference, Name, "Reservation(s)", Me.ErrorList, Nothing)

            If ErrorList.ErrorsExist Then
                Me.ErrorList.Show()
                Exit Function
            End If

            If Not VerifyDelete(Name) Then
                Exit Function
            End If

            .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            .Add("@GroupID", SqlDbType.Int).Value = intGroupID
            .Add("@OriginalBillingReference", SqlDbType.NVarChar).Value = strBillingReference
            If dac.Execute(StoredProcedure, prmParams) = 0 Then
                Throw New Exception("Delete operation failed.", TELLERAException)
            End If
        End With
        dac.Dispose()
        dac = Nothing

        Return True                 ' successful deletion.

    End Function

    ''' <summary>
    ''' The required flag and the maximum length come from the schema's AllowDBNull and ColumnSize,
    ''' so Columns must already be filled; errors from every column build up before they are shown.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        'verify that business rules are met. i.e. required fields have values.

        MyBase.Validated()

        For Each col As DataRow In Columns.Rows
            Select Case col.Item("ColumnName").ToString
                Case "BillingReference"
                    ValidateFieldString(stcCurrentBillingReference.BillingReference, TELLERASettings.BillingReferenceTitleSingular, Not col.Item("AllowDBNull"), CInt(col.Item("ColumnSize")), ErrorList)
                    ' The duplicate check runs only when the code differs from the loaded one, so
                    ' an unchanged record does not match itself. For example, if "ABC" in group 5
                    ' is renamed to "ABD", the check runs with the filter "GroupID = 5". For a new
                    ' object the original is Nothing, which compares as an empty string, so any
                    ' non-empty code is checked.
                    If stcCurrentBillingReference.BillingReference <> strOriginalBillingReference Then
                        CheckForDuplicates("tblBillingReference", "BillingReference", stcCurrentBillingReference.BillingReference, "BillingReference", Nothing, ErrorList, "GroupID = " & GroupID)
                    End If

                Case "Description"
                    ValidateFieldString(stcCurrentBillingReference.Description, "Description", Not col.Item("AllowDBNull"), CInt(col.Item("ColumnSize")), ErrorList)

                Case "Notes"
                    ValidateFieldString(stcCurrentBillingReference.Notes, "Notes", Not col.Item("AllowDBNull"), CInt(col.Item("ColumnSize")), ErrorList)

            End Select
            SetSelectedField(CStr(col.Item("ColumnName")))
        Next

        ' Any failure shows the whole list at once and stops the save.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            Return False
        End If
        Return True
    End Function

    Protected Overrides Sub SetColumns()
        ' The schema is fetched only once; the query passes an empty original code just to get the
        ' column metadata, and the rows the reader returns are not used.
        If Columns Is Nothing Then
            Dim dac As New DataAccessComponent
            Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prmParams
                .Add("@EditType", SqlDbType.Int).Value = EditType.Normal
                .Add("@GroupID", SqlDbType.Int).Value = GroupID
                .Add("@OriginalBillingReference", SqlDbType.NVarChar).Value = String.Empty
                Dim dtrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)

                Columns = dac.GetSchemaTable(StoredProcedure, prmParams)
                dtrReader.Close()
                dac.Dispose()
                dac = Nothing
            End With
        End If
    End Sub

End Class
