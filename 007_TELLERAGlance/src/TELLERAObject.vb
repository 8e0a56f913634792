' Defines an abstract base for database-backed record objects: it holds the shared audit fields
' (ID, who and when a row was added or changed, active flag, change counter), the name of the
' stored procedure given at construction and a validation error list. Subclasses supply Load, Save
' and Delete and extend Validated. The base Validated clears the error state and selected field,
' then calls SetColumns, which fills Columns once with the result-set schema of the stored
' procedure. SetSelectedField is meant to run after validation has added errors, and it records
' only the first field reported until Validated clears it again.
Imports TELLERA.Common.Constants

Public MustInherit Class TELLERAObject

#Region " Class Member Declarations "
    ''' <summary>
    ''' Schema table from DataTableReader.GetSchemaTable, with one row per result column describing
    ''' its name and data type; it stays Nothing until SetColumns or a caller fills it.
    ''' </summary>
    Private dtbColumns As DataTable
    Private blnInvalid As Boolean
    Private strSelectedFieldName As String '  Name of the field that is selected in a list view or a control gets focus
    ''' <summary>
    ''' Passed to every database call this class makes; set only by the constructor.
    ''' </summary>
    Private strEditStoredProcedure As String
    Private strObjectName As String
    Private objErrorList As Common.Globals.ErrorList
    ''' <summary>
    ''' Latch that keeps SelectedFieldName on the first field recorded; SetSelectedField sets it,
    ''' and Validated or an empty selected name clears it.
    ''' </summary>
    Private blnFieldFilled As Boolean

    ' Database fields
    Private intID As Int32
    ''' <summary>
    ''' Audit dates are held as strings, so any date formatting is left to callers.
    ''' </summary>
    Private strDateAdded As String
    Private strAddedBy As String
    Private strDateChanged As String
    Private strChangedBy As String
    Private blnActive As Boolean
    Private intChangeCounter As Integer
#End Region
#Region " Class Property Declarations "
    Public Property Invalid() As Boolean
        Get
            Invalid = blnInvalid
        End Get
        Set(ByVal Value As Boolean)
            blnInvalid = Value
        End Set
    End Property
    Public Property SelectedFieldName() As String
        Get
            SelectedFieldName = strSelectedFieldName
        End Get
        Set(ByVal Value As String)
            strSelectedFieldName = Value
        End Set
    End Property
    Protected ReadOnly Property StoredProcedure() As String
        ' ** The stored procedure that reads and updates records in the database.
        ' ** It is assigned via the constructor.
        Get
            StoredProcedure = strEditStoredProcedure
        End Get
    End Property
    Protected Property Name() As String
        Get
            Name = strObjectName
        End Get
        Set(ByVal Value As String)
            strObjectName = Value
        End Set
    End Property
    Public Property ID() As Int32
        Get
            ID = intID
        End Get
        Set(ByVal Value As Int32)
            intID = Value
        End Set
    End Property
    Public Property DateAdded() As String
        Get
            DateAdded = strDateAdded
        End Get
        Set(ByVal Value As String)
            strDateAdded = Value
        End Set
    End Property
    Public Property AddedBy() As String
        Get
            AddedBy = strAddedBy
        End Get
        Set(ByVal Value As String)
            strAddedBy = Value
        End Set
    End Property
    Public Property DateChanged() As String
        Get
            DateChanged = strDateChanged
        End Get
        Set(ByVal Value As String)
            strDateChanged = Value
        End Set
    End Property
    Public Property ChangedBy() As String
        Get
            ChangedBy = strChangedBy
        End Get
        Set(ByVal Value As String)
            strChangedBy = Value
        End Set
    End Property
    Public Property Active() As Boolean
        Get
            Return blnActive
        End Get
        Set(ByVal Value As Boolean)
            blnActive = Value
        End Set
    End Property
    Public Property ChangeCounter() As Integer
        Get
            ChangeCounter = intChangeCounter
        End Get
        Set(ByVal Value As Integer)
            intChangeCounter = Value
        End Set
    End Property
    Public Property Columns() As DataTable
        ' ** Columns collection.

        Get
            Columns = dtbColumns
        End Get
        Set(ByVal Value As DataTable)
            dtbColumns = Value
        End Set
    End Property
    Public ReadOnly Property ErrorList() As Common.Globals.ErrorList
        Get
            ' ** List of validation errors.

            ErrorList = objErrorList
        End Get
    End Property
#End Region
#Region " Public Instance Constructors "
    Sub New(ByVal strName As String, ByVal strStoredProcedureName As String)
        ' ** Constructor.

        strObjectName = strName
        strEditStoredProcedure = strStoredProcedureName
        objErrorList = New Common.Globals.ErrorList
    End Sub
#End Region
#Region " Public Instance Methods "
    ' Load record
    Public MustOverride Sub Load(ByVal intID As Int32)

    ' Save record
    Public MustOverride Function Save() As Boolean

    ' Delete record
    Public MustOverride Function Delete(ByVal intID As Int32) As Boolean

    Protected Sub SetSelectedField(ByVal strFieldName As String)
        ' ** Sets the value of SelectedFieldName to the field that's selected.
        ' ** When coding validation on the screen, you call this in the event
        ' ** that gets triggered in the browse list or for indivudal controls
        ' ** when they get focus.

        If strSelectedFieldName = String.Empty Then
            blnFieldFilled = False
        End If
        ' Only the first call while errors exist is recorded: with errors present, calls for
        ' "Name" then "Phone" leave "Name" selected. With an empty error list nothing is recorded.
        If Not blnFieldFilled AndAlso objErrorList.ErrorsExist Then
            strSelectedFieldName = strFieldName
            blnFieldFilled = True
        End If
    End Sub
#End Region
#Region " Public Virtual Methods "
    Public Overridable Function Validated() As Boolean
        ' ** *Override me*
        ' ** Core validation.

        ' ** Clear errors and selected FieldName.
        strSelectedFieldName = String.Empty
        blnFieldFilled = False
        ' Errors from an earlier validation run are dropped and the type is reset to Invalid
        ' before subclasses add new ones.
        objErrorList.Errors.Clear()
        objErrorList.ErrorType = Common.Globals.ErrorList.Type.Invalid

        ' ** Columns.
        SetColumns()


    End Function
    Protected Overridable Sub SetColumns()
        ' ** Retrieve the column names and set datatypes
        ' ** to the public "Columns" datatable.

        Dim da As Common.DataAccessComponent
        Dim pc As SqlClient.SqlParameterCollection
        Dim dr As DataTableReader = Nothing

        ' The schema is fetched at most once per instance; assigning Nothing to Columns forces a
        ' new database read on the next validation.
        If Columns Is Nothing Then
            da = New Common.DataAccessComponent
            Try
                pc = da.ParameterCollection()
                ' Runs the procedure in its Load mode with the "no ID" constant, so only the shape
                ' of the result set is needed, not a real record.
                pc.Add("@EditType", SqlDbType.Int).Value = EditType.Load
                pc.Add("@ID", SqlDbType.Int).Value = Common.Constants.EMSIDNothing
                dr = da.ExecuteReader(strEditStoredProcedure, pc)

                dtbColumns = dr.GetSchemaTable
            Finally
                If dr IsNot Nothing Then dr.Close()
                da.Dispose()
            End Try
            pc = Nothing
            dr = Nothing
        End If
    End Sub

#End Region

End Class
