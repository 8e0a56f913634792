' Loads, validates, saves and deletes one attachment record through a single stored procedure,
' with an @EditType parameter choosing whether it returns, adds, updates or deletes the row. Load
' fills the fields and also fetches the procedure's column schema into Columns, which Validated
' then reads for column sizes and nullability. Save runs Validated first, reads a file from disk
' into StoredFile when a path was set, and sends every field plus ChangeCounter. A zero success
' result from the procedure becomes an exception. Each method creates its own data access
' component and disposes it before returning.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class Attachment : Inherits TELLERAObject
    ''' <summary>
    ''' Record fields held together. NewStoredFilePath is not sent as a column; it is only a disk
    ''' path that Save reads into StoredFile.
    ''' </summary>
    Private Structure stcAttachment
        Dim ParentTypeID As Constants.ParentType
        Dim ParentID As Integer
        Dim Description As String
        Dim Notes As String
        Dim StoredFile() As Byte
        Dim NewStoredFilePath As String
        Dim FileName As String
    End Structure

    ''' <summary>
    ''' A structure field rather than a local copy, so the property setters below write straight
    ''' into the stored values.
    ''' </summary>
    Private stcCurrentAttachment As New stcAttachment
    ''' <summary>
    ''' Shared by Load, Save and Delete, but each call creates a new instance and disposes it before
    ''' leaving, so nothing stays open between calls.
    ''' </summary>
    Private dac As Common.DataAccessComponent
    Private _AttachmentTypeID As Integer
    Private _DisplayOnWeb As Boolean
    Private _AllowWebDelete As Boolean

    Public Property ParentTypeID() As Constants.ParentType
        Get
            Return stcCurrentAttachment.ParentTypeID
        End Get
        Set(ByVal Value As Constants.ParentType)
            stcCurrentAttachment.ParentTypeID = Value
        End Set
    End Property

    Public Property ParentID() As Integer
        Get
            Return stcCurrentAttachment.ParentID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentAttachment.ParentID = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return stcCurrentAttachment.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentAttachment.Description = Value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return stcCurrentAttachment.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentAttachment.Notes = Value
        End Set
    End Property

    Public Property StoredFile() As Byte()
        Get
            Return stcCurrentAttachment.StoredFile
        End Get
        Set(ByVal Value() As Byte)
            stcCurrentAttachment.StoredFile = Value
        End Set
    End Property

    ''' <summary>
    ''' Maps to NewStoredFilePath, not to the stored bytes. Setting it only takes effect when Save
    ''' runs.
    ''' </summary>
    Public Property StoredFilePath() As String
        Get
            Return stcCurrentAttachment.NewStoredFilePath
        End Get
        Set(ByVal Value As String)
            stcCurrentAttachment.NewStoredFilePath = Value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return stcCurrentAttachment.FileName
        End Get
        Set(ByVal Value As String)
            stcCurrentAttachment.FileName = Value
        End Set
    End Property

    Public Property AttachmentTypeID() As Integer
        Get
            Return _AttachmentTypeID
        End Get
        Set(ByVal Value As Integer)
            _AttachmentTypeID = Value
        End Set
    End Property

    Public Property DisplayOnWeb() As Boolean
        Get
            Return _DisplayOnWeb
        End Get
        Set(ByVal Value As Boolean)
            _DisplayOnWeb = Value
        End Set
    End Property

    Public Property AllowWebDelete() As Boolean
        Get
            Return _AllowWebDelete
        End Get
        Set(ByVal Value As Boolean)
            _AllowWebDelete = Value
        End Set
    End Property

    Public Sub New()
        ' Gives the base class a name and a stored procedure name. Load, Save and Delete all
        ' execute StoredProcedure, and @EditType selects the action.
        MyBase.New("Attachment", "tellera_RES_Attachment_Edit")
    End Sub

    ''' <summary>
    ''' ID stays 0 here, so the first Save takes the Add branch for this parent.
    ''' </summary>
    Public Sub New(ByVal intParentType As Constants.ParentType, ByVal intParentID As Integer)
        Me.New()
        stcCurrentAttachment.ParentTypeID = intParentType
        stcCurrentAttachment.ParentID = intParentID
    End Sub

    Public Overrides Sub Load(ByVal intAttachmentID As Integer)
        Dim DataTableReader As DataTableReader
        Dim Params As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent
        Params = dac.ParameterCollection()
        ' GetValues asks the procedure to return the record with this ID.
        Params.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.GetValues
        Params.Add("@ID", SqlDbType.Int).Value = intAttachmentID
        DataTableReader = dac.ExecuteReader(StoredProcedure, Params)
        ' The procedure runs a second time to get its schema. Validated depends on Columns, so an
        ' object that was never loaded has no column rules to check.
        Columns = dac.GetSchemaTable(StoredProcedure, Params)

        ' If no row comes back, the fields keep their previous values and no error is raised.
        If DataTableReader.Read() Then
            ID = CType(DataTableReader.Item("ID"), Integer)
            stcCurrentAttachment.ParentTypeID = CType(DataTableReader.Item("ParentTypeID"), Constants.ParentType)
            stcCurrentAttachment.ParentID = CType(DataTableReader.Item("ParentID"), Integer)
            stcCurrentAttachment.Description = CType(DataTableReader.Item("Description"), String)
            ' Nz turns a database null into an empty string, so FileName and Notes are never
            ' Nothing after a load. Description is cast directly.
            stcCurrentAttachment.FileName = CType(Nz(DataTableReader.Item("FileName"), String.Empty), String)
            stcCurrentAttachment.Notes = CType(Nz(DataTableReader.Item("Notes"), String.Empty), String)
            ' When StoredFile is null, the array keeps its earlier value, which is Nothing on a
            ' fresh object.
            If Not IsNull(DataTableReader.Item("StoredFile")) Then
                stcCurrentAttachment.StoredFile = GetStoredFile(DataTableReader.Item("StoredFile"))
                ValidateFileAttachment(stcCurrentAttachment.StoredFile)
            End If
            AttachmentTypeID = CType(DataTableReader.Item("AttachmentTypeID"), Integer)
            DisplayOnWeb = CType(DataTableReader.Item("DisplayOnWeb"), Boolean)
            AllowWebDelete = CType(DataTableReader.Item("AllowWebDelete"), Boolean)
            DateAdded = CType(DataTableReader.Item("DateAdded"), String)
            AddedBy = CType(DataTableReader.Item("AddedBy"), String)
            DateChanged = CType(DataTableReader.Item("DateChanged"), String)
            ChangedBy = CType(DataTableReader.Item("ChangedBy"), String)
            ' ChangeCounter is kept so Save can send it back. The procedure uses it to report a
            ' conflicting edit.
            ChangeCounter = CType(DataTableReader.Item("ChangeCounter"), Integer)
        End If
        DataTableReader.Close()

        dac.Dispose()
        dac = Nothing
        Params = Nothing
        DataTableReader = Nothing
    End Sub

    Public Overrides Function Save() As Boolean
        Dim DataTableReader As DataTableReader
        Dim Params As SqlClient.SqlParameterCollection
        Dim intSuccess As Integer
        Dim intEditType As Integer

        dac = New Common.DataAccessComponent(True)

        Params = dac.ParameterCollection()

        ' If validation fails, the Else branch only disposes, and the function returns the default
        ' False.
        If Validated() Then
            If ID = 0 Then
                'save a new record
                intEditType = Constants.EditType.Add
            Else
                'update an existing record
                intEditType = Constants.EditType.Update
            End If

            'read the attachment from the file and set StoredFile
            If Not String.IsNullOrEmpty(stcCurrentAttachment.NewStoredFilePath) Then
                ' A new path replaces the bytes with the file's contents. Without a path, the
                ' bytes from Load are sent again, so an update keeps the existing file.
                stcCurrentAttachment.StoredFile = My.Computer.FileSystem.ReadAllBytes(stcCurrentAttachment.NewStoredFilePath)
            End If

            Params.Add("@EditType", SqlDbType.Int).Value = intEditType
            Params.Add("@ID", SqlDbType.Int).Value = ID
            Params.Add("@ParentTypeID", SqlDbType.Int).Value = stcCurrentAttachment.ParentTypeID
            Params.Add("@ParentID", SqlDbType.Int).Value = stcCurrentAttachment.ParentID
            Params.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentAttachment.Description
            Params.Add("@FileName", SqlDbType.NVarChar).Value = stcCurrentAttachment.FileName
            Params.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentAttachment.Notes
            Params.Add("@StoredFile", SqlDbType.VarBinary).Value = stcCurrentAttachment.StoredFile
            Params.Add("@AttachmentTypeID", SqlDbType.Int).Value = AttachmentTypeID
            Params.Add("@DisplayOnWeb", SqlDbType.Bit).Value = DisplayOnWeb
            Params.Add("@AllowWebDelete", SqlDbType.Bit).Value = AllowWebDelete
            Params.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            ' With a stale counter the procedure is expected to return Success 0, which leads to
            ' the exception below.
            Params.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            DataTableReader = dac.ExecuteReader(StoredProcedure, Params)

            ' Add returns the new key in NextCounter. Update returns a Success column instead.
            If intEditType = Constants.EditType.Add Then
                If DataTableReader.Read() Then
                    ID = CType(DataTableReader.Item("NextCounter"), Integer)
                    DataTableReader.Close()
                    ' A Boolean converts to -1 for True and 0 for False, so ID 57 gives -1 and any
                    ' nonzero value counts as success.
                    intSuccess = CType(ID > 0, Integer)
                End If
            Else
                If DataTableReader.Read() Then
                    intSuccess = CType(DataTableReader.Item("Success"), Integer)
                    DataTableReader.Close()
                End If
            End If

            dac.Dispose()
            dac = Nothing
            Params = Nothing
            DataTableReader = Nothing

            ' intSuccess also stays 0 when the reader returns no row. That case is reported the
            ' same way as a conflicting change.
            If intSuccess = 0 Then
                'Attempt to save record failed.
                Invalid = True
                ' Invalid is set before the throw, so callers catching this exception see the
                ' object flagged.
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If

            Return True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Public Overrides Function Delete(ByVal intAttachmentID As Integer) As Boolean
        ' The plain overload always asks the user to confirm before deleting.
        Return Delete(intAttachmentID, False)
    End Function

    Public Overloads Function Delete(ByVal intAttachmentID As Integer, ByVal blnForceDelete As Boolean) As Boolean
        Dim Params As SqlClient.SqlParameterCollection
        Dim intSuccess As Integer

        dac = New Common.DataAccessComponent(True)
        Params = dac.ParameterCollection()

        ' OrElse short-circuits, so a forced delete never shows the confirmation prompt.
        If blnForceDelete OrElse Common.Globals.Messages.VerifyDelete(Name) Then
            Params.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            Params.Add("@ID", SqlDbType.Int).Value = intAttachmentID
            ' A zero result from Execute is treated as nothing deleted.
            intSuccess = dac.Execute(StoredProcedure, Params)
            If intSuccess = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            Else
                dac.Dispose()
                dac = Nothing
                Params = Nothing
                Return True
            End If
        Else
            ' If the user declines, nothing is executed and the function returns the default
            ' False.
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Public Overrides Function Validated() As Boolean
        Dim oRow As DataRow

        ' Called first for its effects; its return value is ignored.
        MyBase.Validated()

        ' Only the four columns named below get checks, but SetSelectedField is called for every
        ' column in the schema.
        For Each oRow In Columns.Rows
            Select Case oRow("ColumnName").ToString()
                Case "Description"
                    ' Description is required whatever the schema says. Its length limit still
                    ' comes from ColumnSize.
                    ValidateFieldString(stcCurrentAttachment.Description, "Description", True, oRow("ColumnSize"), ErrorList)
                Case "Notes"
                    ' Notes is required only when the column disallows nulls.
                    ValidateFieldString(stcCurrentAttachment.Notes, "Notes", Not oRow("AllowDBNull"), oRow("ColumnSize"), ErrorList)
                Case "StoredFile"
                    ' Only new records must supply a path, since existing ones already have stored
                    ' bytes. VB's = treats Nothing as equal to String.Empty, so an unset path also
                    ' fails here.
                    If ID = 0 AndAlso stcCurrentAttachment.NewStoredFilePath = String.Empty Then
                        ErrorList.Add("Attachment is required.")
                    End If
                Case "AttachmentTypeID"
                    ValidateFieldComboBox(AttachmentTypeID, "Attachment Type", ErrorList)
            End Select
            SetSelectedField(CType(oRow("ColumnName"), String))
        Next oRow

        ' When errors exist, the list is shown and the function returns the default False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function
End Class
