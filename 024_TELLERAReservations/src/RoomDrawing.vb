' Holds one drawing record tied to a parent by a ParentType and ParentID pair, and stores it
' through the tellera_RES_Drawing_Edit stored procedure, whose edit-type parameter selects load,
' insert, update or delete. Load fills the private structure, the audit fields and the Columns
' schema. Validated uses that schema to check the description and file location. Save writes only
' after validation succeeds and sends ChangeCounter so edits made in between are detected. Each
' database method creates and disposes its own DataAccessComponent.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Math
Imports System.Data.SqlClient

Public Class RoomDrawing
  : Inherits TELLERAObject

#Region " Attributes "

  ''' <summary>
  ''' Backing store for the four public properties; ID and the audit fields are kept outside it.
  ''' </summary>
  Private Structure stcDrawing
    ''' <summary>
    ''' ParentType and ParentID together identify the owning record, so the same class can hang a
    ''' drawing off different kinds of parent.
    ''' </summary>
    Dim ParentType As Constants.ParentType
    Dim ParentID As Integer
    Dim Description As String
    Dim FileLocation As String
  End Structure

  Private stcCurrentDrawing As New stcDrawing

  Private dac As DataAccessComponent

#End Region

#Region " Class Properties "
  Public Property ParentType() As Constants.ParentType
    Get
      Return stcCurrentDrawing.ParentType
    End Get
    Set(ByVal Value As Constants.ParentType)
      stcCurrentDrawing.ParentType = Value
    End Set
  End Property

  Public Property ParentID() As Integer
    Get
      Return stcCurrentDrawing.ParentID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentDrawing.ParentID = Value
    End Set
  End Property

  Public Property Description() As String
    Get
      Return stcCurrentDrawing.Description
    End Get
    Set(ByVal Value As String)
      stcCurrentDrawing.Description = Value
    End Set
  End Property

  Public Property FileLocation() As String
    Get
      Return stcCurrentDrawing.FileLocation
    End Get
    Set(ByVal Value As String)
      stcCurrentDrawing.FileLocation = Value
    End Set
  End Property

#End Region

#Region " Class Methods "
  ''' <summary>
  ''' New RoomDrawing constructor
  ''' </summary>
  Public Sub New()
    MyBase.New("Drawing", "tellera_RES_Drawing_Edit")
  End Sub

  ''' <summary>
  ''' New RoomDrawing constructor
  ''' </summary>
  Public Sub New(ByVal intParentType As Constants.ParentType, ByVal intParentID As Integer)
    ' Chaining first lets the base setup run before the parent is assigned; a drawing built this
    ' way has ID 0, so Save inserts it.
    Me.New()
    stcCurrentDrawing.ParentType = intParentType
    stcCurrentDrawing.ParentID = intParentID
  End Sub

  ''' <summary>
  ''' The Load method retrieves a specific drawing from the 
  ''' database based on the Drawing ID passed to the method.
  ''' </summary>
  Public Overrides Sub Load(ByVal intDrawingID As Integer)
    Dim dtrReader As DataTableReader
    Dim colParameters As SqlParameterCollection

    dac = New DataAccessComponent
    colParameters = dac.ParameterCollection
    With colParameters
      .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.LoadItem
      .Add("@ID", SqlDbType.Int).Value = intDrawingID
    End With

    dtrReader = dac.ExecuteReader(StoredProcedure, colParameters)
    ' The schema captured here is what Validated later walks for nullability and column size.
    Columns = dac.GetSchemaTable(StoredProcedure, colParameters)

    ' With no matching row, the fields keep whatever they held before.
    If dtrReader.Read() Then
      ID = dtrReader.Item("ID")
      stcCurrentDrawing.ParentType = dtrReader.Item("ParentType")
      stcCurrentDrawing.ParentID = dtrReader.Item("ParentID")
      ' Description is assigned directly, while FileLocation may be NULL and is turned into an
      ' empty string by Nz.
      stcCurrentDrawing.Description = dtrReader.Item("Description")
      stcCurrentDrawing.FileLocation = Nz(dtrReader.Item("FileLocation"), String.Empty)
      DateAdded = dtrReader.Item("DateAdded")
      AddedBy = dtrReader.Item("AddedBy")
      DateChanged = dtrReader.Item("DateChanged")
      ChangedBy = dtrReader.Item("ChangedBy")
      ChangeCounter = dtrReader.Item("ChangeCounter")
    End If

    dtrReader.Close()
    dac.Dispose()
    dac = Nothing
    colParameters = Nothing
    dtrReader = Nothing
  End Sub

  ''' <summary>
  ''' The Save() method saves a drawing to the database.
  ''' </summary>
  Public Overrides Function Save() As Boolean
    Dim intEditType As Integer
    Dim intNewChanges As Integer
    Dim dtrReader As DataTableReader
    Dim colParameters As SqlParameterCollection

    dac = New DataAccessComponent(True)
    colParameters = dac.ParameterCollection
    With colParameters
      ' When validation fails, nothing is written and the default False is returned.
      If Validated() Then
        ' An ID of 0 means the drawing has not been stored yet, so the edit type is an insert.
        If ID = 0 Then
          intEditType = Constants.EditType.NewItem
        Else
          intEditType = Constants.EditType.UpdateItem
        End If

        .Add("@EditType", SqlDbType.Int).Value = intEditType
        .Add("@ID", SqlDbType.Int).Value = ID
        .Add("@ParentType", SqlDbType.Int).Value = stcCurrentDrawing.ParentType
        .Add("@ParentID", SqlDbType.Int).Value = stcCurrentDrawing.ParentID
        .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentDrawing.Description
        .Add("@FileLocation", SqlDbType.NVarChar).Value = stcCurrentDrawing.FileLocation
        .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        ' ChangeCounter from Load lets the procedure detect a row that changed since it was read;
        ' the procedure reports the outcome as Success.
        .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
        dtrReader = dac.ExecuteReader(StoredProcedure, colParameters)

        If intEditType = Constants.EditType.NewItem Then
          'New drawing record
          If dtrReader.Read Then
            ID = dtrReader.Item("NextCounter")
            dtrReader.Close()
            ' True converts to -1 and False to 0, so a returned NextCounter of 8 gives -1 and
            ' passes the check, while 0 fails it.
            intNewChanges = CInt(ID > 0)
          End If
        Else
          'Existing drawing record
          If dtrReader.Read Then
            intNewChanges = dtrReader.Item("Success")
            dtrReader.Close()
          End If
        End If

        'Cleanup
        dac.Dispose()
        dac = Nothing
        colParameters = Nothing
        dtrReader = Nothing

        ' This is also zero when the reader yields no row, because intNewChanges starts at 0.
        If intNewChanges = 0 Then
          Invalid = True
          Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If

        Return True
      Else
        dac.Dispose()
        dac = Nothing
      End If
    End With
  End Function

  ''' <summary>
  ''' The Delete() method deletes a drawing from the database.
  ''' </summary>
  Public Overrides Function Delete(ByVal intDrawingID As Integer) As Boolean
    ' Always asks for confirmation, since force is False.
    Return Delete(intDrawingID, False)
  End Function

  ''' <summary>
  ''' The Delete() method deletes a drawing from the database.
  ''' </summary>
  Public Overloads Function Delete(ByVal intDrawingID As Integer, ByVal blnForceDelete As Boolean) As Boolean
    Dim colParameters As SqlParameterCollection

    dac = New DataAccessComponent(True)
    colParameters = dac.ParameterCollection

    With colParameters
      ' When blnForceDelete is True, OrElse bypasses the prompt; a declined prompt leads to the
      ' default False.
      If blnForceDelete OrElse Messages.VerifyDelete(Name) Then
        .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.DeleteItem
        .Add("@ID", SqlDbType.Int).Value = intDrawingID
        ' On a zero result the component is disposed before the exception is thrown, just as on
        ' the success path below.
        If dac.Execute(StoredProcedure, colParameters) = 0 Then
          dac.Dispose()
          dac = Nothing
          Throw New Exception("Delete operation failed.", TELLERAException)
        End If
        dac.Dispose()
        dac = Nothing
        colParameters = Nothing

        Return True
      Else
        dac.Dispose()
        dac = Nothing
      End If
    End With
  End Function

  ''' <summary>
  ''' The Validated() method checks to make sure that the required
  ''' fields have been filled in.  It also performs validation
  ''' on the other fields.
  ''' </summary>
  Public Overrides Function Validated() As Boolean

    Dim drwColumn As DataRow

    ' Base validation runs first and its result is unused; problems collect in ErrorList.
    MyBase.Validated()

    ' Only Description and FileLocation are checked; the parent fields are not validated here.
    For Each drwColumn In Columns.Rows
      Select Case drwColumn.Item("ColumnName").ToString
        Case "Description"
          ' The field is required when the column disallows NULL, and ColumnSize is passed as its
          ' length limit.
          ValidateFieldString(stcCurrentDrawing.Description, "Description", Not drwColumn.Item("AllowDBNull"), drwColumn.Item("ColumnSize"), ErrorList)
        Case "FileLocation"
          ValidateFieldString(stcCurrentDrawing.FileLocation, "File Location", Not drwColumn.Item("AllowDBNull"), drwColumn.Item("ColumnSize"), ErrorList)
      End Select

      SetSelectedField(drwColumn.Item("ColumnName"))
    Next

    ' When errors exist, they are displayed and the default False is returned; otherwise the
    ' function returns True.
    If ErrorList.ErrorsExist Then
      ErrorList.Show()
    Else
      Return True
    End If

  End Function

#End Region

End Class
