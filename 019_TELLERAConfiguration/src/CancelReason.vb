' Holds one cancel-reason record in a private structure and moves it to and from the database
' through a single stored procedure named in the base constructor. The edit type parameter tells
' that procedure whether to include, add, edit or delete. Load fills the structure and the
' inherited audit fields from one row, and also stores the procedure's column schema in Columns.
' Validated walks that schema to check the description. Save adds when ID is zero and otherwise
' edits, relying on the change counter to detect changes by another user; Delete refuses while
' bookings still reference the reason and asks for confirmation.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class CancelReason
  Inherits TELLERA.Common.BaseObjects.TELLERAObject
  ''' <summary>
  ''' Only the editable fields live here; ID, Active and the audit fields are inherited members.
  ''' </summary>
  Private stcCurrentCancelReason As New stcCancelReason
  Private dac As DataAccessComponent

#Region " Public Property Procedures "

  Public Property Description() As [String]
    Get
      Return stcCurrentCancelReason.Description
    End Get
    Set(ByVal Value As [String])
      stcCurrentCancelReason.Description = Value
    End Set
  End Property

  Public Property RequireNotes() As [Boolean]
    Get
      Return stcCurrentCancelReason.RequireNotes
    End Get
    Set(ByVal Value As [Boolean])
      stcCurrentCancelReason.RequireNotes = Value
    End Set
  End Property

  Public Property DisplayOnWeb() As [Boolean]
    Get
      Return stcCurrentCancelReason.DisplayOnWeb
    End Get
    Set(ByVal Value As [Boolean])
      stcCurrentCancelReason.DisplayOnWeb = Value
    End Set
  End Property

#End Region

#Region " Constructor "

  Public Sub New()
    ' The procedure name given here is the StoredProcedure that Load, Save and Delete all call.
    MyBase.New("Cancel Reason", "tellera_CFG_CancelReason_Edit")
    ' A new reason starts active, so a fresh record is saved with Active set.
    Active = True
  End Sub

#End Region

#Region " Public Methods "

  Public Overrides Sub Load(ByVal intCancelReasonID As Integer)
    dac = New DataAccessComponent

    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    With prmParams
      .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Include
      .Add("@ID", SqlDbType.Int).Value = intCancelReasonID
      Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)
      ' The schema gives Validated each column's size and nullability, which is why validation
      ' depends on Columns being filled.
      Columns = dac.GetSchemaTable(StoredProcedure, prmParams)
      ' When no row matches the ID, every field keeps its previous value.
      If dtr.Read Then
        ID = CType(dtr.Item("ID"), Integer)
        stcCurrentCancelReason.Description = CType(dtr.Item("Description"), String)
        stcCurrentCancelReason.RequireNotes = CType(dtr.Item("RequireNotes"), Boolean)
        stcCurrentCancelReason.DisplayOnWeb = CType(dtr.Item("DisplayOnWeb"), Boolean)
        DateAdded = CType(dtr.Item("DateAdded"), String)
        AddedBy = CType(dtr.Item("AddedBy"), String)
        DateChanged = CType(dtr.Item("DateChanged"), String)
        ChangedBy = CType(dtr.Item("ChangedBy"), String)
        Active = CType(dtr.Item("Active"), Boolean)
        ChangeCounter = CType(dtr.Item("ChangeCounter"), Integer)
      End If
      dtr.Close()
    End With

    dac.Dispose()
    dac = Nothing
  End Sub

  Public Overloads Overrides Function Save() As Boolean
    dac = New DataAccessComponent(True)
    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    With prmParams

      Dim intEditType As Integer
      Dim intSuccess As Integer

      If Me.Validated Then

        ' A record never saved has ID 0, so it is added; once Save stores the returned ID, later
        ' saves become edits.
        If ID = 0 Then
          intEditType = Common.Constants.EditType.Add
        Else
          intEditType = Common.Constants.EditType.Edit
        End If

        .Add("@EditType", SqlDbType.Int).Value = intEditType
        .Add("@ID", SqlDbType.Int).Value = ID
        .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCancelReason.Description
        .Add("@RequireNotes", SqlDbType.Bit).Value = stcCurrentCancelReason.RequireNotes
        .Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentCancelReason.DisplayOnWeb
        .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        .Add("@Active", SqlDbType.Bit).Value = Active
        ' The counter read by Load lets the procedure reject an edit if the row changed since
        ' then.
        .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

        Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)

        If intEditType = Common.Constants.EditType.Add Then
          If dtr.Read Then
            ' The add path returns the new key as NextCounter. CInt of a Boolean gives -1 for True
            ' and 0 for False, so an ID of 0 or less counts as failure.
            ID = CInt(dtr.Item("NextCounter"))
            dtr.Close()
            intSuccess = CInt(ID > 0)
          End If
        Else
          If dtr.Read Then
            intSuccess = dtr.Item("Success")
            dtr.Close()
          End If
        End If

        dac.Dispose()
        dac = Nothing
        dtr = Nothing

        ' If the reader returned no row, intSuccess is still 0 and the save is reported as a
        ' conflict too.
        If intSuccess = 0 Then
          Invalid = True
          Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If

        Return True
      End If

    End With
    ' Reached only when validation fails; the errors have already been shown.
    dac.Dispose()
    dac = Nothing
    Return False
  End Function

  Public Overrides Function Delete(ByVal intCancelReasonID As Integer) As Boolean
    dac = New DataAccessComponent(True)
    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    With prmParams

      Dim intDeleted As Integer

      With ErrorList
        .ErrorType = Common.Globals.ErrorList.Type.DeleteError
      End With

      ' Records a delete error if any booking still uses this reason.
      Call Functions.CheckForRecords("tblBooking", "CancelReasonID", intCancelReasonID, Name, "Booking(s)", ErrorList)

      If ErrorList.ErrorsExist Then
        ErrorList.Show()
        dac.Dispose()
        dac = Nothing
        ' Exit Function leaves the Boolean result at its default, False.
        Exit Function
      End If

      If Not Messages.VerifyDelete(Name) Then
        dac.Dispose()
        dac = Nothing
        Exit Function
      End If

      .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
      .Add("@ID", SqlDbType.Int).Value = intCancelReasonID

      intDeleted = dac.Execute(StoredProcedure, prmParams)

      ' Zero affected rows means nothing was deleted.
      If intDeleted = 0 Then
        dac.Dispose()
        dac = Nothing
        Throw New Exception("Delete operation failed.", TELLERAException)
      End If

      dac.Dispose()
      dac = Nothing

      Return True

    End With
  End Function

  Public Overrides Function Validated() As Boolean
    MyBase.Validated()

    Dim valRow As DataRow

    For Each valRow In Me.Columns.Rows
      Dim strColumnName As String = valRow("ColumnName").ToString
      If strColumnName = "Description" Then
        ' AllowDBNull is inverted into a required flag, and ColumnSize supplies the maximum
        ' length.
        Functions.ValidateFieldString(stcCurrentCancelReason.Description, "Description", Not valRow("AllowDBNull"), CInt(valRow("ColumnSize")), ErrorList)
        ' Passing the current ID lets a saved record keep its own description without matching
        ' itself as a duplicate.
        Functions.CheckForDuplicates("tblCancelReason", "Description", stcCurrentCancelReason.Description, "ID", ID, ErrorList)
      End If
      ' Called for every column, not only for Description.
      SetSelectedField(CType(valRow("ColumnName"), String))
    Next

    If ErrorList.ErrorsExist Then
      ErrorList.Show()
      Return False
    Else
      Return True
    End If

  End Function

#End Region

#Region " Private Structures "

  Private Structure stcCancelReason

    Public Description As String
    Public RequireNotes As Boolean
    Public DisplayOnWeb As Boolean

  End Structure

#End Region

End Class
