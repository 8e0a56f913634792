' Loads, saves and deletes one Word merge document record through a single stored procedure,
' choosing the operation with the @EditType parameter. Load fills the properties and stores the
' procedure's column schema in Columns. Validated walks that schema to check field sizes and
' required values. Save first reads any newly chosen file from StoredFilePath into StoredFile,
' then sends every field. Delete asks the user to confirm unless told to force it.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class WordMergeDocument
    Inherits BaseObjects.TELLERAObject

    ''' <summary>
    ''' Each of Load, Save and Delete creates this component fresh and disposes and clears it before
    ''' returning normally, so it carries nothing between calls.
    ''' </summary>
    Dim dac As DataAccessComponent

    ''' <summary>
    ''' Description
    ''' </summary>
    Public Property Description As String

    ''' <summary>
    ''' Represents the document stored in the database as a VarBinary element
    ''' </summary>
    Public Property StoredFile As Byte()


    ''' <summary>
    ''' Represents the path of the file to be stored
    ''' </summary>
    Public Property StoredFilePath() As String

    ''' <summary>
    ''' FileName
    ''' </summary>
    Public Property FileName As String

    ''' <summary>
    ''' Default Word Merge Document Attachment Type associated with this document (i.e. Source print documents)
    ''' </summary>
    Public Property DefaultAttachmentType As Integer

    Public Sub New()
        MyBase.New("Word Merge Document", "tellera_CFG_WordMergeDocument_Edit")
        ' default active to true
        Me.Active = True
    End Sub

    Public Overrides Sub Load(ByVal intWordMergeDocumentID As Integer)
        Dim cmd As SqlClient.SqlParameterCollection
        Dim dtrSourceprint As DataTableReader

        dac = New DataAccessComponent
        cmd = dac.ParameterCollection

        cmd.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.View
        cmd.Add("@ID", SqlDbType.Int).Value = intWordMergeDocumentID

        dtrSourceprint = dac.ExecuteReader(StoredProcedure, cmd)
        ' The schema saved here gives Validated the column names and sizes it checks against.
        Columns = dac.GetSchemaTable(StoredProcedure, cmd)

        ' When no row matches the ID, the properties keep their current values and no error is
        ' raised.
        If dtrSourceprint.Read Then
            ID = CInt(dtrSourceprint!ID)
            Description = CStr(dtrSourceprint!Description)
            ' Nz turns a null FileName into an empty string; a null StoredFile leaves the current
            ' bytes untouched.
            FileName = CStr(Globals.Functions.Nz(dtrSourceprint!FileName, String.Empty))
            If Not Functions.IsNull(dtrSourceprint!StoredFile) Then
                StoredFile = Functions.GetStoredFile(dtrSourceprint!StoredFile)
            End If
            DefaultAttachmentType = CInt(dtrSourceprint!DefaultAttachmentType)
            Active = CBool(dtrSourceprint!Active)
            DateAdded = CStr(dtrSourceprint!DateAdded)
            AddedBy = CStr(dtrSourceprint!AddedBy)
            DateChanged = CStr(dtrSourceprint!DateChanged)
            ChangedBy = CStr(dtrSourceprint!ChangedBy)
            ChangeCounter = CInt(dtrSourceprint!ChangeCounter)
        End If

        dtrSourceprint.Close()

        dac.Dispose()
        dac = Nothing
        cmd = Nothing
        dtrSourceprint = Nothing
    End Sub
    Public Overrides Function Save() As Boolean
        Dim cmd As SqlClient.SqlParameterCollection
        Dim intEditType As Integer
        Dim success As Integer
        Dim dtrSourceprint As DataTableReader

        dac = New DataAccessComponent(True)
        cmd = dac.ParameterCollection()

        ' When validation fails, nothing is sent and the function falls through to its end,
        ' returning the Boolean default False.
        If Validated() Then
            ' determine whether insert or update
            If ID = 0 Then
                intEditType = Constants.EditType.Add
            Else
                intEditType = Constants.EditType.Edit
            End If

            ' Check if the sourceprint has a new stored file
            If Not StoredFilePath Is Nothing AndAlso StoredFilePath.Length <> 0 Then
                ' This replaces the bytes in memory; with no path set, the StoredFile already held
                ' is resent unchanged.
                StoredFile = My.Computer.FileSystem.ReadAllBytes(StoredFilePath)
            End If

            cmd.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmd.Add("@ID", SqlDbType.Int).Value = ID
            cmd.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Add("@FileName", SqlDbType.NVarChar).Value = FileName
            cmd.Add("@StoredFile", SqlDbType.VarBinary).Value = StoredFile
            cmd.Add("@DefaultAttachmentType", SqlDbType.Int).Value = DefaultAttachmentType
            cmd.Add("@Active", SqlDbType.Bit).Value = Active
            cmd.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ' The counter read by Load lets the procedure detect an edit by another user, which it
            ' reports as Success = 0.
            cmd.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            dtrSourceprint = dac.ExecuteReader(StoredProcedure, cmd)

            If intEditType = Constants.EditType.Add Then
                If dtrSourceprint.Read Then
                    ' On add the procedure returns the new key as NextCounter. VB converts True to
                    ' -1, so NextCounter 15 gives CInt(True) = -1, which is nonzero and counts as
                    ' success, while an ID of 0 gives 0.
                    ID = CInt(dtrSourceprint!NextCounter)
                    dtrSourceprint.Close()
                    success = CInt(ID > 0)
                End If
            Else
                If dtrSourceprint.Read Then
                    success = CInt(dtrSourceprint!Success)
                    dtrSourceprint.Close()
                End If
            End If

            dac.Dispose()
            dac = Nothing
            cmd = Nothing
            dtrSourceprint = Nothing
            ' If the reader returned no row, success is still 0, so this reports a conflict as
            ' well.
            If success = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If
            Return True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function
    Public Overrides Function Delete(ByVal intWordMergeDocumentID As Integer) As Boolean
        ' The single-argument overload always asks the user to confirm first.
        Return Delete(intWordMergeDocumentID, False)
    End Function

    Public Overloads Function Delete(ByVal intWordMergeDocumentID As Integer, ByVal blnForceDelete As Boolean) As Boolean
        Dim cmd As SqlClient.SqlParameterCollection
        Dim success As Integer

        dac = New DataAccessComponent(True)
        cmd = dac.ParameterCollection()

        If blnForceDelete OrElse Messages.VerifyDelete(Name) Then
            cmd.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
            cmd.Add("@ID", SqlDbType.Int).Value = intWordMergeDocumentID

            success = dac.Execute(Me.StoredProcedure, cmd)
            ' A zero result from Execute counts as a failed delete.
            If success = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            Else
                ' object was successfully deleted, now clean up
                dac.Dispose()
                dac = Nothing
                cmd = Nothing
                Return True
            End If
        Else
            ' The user declined, so nothing is deleted and the function returns the Boolean
            ' default False.
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Public Overloads Overrides Function Validated() As Boolean
        ' The base result is discarded; only ErrorList decides what this override returns.
        MyBase.Validated()
        For Each row As DataRow In Columns.Rows
            Select Case row("ColumnName").ToString
                Case "Description"
                    Functions.ValidateFieldString(Description, "Description", True, CInt(row("ColumnSize")), ErrorList)

                Case "StoredFile"
                    ' Only a new record must supply a file; an existing one may keep its stored
                    ' bytes. In VB a Nothing path also equals String.Empty here.
                    If ID = 0 AndAlso StoredFilePath = String.Empty Then
                        ErrorList.Add("Word Merge Document is required.")
                    End If
                Case "DefaultAttachmentType"
                    Functions.ValidateFieldComboBox(DefaultAttachmentType, "Default Attachment Type", ErrorList)
            End Select
            SetSelectedField(CStr(row("ColumnName")))
        Next row

        ' When errors exist, the list is shown and the function returns the Boolean default False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function
End Class
