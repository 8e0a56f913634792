''' <summary>
''' Abstract base for record objects that are loaded, saved and deleted through one edit stored
''' procedure. It holds shared audit fields, the procedure name and an error list that validation
''' fills. Validated clears the error state, sets dialog-box reporting and calls SetColumns, which
''' fetches the procedure's column schema once and caches it in Columns. Subclasses can extend
''' Validated and call SetSelectedField after logging each error, so the first failing field is
''' remembered for focus.
''' </summary>
Public MustInherit Class TELLERAObject
    'Supporting Data
    Private dtbColumns As DataTable

    Private blnInvalid As Boolean               'Used for displaying a class that is invalid
    Private strSelectedFieldName As String      'Holds the fieldname of the selected control that should receive focus
    Private strEditStoredProcedure As String
    Private strObjectName As String
    Private objErrorList As TELLERA.Common.Globals.ErrorList
    ''' <summary>
    ''' True once a field name has been recorded during the current validation; it stops later
    ''' errors from replacing the first field.
    ''' </summary>
    Private blnFieldFilled As Boolean

    Private intID As Integer
    Private strDateAdded As String
    Private strAddedBy As String
    Private strDateChanged As String
    Private strChangedBy As String
    Private blnActive As Boolean
    Private intChangeCounter As Integer

    Public Property Invalid() As Boolean
        Get
            Return Me.blnInvalid
        End Get
        Set(value As Boolean)
            Me.blnInvalid = value
        End Set
    End Property
    Public Property SelectedFieldName() As String
        Get
            Return Me.strSelectedFieldName
        End Get
        Set(value As String)
            Me.strSelectedFieldName = value
        End Set
    End Property
    ''' <summary>
    ''' Name of the edit procedure given to the constructor; SetColumns runs it to read the column
    ''' schema.
    ''' </summary>
    Protected ReadOnly Property StoredProcedure() As String
        Get
            Return Me.strEditStoredProcedure
        End Get
    End Property
    Protected Property Name() As String
        Get
            Return Me.strObjectName
        End Get
        Set(value As String)
            Me.strObjectName = value
        End Set
    End Property

    'Supporting Data
    Public Property ID As Integer
        Get
            Return Me.intID
        End Get
        Set(value As Integer)
            Me.intID = value
        End Set
    End Property
    Public Property DateAdded As String
        Get
            Return Me.strDateAdded
        End Get
        Set(value As String)
            Me.strDateAdded = value
        End Set
    End Property
    Public Property AddedBy As String
        Get
            Return Me.strAddedBy
        End Get
        Set(value As String)
            Me.strAddedBy = value
        End Set
    End Property
    Public Property DateChanged As String
        Get
            Return Me.strDateChanged
        End Get
        Set(value As String)
            Me.strDateChanged = value
        End Set
    End Property
    Public Property ChangedBy As String
        Get
            Return Me.strChangedBy
        End Get
        Set(value As String)
            Me.strChangedBy = value
        End Set
    End Property
    Public Property Active As Boolean
        Get
            Return Me.blnActive
        End Get
        Set(value As Boolean)
            Me.blnActive = value
        End Set
    End Property
    Public Property ChangeCounter As Integer
        Get
            Return Me.intChangeCounter
        End Get
        Set(value As Integer)
            Me.intChangeCounter = value
        End Set
    End Property
    ''' <summary>
    ''' Cached result set schema; while it is Nothing, SetColumns queries the database, and
    ''' assigning a table here skips that query.
    ''' </summary>
    Public Property Columns As DataTable
        Get
            Return Me.dtbColumns
        End Get
        Set(value As DataTable)
            Me.dtbColumns = value
        End Set
    End Property
    Public ReadOnly Property ErrorList As TELLERA.Common.Globals.ErrorList
        Get
            Return Me.objErrorList
        End Get
    End Property

    ''' <summary>
    ''' Each subclass supplies its own load, save and delete logic.
    ''' </summary>
    Public MustOverride Sub Load(intID As Integer)
    Public MustOverride Function Save() As Boolean
    Public MustOverride Function Delete(intID As Integer) As Boolean

    ''' <summary>
    ''' Stores the name and edit procedure and creates the error list, so ErrorList is never Nothing
    ''' after construction.
    ''' </summary>
    Public Sub New(strName As String, _
                   strStoredProcedureName As String)
        Me.strObjectName = strName
        Me.strEditStoredProcedure = strStoredProcedureName
        Me.objErrorList = New TELLERA.Common.Globals.ErrorList
    End Sub

    ''' <summary>
    ''' Only takes effect when errors already exist and no field has been recorded yet. So the call
    ''' must come after the error is added, and the first failing field wins. An empty
    ''' SelectedFieldName also resets the flag.
    ''' </summary>
    Protected Sub SetSelectedField(strFieldName As String)
        'Sets the fieldname of the selected control that should receive the focus when validation is complete
        If Me.strSelectedFieldName = String.Empty Then Me.blnFieldFilled = False
        If Not Me.blnFieldFilled AndAlso Me.objErrorList.ErrorsExist Then
            Me.strSelectedFieldName = strFieldName
            Me.blnFieldFilled = True
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the error list is empty after SetColumns; an override can add its own
    ''' checks and errors.
    ''' </summary>
    Public Overridable Function Validated() As Boolean
        'Package up a list of errors and rules validations
        Me.strSelectedFieldName = String.Empty
        Me.blnFieldFilled = False
        Me.objErrorList.Errors.Clear()
        Me.objErrorList.ErrorType = Globals.ErrorList.Type.DialogBox

        'Check for Invalid columns
        SetColumns()
        Return Not Me.objErrorList.ErrorsExist
    End Function
    ''' <summary>
    ''' Runs only while Columns is Nothing, so the database is queried at most once per object
    ''' unless Columns is cleared.
    ''' </summary>
    Protected Overridable Sub SetColumns()
        'Get the columns from the stored procedure for populating class variables
        Dim objDataAccess As DataAccessComponent
        Dim dtrReader As DataTableReader
        Dim objParameters As SqlClient.SqlParameterCollection

        If Me.Columns Is Nothing Then
            objDataAccess = New DataAccessComponent
            objParameters = objDataAccess.ParameterCollection
            ' The procedure is called in Add mode with ID -9999, and its schema is then stored.
            objParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
            objParameters.Add("@ID", SqlDbType.Int).Value = -9999
            Try
                dtrReader = objDataAccess.ExecuteReader(Me.strEditStoredProcedure, objParameters)

                Me.dtbColumns = objDataAccess.GetSchemaTable(Me.strEditStoredProcedure, objParameters)
            Finally
                If dtrReader IsNot Nothing Then dtrReader.Close()
                objDataAccess.Dispose()
            End Try

            objDataAccess = Nothing
            objParameters = Nothing
        End If
    End Sub
End Class
