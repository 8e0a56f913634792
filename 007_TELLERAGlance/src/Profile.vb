' Edits a profile record and its linked rooms, event types and setting overrides through the
' DRS_Profile_Edit family of stored procedures. Load reads the header row and then refreshes the
' three DataViews for that ID. Save validates, inserts or updates the header, and only after that
' succeeds pushes the changed rows of each view through their own procedures. The ChangeCounter
' read in Load is sent back on save, and a zero result is raised as another user's change.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.ErrorList
Imports TELLERA.Common.Globals.Variables

Public Class Profile
  Inherits TELLERAObject

  Private dac As DataAccessComponent

  Public Property Description As String
  Public Property Rooms As DataView
  Public Property EventTypes As DataView
  Public Property Settings As DataView

  ''' <summary>
  ''' Lists are fetched for profile ID 0, so a new, unsaved profile still has rooms, event types and
  ''' settings to pick from.
  ''' </summary>
  Public Sub New()
    MyBase.New("Profile", "DRS_Profile_Edit")
    Active = True
    Rooms = GetRooms(0, 0)
    EventTypes = GetEventTypes(0)
    Settings = GetSettings(0)
  End Sub

  Public Overrides Sub Load(id As Integer)
    dac = New DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
    prms.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
    prms.Add("@ID", SqlDbType.Int).Value = id
    Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prms)
    Columns = dtr.GetSchemaTable()
    If dtr.Read = True Then
      Me.ID = dtr.Item("ID")
      Description = dtr.Item("Description")
      Me.DateAdded = dtr.Item("DateAdded")
      Me.AddedBy = dtr.Item("AddedBy")
      Me.DateChanged = dtr.Item("DateChanged")
      Me.ChangedBy = dtr.Item("ChangedBy")
      Me.Active = dtr.Item("Active")
      ' Save sends this back as @ChangeCounter on both add and update.
      ChangeCounter = dtr.Item("ChangeCounter")
    End If
    dtr.Close()
    ' The lists are reloaded for Me.ID. If no header row was read, Me.ID keeps its earlier value,
    ' which is 0 on a fresh object.
    Rooms = GetRooms(Me.ID, 0)
    EventTypes = GetEventTypes(Me.ID)
    Settings = GetSettings(Me.ID)
    dac.Dispose()
    dac = Nothing
    prms = Nothing
    dtr = Nothing
  End Sub

  Public Overrides Function Save() As Boolean
    dac = New DataAccessComponent(True)
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection()

    If Validated() = True Then
      Dim intEditType, updatedRows As Integer
      ' An ID of 0 marks a profile that has never been saved, so it is added; any other ID is
      ' updated.
      If ID = 0 Then
        intEditType = EditType.Add
      Else
        intEditType = EditType.Update
      End If
      prms.Add("@EditType", SqlDbType.Int).Value = intEditType
      prms.Add("@ID", SqlDbType.Int).Value = ID
      prms.Add("@Description", SqlDbType.NVarChar).Value = Description
      prms.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
      prms.Add("@Active", SqlDbType.Bit).Value = Active
      prms.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

      Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prms)
      If intEditType = EditType.Add Then
        If dtr.Read = True Then
          ID = dtr.Item("NextCounter")
          dtr.Close()
          ' In VB, CInt(True) is -1, so a NextCounter of 42 gives updatedRows -1, and a
          ' non-positive ID gives 0. Only zero versus non-zero matters below.
          updatedRows = CInt(ID > 0)
        End If
      Else
        ' On update the Success column is used. If no row is read, updatedRows stays 0 and the
        ' save throws.
        If dtr.Read = True Then
          updatedRows = dtr.Item("Success")
          dtr.Close()
        End If
      End If

      ' These run after ID has been set from NextCounter, so rows for a newly added profile use
      ' its new ID. They run only when updatedRows is not zero.
      If updatedRows <> 0 Then
        saveRooms()
        saveEventTypes()
        saveSettings()
      End If

      dac.Dispose()
      dac = Nothing
      prms = Nothing
      dtr = Nothing

      If updatedRows = 0 Then
        Invalid = True
        Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
      End If

      Return True
    Else
      dac.Dispose()
      dac = Nothing
    End If
  End Function

  Private Sub saveRooms()
    ' This opens its own DataAccessComponent rather than using the dac field that Save opened.
    Dim dac As New Common.DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
    ' The filter keeps only rows whose Selected flag differs from OriginalValue, so untouched
    ' rooms make no database call. The filter stays on the view after the loop.
    Rooms.RowFilter = "OriginalValue <> Selected"
    Dim drv As DataRowView
    For Each drv In Rooms
      ' A single parameter collection is reused for every row, so it is cleared before each call's
      ' parameters are added.
      prms.Clear()
      prms.Add("@ProfileID", SqlDbType.Int).Value = Me.ID
      prms.Add("@RoomID", SqlDbType.Int).Value = drv.Item("ID")
      ' A newly selected room adds the profile link, and a cleared one deletes it.
      If drv.Item("Selected") <> 0 Then
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
      Else
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
      End If
      dac.Execute("DRS_Profile_Edit_Rooms", prms)
    Next
    dac.Dispose()
    dac = Nothing
    prms = Nothing
    drv = Nothing
  End Sub

  Private Sub saveEventTypes()
    Dim dac As New Common.DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
    ' This follows the same pattern as saveRooms: only event types whose Selected flag differs
    ' from OriginalValue are added or removed.
    EventTypes.RowFilter = "OriginalValue <> Selected"
    Dim drv As DataRowView
    For Each drv In EventTypes
      prms.Clear()
      prms.Add("@ProfileID", SqlDbType.Int).Value = Me.ID
      prms.Add("@EventTypeID", SqlDbType.Int).Value = drv.Item("ID")
      If drv.Item("Selected") <> 0 Then
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
      Else
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
      End If
      dac.Execute("DRS_Profile_Edit_EventTypes", prms)
    Next
    dac.Dispose()
    dac = Nothing
    prms = Nothing
    drv = Nothing
  End Sub

  Private Sub saveSettings()
    Dim dac As New Common.DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
    ' Rows whose Edited flag differs from OriginalValue are sent. An edited row updates this
    ' profile's ActualValue and ValueDisplay, and an un-edited one is deleted for this profile.
    Settings.RowFilter = "OriginalValue <> Edited"
    Dim drv As DataRowView
    For Each drv In Settings
      prms.Clear()
      prms.Add("@ProfileID", SqlDbType.Int).Value = Me.ID
      prms.Add("@Setting", SqlDbType.NVarChar).Value = drv.Item("Setting")
      prms.Add("@Value", SqlDbType.NVarChar).Value = drv.Item("ActualValue")
      prms.Add("@ValueDisplay", SqlDbType.NVarChar).Value = drv.Item("ValueDisplay")
      If drv.Item("Edited") <> 0 Then
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Update
      Else
        prms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
      End If
      dac.Execute("DRS_Profile_Edit_Settings", prms)
    Next
    dac.Dispose()
    dac = Nothing
    prms = Nothing
    drv = Nothing
  End Sub

  Public Overrides Function Delete(id As Integer) As Boolean
    dac = New DataAccessComponent(True)
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

    ' The error list is switched to Verify before the confirmation prompt. A declined prompt
    ' returns False without calling the database.
    ErrorList.ErrorType = Common.Globals.ErrorList.Type.Verify
    If Messages.VerifyDelete(Name) = True Then
      prms.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
      prms.Add("@ID", SqlDbType.Int).Value = id
      ' An Execute result of 0 is treated as a failed delete and raised after the component is
      ' disposed.
      If dac.Execute(StoredProcedure, prms) = 0 Then
        dac.Dispose()
        dac = Nothing
        Throw New Exception("Delete operation failed.", TELLERAException)
      End If
      dac.Dispose()
      dac = Nothing
      prms = Nothing
      Return True
    Else
      dac.Dispose()
      dac = Nothing
    End If
  End Function

  Public Overrides Function Validated() As Boolean
    ' Base validation runs first. Then each column in the schema table that Load stored in Columns
    ' is checked by name.
    MyBase.Validated()
    For Each dr As DataRow In Columns.Rows
      Dim col As String = dr("ColumnName").ToString
      Select Case col
        Case "Description"
          ' Description is required, limited to 50 characters, and checked for duplicates in
          ' DRS_Profile's Description column, with the profile ID passed along.
          TELLERA.Common.Globals.Functions.ValidateFieldString(Me.Description, "Description", True, 50, ErrorList)
          TELLERA.Common.Globals.Functions.CheckForDuplicates("DRS_Profile", "Description", Me.Description, "ID", Me.ID, ErrorList)
      End Select
      ' SetSelectedField runs for every column, not only for the ones validated above.
      SetSelectedField(dr("ColumnName"))
    Next
    ' When errors exist, the list is shown and the function falls through, returning False.
    If ErrorList.ErrorsExist = True Then
      ErrorList.Show()
    Else
      Return True
    End If
  End Function

#Region "Get Lists"

  ''' <summary>
  ''' Each Get function opens its own component, runs the retrieve edit type for one profile ID,
  ''' disposes the component and returns the view. Both callers in this class pass a buildingId of
  ''' 0.
  ''' </summary>
  Public Shared Function GetRooms(id As Integer, ByVal buildingId As Integer) As DataView
    Dim dac As New DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

    prms.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
    prms.Add("@ProfileID", SqlDbType.Int).Value = id
    prms.Add("@BuildingID", SqlDbType.Int).Value = buildingId
    Dim dv As DataView = dac.Retrieve("DRS_Profile_Edit_Rooms", "Room", prms)

    dac.Dispose()
    prms = Nothing
    Return dv
  End Function

  Public Shared Function GetEventTypes(id As Integer) As DataView
    Dim dac As New DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

    prms.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
    prms.Add("@ProfileID", SqlDbType.Int).Value = id
    Dim dv As DataView = dac.Retrieve("DRS_Profile_Edit_EventTypes", "Description", prms)

    dac.Dispose()
    prms = Nothing
    Return dv
  End Function

  Public Shared Function GetSettings(id As Integer) As DataView
    Dim dac As New DataAccessComponent
    Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

    prms.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
    prms.Add("@ProfileID", SqlDbType.Int).Value = id
    Dim dv As DataView = dac.Retrieve("DRS_Profile_Edit_Settings", "Area, Description", prms)

    dac.Dispose()
    prms = Nothing
    Return dv
  End Function

#End Region

End Class
