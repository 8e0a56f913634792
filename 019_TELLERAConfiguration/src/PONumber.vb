' Loads, saves, deletes and validates one PO number record within a group, sending every database
' call through the same stored procedure with @EditType choosing read, add, edit or delete. The
' group ID and the PO number together find the row. strOriginalPONumber keeps the number as last
' read, so Save can tell an add from an edit and can rename the number. Save calls Validated,
' which walks the Columns schema that Load or SetColumns fills. After a write succeeds, Save
' reloads the row to pick up the new change counter.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Public Class PONumber
    Inherits TELLERAObject

#Region " Class Level Variables "

    ''' <summary>
    ''' Stays Nothing until Load finds a row, and Save reads Nothing as "add". Validated compares
    ''' against it so that an unchanged number is not flagged as its own duplicate.
    ''' </summary>
    Private strOriginalPONumber As String
    ''' <summary>
    ''' Holds the editable values behind the public properties. Its fields start as Nothing until
    ''' Load or a setter fills them.
    ''' </summary>
    Private stcCurrentPONumber As New stcPONumber
    ''' <summary>
    ''' Load, Save and Delete share this field. Each creates a new component, disposes it and sets
    ''' it back to Nothing before returning, apart from where a reader call throws.
    ''' </summary>
    Private dac As DataAccessComponent

#End Region

#Region " Private Structures "

    Private Structure stcPONumber
        Dim PONumber As String
        Dim Description As String
        Dim Notes As String

    End Structure

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Sent with every procedure call, and it limits the duplicate check in Validated to this
    ''' group.
    ''' </summary>
    Public Property GroupID As Integer
    Public Property PONumber() As String
        Get
            Return stcCurrentPONumber.PONumber
        End Get
        Set(ByVal Value As String)
            stcCurrentPONumber.PONumber = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return stcCurrentPONumber.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentPONumber.Description = Value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return stcCurrentPONumber.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentPONumber.Notes = Value
        End Set
    End Property

#End Region

#Region " Public Methods "

    Public Sub New()
        MyBase.New(TELLERASettings.PONumberTitle, "tellera_CFG_PONumber_Edit")

        'Set the default
        Active = True
    End Sub

    ''' <summary>
    ''' Creates a new record in a group. PONumber stays Nothing, which frmPONumberEdit's
    ''' FormActivated uses to mark the form as changed.
    ''' </summary>
    Public Sub New(ByVal intGroupID As Integer)
        Me.New()
        GroupID = intGroupID
    End Sub

    Public Overrides Sub Load(ByVal intID As Integer)
        Load(intID.ToString())
    End Sub

    Public Overloads Sub Load(ByVal strPONumber As String)
        Load(0, strPONumber)
    End Sub

    ''' <summary>
    ''' If no row comes back, the values and strOriginalPONumber keep whatever they held before, and
    ''' Columns is still refreshed from the schema.
    ''' </summary>
    Public Overloads Sub Load(ByVal intGroupID As Integer, ByVal strPONumber As String)
        Dim paramColl As SqlClient.SqlParameterCollection
        Dim drReader As DataTableReader

        ' Setup the Data Access object
        dac = New DataAccessComponent
        paramColl = dac.ParameterCollection

        With paramColl

            .Add("@EditType", SqlDbType.Int).Value = EditType.Read
            .Add("@GroupID", SqlDbType.Int).Value = intGroupID
            .Add("@OriginalPONumber", SqlDbType.NVarChar).Value = strPONumber

        End With

        'Call the Load Procedure
        drReader = dac.ExecuteReader(StoredProcedure, paramColl)

        'Load columns
        Columns = dac.GetSchemaTable(StoredProcedure, paramColl)


        ' GroupID and the other values are set only when a row is found.
        If drReader.Read Then

            'Our primary key is the PO number, so set it here
            GroupID = intGroupID
            ' Original and current numbers start equal. A later Save is then an edit that finds
            ' the row by @OriginalPONumber and passes any rename in @NewPONumber.
            strOriginalPONumber = CType(drReader("PONumber"), System.String)
            stcCurrentPONumber.PONumber = CType(drReader("PONumber"), System.String)
            ' Nz turns a null Description or Notes into an empty string, so these properties never
            ' hold a database null.
            stcCurrentPONumber.Description = CType(Nz(drReader("Description"), String.Empty), System.String)
            stcCurrentPONumber.Notes = CType(Nz(drReader("Notes"), String.Empty), System.String)


            'Set the Extra properties
            DateAdded = CType(drReader("DateAdded"), System.String)
            AddedBy = CType(drReader("AddedBy"), System.String)
            DateChanged = CType(drReader("DateChanged"), System.String)
            ChangedBy = CType(drReader("ChangedBy"), System.String)
            Active = CType(drReader("Active"), System.Boolean)
            ' Kept so the next Save can send it back for the concurrency check.
            ChangeCounter = CType(drReader("ChangeCounter"), System.Int32)

            'Clean up
            drReader.Close()
        End If

        dac.Dispose()
        dac = Nothing

        paramColl = Nothing

    End Sub

    ''' <summary>
    ''' Returns True after a validated save and reload. When validation fails no database write is
    ''' made, and the function ends without a Return, so it yields False, the Boolean default.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim intEditType As Integer
        Dim paramColl As SqlClient.SqlParameterCollection
        Dim intSuccess As Integer

        'Setup the Data Access object
        dac = New DataAccessComponent(True)
        paramColl = dac.ParameterCollection

        'Make sure the user filled out all of the required fields
        If Validated() Then
            'Set the EditType based on whether the primary key has changed
            If strOriginalPONumber Is Nothing Then
                ' A record that was never loaded is inserted rather than updated.
                intEditType = EditType.Add
            Else
                intEditType = EditType.Edit
            End If

            'Setup the parameter collection for the Data Access call
            With paramColl

                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@GroupID", SqlDbType.Int).Value = GroupID
                ' A new record sends an empty string here, because strOriginalPONumber is Nothing.
                .Add("@OriginalPONumber", SqlDbType.NVarChar).Value = If(strOriginalPONumber, String.Empty)
                .Add("@NewPONumber", SqlDbType.NVarChar).Value = stcCurrentPONumber.PONumber
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentPONumber.Description
                .Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentPONumber.Notes
                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Active
                ' The counter from the last Load lets the procedure refuse the write when the row
                ' changed in the meantime. That refusal arrives as Success = 0.
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

                Dim drReader As DataTableReader

                drReader = dac.ExecuteReader(StoredProcedure, paramColl)

                If drReader.Read Then

                    ' If the procedure returns no row, intSuccess stays 0, which is handled below
                    ' as a conflict.
                    intSuccess = drReader("Success")
                    drReader.Close()

                End If

                ' Clear the PersistConnection property so the database connection will be closed
                DataAccessComponent.PersistConnection = False


            End With

            dac.Dispose()
            dac = Nothing

            paramColl = Nothing

            'Check to see if the update succeeded
            If intSuccess = 0 Then

                'Not valid, set invalid and raise an error
                Invalid = True

                ' Invalid is set before throwing. TELLERAException is passed as the inner
                ' exception.
                Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)

            End If

            ' Reading the saved row back keys the next save on the number as saved and its new
            ' change counter.
            Load(GroupID, stcCurrentPONumber.PONumber)

            Return True
        Else
            ' The validation-failure path: the component is released without any procedure call.
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    Public Overrides Function Delete(ByVal intID As Integer) As Boolean
        Return Delete(intID.ToString)
    End Function

    ''' <summary>
    ''' Like Load, this overload uses group 0.
    ''' </summary>
    Public Overloads Function Delete(ByVal strPONumber As String) As Boolean
        Return Delete(0, strPONumber)
    End Function

    ''' <summary>
    ''' Checks for reservations first, then asks for confirmation, then runs the delete. Returns
    ''' True only when the delete ran; otherwise it returns the Boolean default, False.
    ''' </summary>
    Public Overloads Function Delete(ByVal intGroupID As Integer, ByVal strPONumber As String) As Boolean
        Dim paramColl As SqlClient.SqlParameterCollection

        'Setup the Data Access object
        dac = New DataAccessComponent
        paramColl = dac.ParameterCollection

        'Prepare the error message list
        ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.Delete

        'Make sure this record isn't associated with any records
        DataAccessComponent.PersistConnection = True

        ' Any tblReservation row whose PONumber column matches adds an entry to ErrorList and
        ' blocks the delete. This check does not filter by group.
        CheckForRecords("tblReservation", "PONumber", strPONumber, Name, "Reservation(s)", ErrorList, Nothing)

        If ErrorList.ErrorsExist Then

            ErrorList.Show()

        Else

            ' The procedure runs only when VerifyDelete(Name) returns True.
            If VerifyDelete(Name) Then

                'Setup the parameter collection for the Data Access call
                With paramColl

                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                    .Add("@GroupID", SqlDbType.Int).Value = intGroupID
                    .Add("@OriginalPONumber", SqlDbType.NVarChar).Value = strPONumber

                End With

                'Run the stored procedure, if it fails throw the TELLERAError
                If dac.Execute(StoredProcedure, paramColl) = 0 Then

                    ' The component is disposed before the throw so it is not left open.
                    dac.Dispose()
                    dac = Nothing
                    Throw New System.Exception("Delete operation failed.", TELLERAException)

                Else

                    dac.Dispose()
                    dac = Nothing

                    paramColl = Nothing

                    Return True

                End If

            End If
        End If

        ' Reached when reservations exist or confirmation is refused. dac is still set at that
        ' point, so it is disposed here.
        If dac IsNot Nothing Then
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Needs Columns to be filled first. It validates each known column against the schema's
    ''' AllowDBNull and ColumnSize values. The base result is ignored. Returns True only when
    ''' ErrorList holds no errors; otherwise it shows the list and returns False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()

        ' Iterate through the column collection to ValidateFields
        For Each drColumn As DataRow In Columns.Rows

            With drColumn

                Select Case .Item("ColumnName").ToString()

                    Case "PONumber"

                        ValidateFieldString(stcCurrentPONumber.PONumber, _
                                            TELLERASettings.PONumberTitle, _
                                            Not .Item("AllowDBNull"), _
                                            .Item("ColumnSize"), _
                                            ErrorList)

                        ' Example: renaming "A100" to "A200" in group 5 checks tblPONumber for
                        ' "A200" where GroupID = 5, while saving "A100" unchanged skips the check.
                        ' VB treats Nothing as an empty string here, so a new record with an empty
                        ' number also skips it.
                        If stcCurrentPONumber.PONumber <> strOriginalPONumber Then

                            'Check for duplicates
                            CheckForDuplicates("tblPONumber", _
                                               "PONumber", _
                                               stcCurrentPONumber.PONumber, _
                                               "PONumber", _
                                               Nothing, _
                                               ErrorList, "GroupID = " & GroupID)
                        End If

                    Case "Description"

                        ValidateFieldString(stcCurrentPONumber.Description, _
                                            "Description", _
                                            Not .Item("AllowDBNull"), _
                                            .Item("ColumnSize"), _
                                            ErrorList)

                    Case "Notes"

                        ValidateFieldString(stcCurrentPONumber.Notes, _
                                            "Notes", _
                                            Not .Item("AllowDBNull"), _
                                            .Item("ColumnSize"), _
                                            ErrorList)


                End Select
                ' Runs for every schema column, including those with no case above.
                SetSelectedField(.Item("ColumnName"))

            End With
        Next


        ' Make sure there are no errors
        If ErrorList.ErrorsExist Then

            ErrorList.Show()

        Else

            Return True

        End If


    End Function

    ''' <summary>
    ''' Fetches the schema only when Columns is still Nothing. It uses a local component that
    ''' shadows the field, so the field is left untouched.
    ''' </summary>
    Protected Overrides Sub SetColumns()
        If Columns Is Nothing Then
            Dim dac As DataAccessComponent
            Dim paramColl As SqlClient.SqlParameterCollection
            Dim drReader As DataTableReader

            'Setup the Data Access object
            dac = New DataAccessComponent
            paramColl = dac.ParameterCollection

            'Get the column information
            With paramColl
                .Add("@EditType", SqlDbType.Int).Value = EditType.Read
                .Add("@GroupID", SqlDbType.Int).Value = GroupID
                ' An empty number is passed only so the read returns the schema; no record needs
                ' to match.
                .Add("@OriginalPONumber", SqlDbType.NVarChar).Value = String.Empty
            End With

            'Call the Load Procedure
            drReader = dac.ExecuteReader(StoredProcedure, paramColl)

            'Load columns
            Columns = dac.GetSchemaTable(StoredProcedure, paramColl)

            drReader.Close()

            dac.Dispose()
            dac = Nothing

            paramColl = Nothing
        End If

    End Sub

#End Region
End Class
