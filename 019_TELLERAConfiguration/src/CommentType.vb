' Manages one comment-type record through a single edit procedure selected by @EditType, carrying
' note and display flags alongside the description. Load reads the row and the Columns schema and
' turns null DefaultNote and WebDescription values into empty strings. Validated checks the
' description, the default note and the web description against that schema before Save adds or
' changes the row. Save then uses the returned counter or success flag to detect failure. Delete
' is blocked while rows in tblTickler still reference the type; otherwise it asks the user before
' running the procedure.
Option Explicit On
Imports TELLERA.Common.Constants
Public Class CommentType
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Private Variables / Objects "
    Private stcCurrentCommentType As stcCommentType
    Private dac As Common.DataAccessComponent
#End Region

#Region " Properties "
    Public Property Description() As String
        Get
            Return stcCurrentCommentType.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentCommentType.Description = Value
        End Set
    End Property

    Public Property Internal() As Boolean
        Get
            Return stcCurrentCommentType.Internal
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCommentType.Internal = Value
        End Set
    End Property

    Public Property DefaultNote() As String
        Get
            Return stcCurrentCommentType.DefaultNote
        End Get
        Set(ByVal Value As String)
            stcCurrentCommentType.DefaultNote = Value
        End Set
    End Property

    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentCommentType.DisplayOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCommentType.DisplayOnWeb = Value
        End Set
    End Property

    Public Property ConfirmationFooter() As Boolean
        Get
            Return stcCurrentCommentType.ConfirmationFooter
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCommentType.ConfirmationFooter = Value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return stcCurrentCommentType.Editable
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCommentType.Editable = Value
        End Set
    End Property

    ''' <summary>
    ''' Held in its own backing field outside the structure; Load stores an empty string here when
    ''' the column is null.
    ''' </summary>
    Public Property WebDescription() As String
#End Region

#Region " Initialization "
    Public Sub New()
        MyBase.New("Comment Type", "tellera_CFG_CommentType_Edit")
        ' New comment types start editable and active; the other flags keep the Boolean default
        ' False until set or loaded.
        stcCurrentCommentType.Editable = True
        Active = True
    End Sub
#End Region

#Region " Public "
    ''' <summary>
    ''' When the ID matches no row, the fields keep their current values, while Columns is still
    ''' refreshed from the schema.
    ''' </summary>
    Public Overrides Sub Load(ByVal intCommentTypeID As Integer)
        dac = New Common.DataAccessComponent
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        cmmParams.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        cmmParams.Add("@ID", SqlDbType.Int).Value = intCommentTypeID
        Dim sdrReader As DataTableReader = dac.ExecuteReader(StoredProcedure, cmmParams)
        Columns = dac.GetSchemaTable(StoredProcedure, cmmParams)
        If sdrReader.Read Then
            ID = CInt(sdrReader("ID"))
            stcCurrentCommentType.Description = CStr(sdrReader("Description"))
            stcCurrentCommentType.Internal = CBool(sdrReader("Internal"))
            DateAdded = CStr(sdrReader("DateAdded"))
            AddedBy = CStr(sdrReader("AddedBy"))
            DateChanged = CStr(sdrReader("DateChanged"))
            ChangedBy = CStr(sdrReader("ChangedBy"))
            Active = CBool(sdrReader("Active"))
            ' Nz substitutes String.Empty for a database null, so CStr does not fail; the other
            ' columns are converted directly and raise an exception if null.
            stcCurrentCommentType.DefaultNote = CStr(Common.Globals.Functions.Nz(sdrReader("DefaultNote"), String.Empty))
            stcCurrentCommentType.DisplayOnWeb = CBool(sdrReader("DisplayOnWeb"))
            stcCurrentCommentType.ConfirmationFooter = CBool(sdrReader("ConfirmationFooter"))
            stcCurrentCommentType.Editable = CBool(sdrReader("Editable"))
            WebDescription = CStr(Common.Globals.Functions.Nz(sdrReader("WebDescription"), String.Empty))
            ChangeCounter = CInt(sdrReader("ChangeCounter"))
        End If
        sdrReader.Close()
        dac.Dispose()
        dac = Nothing
        cmmParams = Nothing
        sdrReader = Nothing
    End Sub

    ''' <summary>
    ''' Returns True after a stored add or change and False when validation fails. A zero success
    ''' result raises an exception, after the component has been disposed.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        dac = New Common.DataAccessComponent(True)
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim sdrReader As DataTableReader
        Dim intEditType, intSuccess As Integer
        If Validated() Then
            If ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Change
            End If
            cmmParams.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmmParams.Add("@ID", SqlDbType.Int).Value = ID
            cmmParams.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCommentType.Description
            cmmParams.Add("@Internal", SqlDbType.Int).Value = stcCurrentCommentType.Internal
            cmmParams.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            cmmParams.Add("@Active", SqlDbType.Bit).Value = Active
            ' After a Load that found nulls, DefaultNote and WebDescription go back as empty
            ' strings rather than nulls.
            cmmParams.Add("@DefaultNote", SqlDbType.NVarChar).Value = stcCurrentCommentType.DefaultNote
            cmmParams.Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentCommentType.DisplayOnWeb
            cmmParams.Add("@ConfirmationFooter", SqlDbType.Bit).Value = stcCurrentCommentType.ConfirmationFooter
            cmmParams.Add("@Editable", SqlDbType.Bit).Value = stcCurrentCommentType.Editable
            cmmParams.Add("@WebDescription", SqlDbType.NVarChar).Value = WebDescription
            cmmParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            sdrReader = dac.ExecuteReader(StoredProcedure, cmmParams)
            If intEditType = EditType.Add Then
                If sdrReader.Read() Then
                    ID = CInt(sdrReader("NextCounter"))
                    sdrReader.Close()
                    ' CInt of True is -1, so a new ID of 15 gives -1, while an ID of 0 gives 0 and
                    ' triggers the exception below.
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If sdrReader.Read Then
                    intSuccess = CInt(sdrReader("Success"))
                    sdrReader.Close()
                End If
            End If
            ' Released before the result is judged, so the exception path does not leave the
            ' component open.
            dac.Dispose()
            dac = Nothing
            cmmParams = Nothing
            sdrReader = Nothing
            ' A missing result row also leaves intSuccess at 0 and is treated the same as a
            ' refused change.
            If intSuccess = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            Else
                Return True
            End If
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the procedure reports affected rows. It returns False when comments
    ''' still use the type or the user declines the confirmation, and throws when no rows are
    ''' affected.
    ''' </summary>
    Public Overrides Function Delete(ByVal intCommentTypeID As Integer) As Boolean
        dac = New Common.DataAccessComponent(True)
        Dim cmmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        ' Sets the error list type before the reference check adds to the list.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.BeforeDelete
        ' Reports to ErrorList any tblTickler row whose TicklerTypeID equals this ID; such an
        ' entry blocks the delete below.
        Common.Globals.Functions.CheckForRecords("tblTickler", "TicklerTypeID", CStr(intCommentTypeID), Name,
            "Comment(s)", ErrorList)
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            If Common.Globals.Messages.VerifyDelete(Name) Then
                cmmParams.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                cmmParams.Add("@ID", SqlDbType.Int).Value = intCommentTypeID
                ' The row count is kept so the component can be released before the result is
                ' judged.
                Dim intRowsAffected As Integer = dac.Execute(StoredProcedure, cmmParams)
                dac.Dispose()
                dac = Nothing
                If intRowsAffected = 0 Then
                    Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
                Else
                    Return True
                End If
            End If
        End If
        ' Reached only on the blocked and declined paths, where the component is still open; on
        ' the other paths it was already disposed before the Return or Throw.
        If dac IsNot Nothing Then
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Checks the three text columns against the schema's nullability and size; errors for the
    ''' DefaultNote column are labelled "Comment". Returns True only when ErrorList is empty;
    ''' otherwise it shows the list and returns False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()
        With Me
            For Each rowColumn As DataRow In Columns.Rows
                Select Case rowColumn("ColumnName").ToString
                    Case "Description"
                        Common.Globals.Functions.ValidateFieldString(.stcCurrentCommentType.Description, "Description", Not rowColumn("AllowDBNull"),
                            rowColumn("ColumnSize"), .ErrorList)
                        ' Only rows with Tickler = 0 take part in the duplicate search, so a
                        ' description may repeat among rows of tblTicklerType whose Tickler value
                        ' is not 0.
                        Common.Globals.Functions.CheckForDuplicates("tblTicklerType", "Description",
                            .stcCurrentCommentType.Description, "ID", .ID.ToString, .ErrorList, "Tickler = 0")
                    Case "DefaultNote"
                        Common.Globals.Functions.ValidateFieldString(.stcCurrentCommentType.DefaultNote, "Comment", Not rowColumn("AllowDBNull"),
                            rowColumn("ColumnSize"), .ErrorList)
                    Case "WebDescription"
                        Common.Globals.Functions.ValidateFieldString(.WebDescription, "Web Description", Not rowColumn("AllowDBNull"),
                            rowColumn("ColumnSize"), .ErrorList)
                End Select
                ' Runs for each schema column, including those with no Case above.
                .SetSelectedField(CStr(rowColumn("ColumnName")))
            Next
        End With
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function
#End Region

#Region " Structures "
    Private Structure stcCommentType
        Dim Description As String
        Dim Internal As Boolean
        Dim DefaultNote As String
        Dim DisplayOnWeb As Boolean
        Dim ConfirmationFooter As Boolean
        Dim Editable As Boolean
    End Structure
#End Region

End Class
