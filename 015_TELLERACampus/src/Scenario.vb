' Loads, validates, saves and deletes one campus scenario record through a single stored
' procedure, choosing the operation with an @EditType parameter. Load fills the private structure
' and the auto-properties from the first result table, exposes result tables 2 and 3 as the
' StandardWeights and PreferenceWeights views, and fetches the excluded-room list. Save runs
' Validated, sends the weights as XML built by GetWeights, reads back either a new ID or a success
' flag, and only then calls SaveRooms to write excluded-room changes. Save depends on state that
' Load assigns: Columns drives Validated, and the two weight views feed GetWeights. The dac field
' is created at the start of Load, Save and Delete and released at their ends.
Option Explicit On

Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations.UI

Public Class Scenario : Inherits TELLERA.Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Backing store for most of the public properties; BackToBackGapMinutes,
    ''' BoostRequirementWeights, IncludeEventBookings and the two weight views are auto-properties
    ''' kept outside it.
    ''' </summary>
    Private Structure stcScenario

        Dim DomainTermID As Integer
        Dim DomainID As Integer
        Dim Description As String
        Dim IgnoreInstructorWeight As Boolean
        Dim ElevateSISRoomMatchesRoomRequired As Boolean
        Dim Invalidated As Boolean
        Dim Locked As Boolean
        Dim OldWeights As DataView
        Dim ExcludedRooms As DataView
        Dim Results As String

    End Structure

    ''' <summary>
    ''' The structure is a value type, so the property setters assign into this field directly
    ''' rather than into a copy.
    ''' </summary>
    Private stcCurrentScenario As New stcScenario
    Private dac As TELLERA.Common.DataAccessComponent
    Private intCopyScenarioID As Integer

#Region " Properties "

    Public Property DomainTermID() As Integer
        Get
            Return stcCurrentScenario.DomainTermID
        End Get

        Set(ByVal Value As Integer)
            stcCurrentScenario.DomainTermID = Value
        End Set
    End Property

    Public Property DomainID() As Integer
        Get
            Return stcCurrentScenario.DomainID
        End Get

        Set(ByVal Value As Integer)
            stcCurrentScenario.DomainID = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return stcCurrentScenario.Description
        End Get

        Set(ByVal Value As String)
            stcCurrentScenario.Description = Value
        End Set
    End Property

    Public Property IgnoreInstructorWeight() As Boolean
        Get
            Return stcCurrentScenario.IgnoreInstructorWeight
        End Get

        Set(ByVal Value As Boolean)
            stcCurrentScenario.IgnoreInstructorWeight = Value
        End Set
    End Property

    Public Property ElevateSISRoomMatchesRoomRequired() As Boolean
        Get
            Return stcCurrentScenario.ElevateSISRoomMatchesRoomRequired
        End Get

        Set(ByVal Value As Boolean)
            stcCurrentScenario.ElevateSISRoomMatchesRoomRequired = Value
        End Set
    End Property

    Public Property Invalidated() As Boolean
        Get
            Return stcCurrentScenario.Invalidated
        End Get

        Set(ByVal Value As Boolean)
            stcCurrentScenario.Invalidated = Value
        End Set
    End Property

    Public Property Locked() As Boolean
        Get
            Return stcCurrentScenario.Locked
        End Get

        Set(ByVal Value As Boolean)
            stcCurrentScenario.Locked = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 15 in the constructor; Load overwrites it from the database.
    ''' </summary>
    Public Property BackToBackGapMinutes() As Integer

    Public Property BoostRequirementWeights() As Boolean

    Public Property IncludeEventBookings() As Boolean

    Public Property Weights() As System.Data.DataView

        Get
            Return stcCurrentScenario.OldWeights
        End Get

        Set(ByVal value As System.Data.DataView)
            stcCurrentScenario.OldWeights = value
        End Set

    End Property

    ''' <summary>
    ''' Rows carry Selected and OriginalValue columns, which SaveRooms compares to find changed
    ''' rooms.
    ''' </summary>
    Public Property ExcludedRooms() As System.Data.DataView

        Get
            Return stcCurrentScenario.ExcludedRooms
        End Get

        Set(ByVal value As System.Data.DataView)
            stcCurrentScenario.ExcludedRooms = value
        End Set

    End Property

    ''' <summary>
    ''' Filled only by Load; a database null becomes an empty string.
    ''' </summary>
    Public ReadOnly Property Results() As String

        Get
            Return stcCurrentScenario.Results
        End Get

    End Property

    Public WriteOnly Property CopyScenarioID() As Integer
        Set(ByVal Value As Integer)
            intCopyScenarioID = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by Load from result table 2; PreferenceWeights comes from table 3.
    ''' </summary>
    Public Property StandardWeights As DataView

    Public Property PreferenceWeights As DataView

#End Region

#Region " Class Methods "

    'Default constructor
    Public Sub New()

        ' Chains with zero term and domain IDs, so a default-constructed scenario has no term
        ' until DomainTermID is set or Load runs.
        Me.New(0, 0)

    End Sub

    'Overloaded constructor
    Public Sub New(ByVal intDomainTermID As Integer,
                   ByVal intDomain As Integer)

        ' The base receives the object name and the procedure name; Me.StoredProcedure then
        ' supplies that procedure to Load, Save and Delete.
        MyBase.New("Scenario", "tellera_CAM_Scenario_Edit")

        stcCurrentScenario.DomainTermID = intDomainTermID

        stcCurrentScenario.DomainID = intDomain

        ' These defaults apply only to scenarios that are never loaded; Load replaces both values.
        Me.BackToBackGapMinutes = 15

        Me.BoostRequirementWeights = True

    End Sub

    Public Overrides Sub Load(ByVal intCampusScenarioID As Integer)

        'Set the data access component.
        dac = New TELLERA.Common.DataAccessComponent

        'Set the parameter collection for this database call.
        Dim cmd As SqlParameterCollection = dac.ParameterCollection

        'Set the parameters for the stored procedure.
        cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        cmd.Add("@ID", SqlDbType.Int).Value = intCampusScenarioID
        cmd.Add("@DomainTermID", SqlDbType.Int).Value = stcCurrentScenario.DomainTermID

        ' Me.Columns, filled next from the schema, supplies the ColumnName, AllowDBNull and
        ' ColumnSize values that Validated uses for its Description rules.
        Dim dtr As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, cmd)

        'Retrieve the column information returned with the reader
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, cmd)

        dtr.Close() 'Otherwise when we use the data access component again it will throw an error

        ' At this point you are ready to retrieve the values of the item
        'to load. First create the fields and assign them the values
        'as returned in the data reader.
        Dim dsScenario As DataSet = dac.RetrieveDataset(Me.StoredProcedure, cmd)

        ' Fields are filled only when exactly one row comes back; with zero or several rows, the
        ' ID and the other fields keep their earlier values, but the weight views and room list
        ' below are still loaded.
        If dsScenario.Tables(0).Rows.Count = 1 Then

            Dim drScenario As DataRow = dsScenario.Tables(0).Rows(0)

            Me.ID = CInt(drScenario("ID"))
            stcCurrentScenario.DomainTermID = CInt(drScenario("DomainTermID"))
            stcCurrentScenario.DomainID = CInt(drScenario("DomainID"))
            stcCurrentScenario.Description = CStr(drScenario("Description"))
            stcCurrentScenario.IgnoreInstructorWeight = CBool(drScenario("IgnoreInstructorWeight"))
            stcCurrentScenario.ElevateSISRoomMatchesRoomRequired = CBool(drScenario("ElevateSISRoomMatchesRoomRequired"))
            stcCurrentScenario.Invalidated = CBool(drScenario("Invalidated"))
            stcCurrentScenario.Locked = CBool(drScenario("Locked"))
            Me.BackToBackGapMinutes = CInt(drScenario("BackToBackGapMinutes"))
            Me.BoostRequirementWeights = CBool(drScenario("BoostRequirementWeights"))
            Me.IncludeEventBookings = CBool(drScenario("IncludeEventBookings"))
            ' Nz turns a DBNull into an empty string before CStr, which would otherwise fail on
            ' DBNull.
            stcCurrentScenario.Results = CStr(Nz(drScenario("Results"), String.Empty))

            ' The dates are stored as text in the current user's short date-time format, not as
            ' Date values.
            Me.DateAdded = Format(drScenario("DateAdded"), Variables.TELLERAUser.FormatDateTimeShort)
            Me.AddedBy = CStr(drScenario("AddedBy"))

            Me.DateChanged = Format(drScenario("DateChanged"), Variables.TELLERAUser.FormatDateTimeShort)
            Me.ChangedBy = CStr(drScenario("ChangedBy"))

            ' Save sends this counter back, and the procedure reports Success = 0 when the record
            ' has changed since it was loaded.
            Me.ChangeCounter = CInt(drScenario("ChangeCounter"))

        End If

        ' Result tables 2 and 3 are the two weight grids; table 1 is not read here.
        Me.StandardWeights = dsScenario.Tables(2).DefaultView
        Me.PreferenceWeights = dsScenario.Tables(3).DefaultView

        ' Rows can be edited but not added or removed, so GetWeights serializes the same set of
        ' weights that was loaded; sorting is by Sequence, then Preference.
        Me.StandardWeights.AllowNew = False
        Me.StandardWeights.AllowDelete = False
        Me.StandardWeights.Sort = "Sequence, Preference"

        Me.PreferenceWeights.AllowNew = False
        Me.PreferenceWeights.AllowDelete = False
        Me.PreferenceWeights.Sort = "Sequence, Preference"

        ' Uses Me.ID, which is the loaded ID, or the earlier value when no row was returned.
        stcCurrentScenario.ExcludedRooms = TELLERA.Common.List.Rooms(RoomParentType.CampusScenario, Me.ID, 0, Variables.TELLERAUser.ID, stcCurrentScenario.DomainID)

        dac.Dispose()
        dac = Nothing
        cmd = Nothing

    End Sub

    'Saves to the database
    Public Overrides Function Save() As Boolean

        'Set the data access component.
        dac = New TELLERA.Common.DataAccessComponent

        'Set the parameter collection for this database call.
        Dim cmd As SqlParameterCollection = dac.ParameterCollection

        ' When validation fails, Validated has already shown the errors, and control falls to the
        ' end, returning the default False.
        If Me.Validated() Then

            'Set the parameters for the stored procedure.
            Dim intEditType As Integer
            Dim intSuccess As Integer

            ' An ID of 0 marks a scenario that has never been saved, so it is inserted rather than
            ' updated.
            If Me.ID = 0 Then
                intEditType = CInt(TELLERA.Common.Constants.EditType.Add)
            Else
                intEditType = CInt(TELLERA.Common.Constants.EditType.Save)
            End If

            cmd.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmd.Add("@ID", SqlDbType.Int).Value = Me.ID
            cmd.Add("@DomainTermID", SqlDbType.Int).Value = stcCurrentScenario.DomainTermID
            cmd.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentScenario.Description
            cmd.Add("@IgnoreInstructorWeight", SqlDbType.Bit).Value = stcCurrentScenario.IgnoreInstructorWeight
            cmd.Add("@ElevateSISRoomMatchesRoomRequired", SqlDbType.Bit).Value = stcCurrentScenario.ElevateSISRoomMatchesRoomRequired
            cmd.Add("@Locked", SqlDbType.Bit).Value = stcCurrentScenario.Locked
            cmd.Add("@BackToBackGapMinutes", SqlDbType.Int).Value = Me.BackToBackGapMinutes
            cmd.Add("@BoostRequirementWeights", SqlDbType.Bit).Value = Me.BoostRequirementWeights
            cmd.Add("@IncludeEventBookings", SqlDbType.Bit).Value = Me.IncludeEventBookings
            cmd.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            cmd.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
            ' GetWeights reads StandardWeights and PreferenceWeights, which Load assigns.
            cmd.Add("@Weights", SqlDbType.Xml).Value = GetWeights()
            cmd.Add("@CopyScenarioID", SqlDbType.Int).Value = intCopyScenarioID

            Dim dtr As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, cmd)

            ' Add returns the new key in NextCounter; CInt(True) is -1 in VB, so intSuccess
            ' becomes -1 for a positive ID and 0 otherwise, and only 0 counts as failure.
            If intEditType = CInt(TELLERA.Common.Constants.EditType.Add) Then 'Add Record

                If dtr.Read Then
                    Me.ID = CInt(dtr("NextCounter"))
                    dtr.Close()
                    intSuccess = CInt(Me.ID > 0)
                End If

            Else 'Save Record

                If dtr.Read Then
                    ' An update returns a Success column; 0 means the ChangeCounter check did not
                    ' match.
                    intSuccess = CInt(dtr("Success"))
                    dtr.Close()
                End If

            End If

            ' Closes the reader on the path where Read returned False and no branch closed it.
            dtr.Close()

            ' If no row was read, intSuccess stays 0, so an empty result is reported as a
            ' conflicting edit: the object is marked Invalid and the exception propagates to the
            ' caller.
            If intSuccess = 0 Then
                Me.Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            Else

                ' Room changes are written after the main record so that a newly added scenario
                ' already has its ID for @ParentID.
                SaveRooms()

                dac.Dispose()
                dac = Nothing

                cmd = Nothing

                Return True

            End If
        End If

        ' Reached only when validation fails; the function then returns False by default.
        dac.Dispose()
        dac = Nothing

    End Function

    ''' <summary>
    ''' Writes only the excluded-room selections that changed: a room with OriginalValue 0 and
    ''' Selected 1 is added, one with OriginalValue 1 and Selected 0 is removed, and unchanged rooms
    ''' are skipped.
    ''' </summary>
    Private Sub SaveRooms()

        Dim dac As TELLERA.Common.DataAccessComponent

        ' Nothing is written when no room list has been assigned, for example when Load was never
        ' called.
        If stcCurrentScenario.ExcludedRooms IsNot Nothing Then

            'Set the data access component.
            dac = New TELLERA.Common.DataAccessComponent

            'Set the parameter collection for this database call.
            Dim cmd As SqlParameterCollection = dac.ParameterCollection

            Dim lstRemoveIDs As New List(Of Integer)
            Dim lstAddIDs As New List(Of Integer)

            ' The filter stays on the view after this method returns.
            stcCurrentScenario.ExcludedRooms.RowFilter = "OriginalValue <> Selected"

            For Each drv As DataRowView In stcCurrentScenario.ExcludedRooms
                If drv("Selected") = 1 Then
                    lstAddIDs.Add(CInt(drv("ID")))
                Else
                    lstRemoveIDs.Add(CInt(drv("ID")))
                End If
            Next

            ' Removals run before additions, each as a single call with the IDs packed into XML
            ' under a "Rooms" element by GetIDsXML.
            If lstRemoveIDs.Count > 0 Then

                'Set the parameters for the stored procedure.
                cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                cmd.Add("@ParentID", SqlDbType.Int).Value = Me.ID
                cmd.Add("@ParentType", SqlDbType.Int).Value = RoomParentType.CampusScenario
                cmd.Add("@RoomList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstRemoveIDs, "Rooms")

                dac.Execute("tellera_CFG_Edit_Rooms", cmd)

            End If

            If lstAddIDs.Count > 0 Then

                ' Clears the delete call's parameters so the add call carries only its own four.
                cmd.Clear()

                'Set the parameters for the stored procedure.
                cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                cmd.Add("@ParentID", SqlDbType.Int).Value = Me.ID
                cmd.Add("@ParentType", SqlDbType.Int).Value = RoomParentType.CampusScenario
                cmd.Add("@RoomList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstAddIDs, "Rooms")

                dac.Execute("tellera_CFG_Edit_Rooms", cmd)

            End If

            dac.Dispose()
            dac = Nothing

            cmd = Nothing

        End If

    End Sub

    ''' <summary>
    ''' Builds a DataSet named "Weights" with a table "Data" whose columns map to attributes, so
    ''' GetXml gives one Data element per weight with six attributes, standard rows first and then
    ''' preference rows.
    ''' </summary>
    Private Function GetWeights() As String

        Dim dsWeights As New DataSet("Weights")
        Dim dtWeights As DataTable = dsWeights.Tables.Add("Data")

        Dim drWeights As DataRow

        dtWeights.Columns.Add("WeightType", GetType(String)).ColumnMapping = MappingType.Attribute
        dtWeights.Columns.Add("Weight", GetType(String)).ColumnMapping = MappingType.Attribute
        dtWeights.Columns.Add("Value", GetType(String)).ColumnMapping = MappingType.Attribute
        dtWeights.Columns.Add("Include", GetType(String)).ColumnMapping = MappingType.Attribute
        dtWeights.Columns.Add("ExcludeWeight", GetType(String)).ColumnMapping = MappingType.Attribute
        dtWeights.Columns.Add("IgnoreRequirements", GetType(String)).ColumnMapping = MappingType.Attribute

        ' Clearing the filters makes every row serialize, whatever filter the UI last applied.
        StandardWeights.RowFilter = String.Empty
        PreferenceWeights.RowFilter = String.Empty

        'Add each of the standard weight types
        For Each drv As DataRowView In StandardWeights
            drWeights = dtWeights.NewRow()
            drWeights("WeightType") = drv("WeightType")
            drWeights("Weight") = drv("Weight")
            ' Standard weights always go out with Value 0, Include 1 and IgnoreRequirements 0;
            ' only preference rows carry their own values for these columns.
            drWeights("Value") = 0
            drWeights("Include") = 1
            drWeights("ExcludeWeight") = drv("ExcludeWeight")
            drWeights("IgnoreRequirements") = 0
            dtWeights.Rows.Add(drWeights)
        Next

        'Add each of the preference types
        For Each drv As DataRowView In PreferenceWeights
            drWeights = dtWeights.NewRow()
            drWeights("WeightType") = drv("WeightType")
            drWeights("Weight") = drv("Weight")
            drWeights("Value") = drv("Value")
            drWeights("Include") = drv("Include")
            drWeights("ExcludeWeight") = drv("ExcludeWeight")
            drWeights("IgnoreRequirements") = drv("IgnoreRequirements")
            dtWeights.Rows.Add(drWeights)
        Next

        Return dsWeights.GetXml

    End Function

    ''' <summary>
    ''' Confirms with the user before deleting; a result of 0 from Execute is treated as failure and
    ''' throws, while a cancelled prompt or existing errors return False.
    ''' </summary>
    Public Overrides Function Delete(intCampusScenarioID As Integer) As Boolean

        Me.dac = New TELLERA.Common.DataAccessComponent

        'Set the parameter collection for this database call.
        Dim cmd As SqlParameterCollection = dac.ParameterCollection

        'This is always called on items, so there is never a reason to check who pressed the last key.  Just set it to none.
        Me.ErrorList.ErrorType = ErrorList.Type.None

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else

            If Messages.VerifyDelete(Me.Name) Then

                cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                cmd.Add("@ID", SqlDbType.Int).Value = intCampusScenarioID

                If dac.Execute(Me.StoredProcedure, cmd) = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                Else
                    dac.Dispose()
                    dac = Nothing

                    cmd = Nothing

                    Return True
                End If

            End If
        End If

        dac.Dispose()
        dac = Nothing

        ' Nothing in a Boolean function becomes False.
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs the base checks, then checks only the Description column: it is required when the
    ''' schema disallows nulls, limited to ColumnSize characters, and must be unique among scenarios
    ''' with the same DomainTermID, excluding this record's own ID.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        MyBase.Validated()

        For Each drValidation As DataRow In Me.Columns.Rows

            Select Case drValidation("ColumnName").ToString

                Case "Description"
                    Functions.ValidateFieldString(stcCurrentScenario.Description, "Description", CBool((Not drValidation("AllowDBNull"))), CInt(drValidation("ColumnSize")), Me.ErrorList)
                    ' The extra filter limits the duplicate search to the current term, so the
                    ' same description can be used in other terms.
                    Functions.CheckForDuplicates("tblCampusScenario", "Description", stcCurrentScenario.Description, "ID", Me.ID.ToString, Me.ErrorList, "DomainTermID = " & stcCurrentScenario.DomainTermID)

            End Select

            'Set the Selected Field for rowfilter
            Me.SetSelectedField(CStr(drValidation("ColumnName")))

        Next drValidation

        ' Errors are shown here, so callers such as Save only need the Boolean result; the failing
        ' path returns False through Nothing.
        If ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If

        Return Nothing
    End Function

#End Region

End Class
