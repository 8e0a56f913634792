' Loads, validates, saves and deletes one attachment type, whose only value of its own is a
' description, through StoredProcedure with @EditType choosing the operation. Load fills the
' fields and keeps the procedure's schema in Columns for Validated. Save validates, then adds when
' ID is 0 or edits otherwise, sending the ChangeCounter that Load read. Delete first checks the
' three attachment tables and refuses with the listed errors, and only then asks the user to
' confirm.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' An attachment type (a description) that booking, group and reservation attachments name.
''' </summary>
Public Class AttachmentType
  Inherits TELLERA.Common.BaseObjects.TELLERAObject
  Private stcCurrentAttachmentType As New stcAttachmentType
  Private dac As DataAccessComponent

#Region " Public Property Procedures "

  Public Property Description() As [String]
    Get
      Return stcCurrentAttachmentType.Description
    End Get
    Set(ByVal Value As [String])
      stcCurrentAttachmentType.Description = Value
    End Set
  End Property

#End Region

#Region " Constructor "

  Public Sub New()
    MyBase.New("Attachment Type", "tellera_CFG_AttachmentType_Edit")
    Active = True
  End Sub

#End Region

#Region " Public Methods "

  Public Overrides Sub Load(ByVal intAttachmentTypeID As Integer)
    dac = New DataAccessComponent

    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    With prmParams
      .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Include
      .Add("@ID", SqlDbType.Int).Value = intAttachmentTypeID
      Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)
      ' Validated reads the required flag and maximum length of Description from this schema.
      Columns = dac.GetSchemaTable(StoredProcedure, prmParams)
      ' If no row matches, the fields keep their current values.
      If dtr.Read Then
        ID = CType(dtr.Item("ID"), Integer)
        stcCurrentAttachmentType.Description = CType(dtr.Item("Description"), String)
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

      ' A failed validation returns False without sending anything, since the errors were already
      ' shown.
      If Me.Validated Then

        If ID = 0 Then
          intEditType = Common.Constants.EditType.Add
        Else
          intEditType = Common.Constants.EditType.Edit
        End If

        .Add("@EditType", SqlDbType.Int).Value = intEditType
        .Add("@ID", SqlDbType.Int).Value = ID
        .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentAttachmentType.Description
        .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        .Add("@Active", SqlDbType.Bit).Value = Active
        ' ChangeCounter travels back with the edit, and a Success of 0 in the reply is reported as
        ' a change by another user.
        .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

        Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)

        If intEditType = Common.Constants.EditType.Add Then
          If dtr.Read Then
            ' NextCounter becomes the new ID. Because CInt(True) is -1, intSuccess is nonzero only
            ' when the new ID is positive.
            ID = CInt(dtr.Item("NextCounter"))
            dtr.Close()
            intSuccess = CInt(ID > 0)
          End If
        Else
          If dtr.Read Then
            ' When the reply has no row, intSuccess stays 0 and the exception below is raised.
            intSuccess = dtr.Item("Success")
            dtr.Close()
          End If
        End If

        dac.Dispose()
        dac = Nothing
        dtr = Nothing

        If intSuccess = 0 Then
          ' Invalid is set before throwing, so the flag survives the exception.
          Invalid = True
          Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If

        Return True
      End If

    End With
    Return False
  End Function

  ''' <summary>
  ''' A type that any booking, group or reservation attachment still names is not deleted; the
  ''' errors are shown and False returned.
  ''' </summary>
  Public Overrides Function Delete(ByVal intAttachmentTypeID As Integer) As Boolean
    ' The errors collected below are marked as delete errors, which are distinct from validation
    ' errors.
    ErrorList.ErrorType = Common.Globals.ErrorList.Type.DeleteError

    ' Each call adds an error to ErrorList when rows in that table still carry this
    ' AttachmentTypeID, labelled with the given table description.
    Functions.CheckForRecords("tblBookingAttachment", "AttachmentTypeID", intAttachmentTypeID, Name, "Booking Attachment(s)", ErrorList)
    Functions.CheckForRecords("tblGroupAttachment", "AttachmentTypeID", intAttachmentTypeID, Name, "Group Attachment(s)", ErrorList)
    Functions.CheckForRecords("tblReservationAttachment", "AttachmentTypeID", intAttachmentTypeID, Name, "Reservation Attachment(s)", ErrorList)

    ' All three tables are checked before anything is shown, so one list names every blocking
    ' table.
    If ErrorList.ErrorsExist Then
      ErrorList.Show()
      Return False
    End If

    ' The user is asked to confirm only once no attachment refers to the type.
    If Not Messages.VerifyDelete(Name) Then
      Return False
    End If

    dac = New DataAccessComponent(True)
    Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
    prmParams.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
    prmParams.Add("@ID", SqlDbType.Int).Value = intAttachmentTypeID

    Dim intDeleted As Integer = dac.Execute(StoredProcedure, prmParams)
    dac.Dispose()
    dac = Nothing

    ' A result of 0 from Execute is treated as a failed delete.
    If intDeleted = 0 Then
      Throw New Exception("Delete operation failed.", TELLERAException)
    End If
    Return True
  End Function

  Public Overrides Function Validated() As Boolean
    ' The base result is ignored, and ErrorList alone decides the outcome.
    MyBase.Validated()

    For Each valRow As DataRow In Me.Columns.Rows
      If valRow("ColumnName").ToString = "Description" Then
        ' Required is Not AllowDBNull and the limit is ColumnSize. For example, with size 50 a
        ' 60-character description is an error.
        Functions.ValidateFieldString(stcCurrentAttachmentType.Description, "Description", Not valRow("AllowDBNull"), CInt(valRow("ColumnSize")), ErrorList)
        ' The description must also be unique in tblAttachmentType. The record's own ID is passed
        ' with it.
        Functions.CheckForDuplicates("tblAttachmentType", "Description", stcCurrentAttachmentType.Description, "ID", ID, ErrorList)
      End If
      ' This runs for every schema column, not only Description.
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

  Private Structure stcAttachmentType
    Public Description As String
  End Structure

#End Region

End Class
