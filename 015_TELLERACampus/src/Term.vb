' Loads and saves one campus-domain term row through a single stored procedure, where an edit-type
' parameter selects read, add or edit. Load fills the read-only fields and settable properties
' from the returned row. It then builds the process checklist from a direct table query and reads
' the excluded dates. Save validates against the column schema Load captured, writes the main row,
' and only then writes process changes and the excluded-date list under the term's ID. The shared
' dac field carries one data-access component through each of these sequences and is disposed at
' the end of each.
Imports TELLERA.Reservations
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' One term of a campus domain, read and written through tellera_CAM_Term_Edit. Its enabled
''' processes and excluded dates are saved separately after the main row.
''' </summary>
Public Class Term
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Member Variables"
    ''' <summary>
    ''' The read-only term fields below are assigned only in Load, so callers cannot change them
    ''' through the properties.
    ''' </summary>
    Private strTermCode As String
    Private strTermDescription As String
    Private strScenarioDescription As String
    Private blnPublished As Boolean
    Private dteStartDate As Date
    Private dteEndDate As Date
    Private dteDateLastSynchronized As Date
    ''' <summary>
    ''' Data-access component shared by Load or Save with the helpers they call. SetExcludedDates,
    ''' SaveProcesses and SaveExcludedDates reuse it and its parameter collection, so they must run
    ''' while it is still set, before it is disposed.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent
#End Region

#Region "Properties"
    Public ReadOnly Property TermCode() As String
        Get
            Return strTermCode
        End Get
    End Property

    Public ReadOnly Property TermDescription() As String
        Get
            Return strTermDescription
        End Get
    End Property

    Public ReadOnly Property ScenarioDescription() As String
        Get
            Return strScenarioDescription
        End Get
    End Property

    Public ReadOnly Property Published() As Boolean
        Get
            Return blnPublished
        End Get
    End Property

    Public ReadOnly Property StartDate() As Date
        Get
            Return dteStartDate
        End Get
    End Property

    Public ReadOnly Property EndDate() As Date
        Get
            Return dteEndDate
        End Get
    End Property

    Public ReadOnly Property DateLastSynchronized() As Date
        Get
            Return dteDateLastSynchronized
        End Get
    End Property

    Public Property Status() As String

    Public Property AvailableToUnits() As Boolean

    Public Property ScenarioID() As Integer

    Public Property Notes() As String

    ''' <summary>
    ''' Checklist built by SecurityProcesses, with one row per process holding ID, Description, and
    ''' OriginalValue and Selected flags of 0 or 1. Callers change Selected, and SaveProcesses
    ''' writes only rows where it differs from OriginalValue.
    ''' </summary>
    Public Property Processes() As DataView

    ''' <summary>
    ''' Holds the term's excluded dates. Load replaces its contents, and SaveExcludedDates converts
    ''' each entry to Date, so every entry must be convertible to Date.
    ''' </summary>
    Public Property ExcludedDates() As New ArrayList

    Public Property UseActualCount() As Boolean

    Public Property AutoSync() As Boolean

    Public Property LastAutoSyncDate() As Date

    Public Property AutoProcess() As Boolean

    ''' <summary>
    ''' Not a database column: Load sets it True when AutoSyncExecutionTime differs from #1/1/1900#,
    ''' and Validated requires an execution time only when it is True.
    ''' </summary>
    Public Property AutoSyncOncePerDay() As Boolean

    ''' <summary>
    ''' #1/1/1900# marks that no execution time is set; Save leaves out the parameter when it holds
    ''' that value.
    ''' </summary>
    Public Property AutoSyncExecutionTime() As Date

    Public Property ScenariosExist() As Boolean

    Public Property Domain() As String

    Public Property PublishStatus() As String

    Public Property ConflictStatus() As String

    Public Property CrossListStatus() As String

    Public Property OverrideExistingBookings() As Boolean

    Public Property OverrideConflictStatus() As String

    Public Property GroupName() As String

    Public Property EventType() As String

    Public Property ReservationSource() As String

    Public Property UnassignedRoom() As String

    Public Property TimeBlockTemplateID() As Integer

    Public Property PostPublishOverrideExistingBookings() As Boolean
#End Region

#Region "Constructor"
    Public Sub New()
        ' The stored procedure name passed here is the one Load and Save later reach through
        ' MyBase.StoredProcedure.
        MyBase.New("Term", "tellera_CAM_Term_Edit")

    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' Reads the term with the given ID using the read edit type, and copies the audit fields into
    ''' the base object with dates formatted by the current user's short date-time format. When no
    ''' row comes back, ID and fields keep their previous values, yet the process checklist and
    ''' excluded dates are still built for the object's current ID.
    ''' </summary>
    Public Overrides Sub Load(intCampusDomainTermID As Integer)
        Dim seReader As DataTableReader
        Dim sprocParameters As SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent

        ' Setup parameters for stored procedure.
        sprocParameters = dac.ParameterCollection
        ' Mode can be inferred by the parameters passed to the sproc
        sprocParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.ReadOption
        sprocParameters.Add("@ID", SqlDbType.Int).Value = intCampusDomainTermID

        ' Reader
        Try
        TELLERA.Common.DataAccessComponent.PersistConnection = True
        ' The schema table fetched next for the same call becomes MyBase.Columns, which Validated
        ' walks to learn each column's nullability and size.
        seReader = dac.ExecuteReader(MyBase.StoredProcedure, sprocParameters)

        ' Set datacontrollers
        Columns = dac.GetSchemaTable(MyBase.StoredProcedure, sprocParameters)

        If seReader.Read Then
            MyBase.ID = intCampusDomainTermID

            strTermCode = seReader("TermCode")

            strTermDescription = seReader("TermDescription")

            Status = Nz(seReader("Status"), String.Empty)
            Notes = Nz(seReader("Notes"), String.Empty)

            MyBase.Active = seReader("Active")

            UseActualCount = seReader("UseActualCount")

            blnPublished = seReader("Published")

            dteStartDate = Nz(seReader("StartDate"), Nothing)
            dteEndDate = Nz(seReader("EndDate"), Nothing)
            dteDateLastSynchronized = Nz(seReader("DateLastSynchronized"), Nothing)

            AvailableToUnits = seReader("AvailableToUnits")

            ScenarioID = seReader("ScenarioID")

            strScenarioDescription = seReader("ScenarioDescription")

            AutoSync = seReader("AutoSync")
            LastAutoSyncDate = Nz(seReader("LastAutoSyncDate"), Nothing)
            AutoProcess = seReader("AutoProcess")

            ScenariosExist = seReader("ScenariosExist")
            Domain = Nz(seReader("Domain"), String.Empty)
            PublishStatus = Nz(seReader("PublishStatus"), String.Empty)
            ConflictStatus = Nz(seReader("ConflictStatus"), String.Empty)
            CrossListStatus = Nz(seReader("CrossListStatus"), String.Empty)

            OverrideExistingBookings = seReader("OverrideExistingBookings")
            OverrideConflictStatus = Nz(seReader("OverrideConflictStatus"), String.Empty)

            GroupName = Nz(seReader("GroupName"), String.Empty)
            EventType = Nz(seReader("EventType"), String.Empty)
            ReservationSource = Nz(seReader("ReservationSource"), String.Empty)

            UnassignedRoom = Nz(seReader("UnassignedRoom"), String.Empty)

            ' The #1/1/1900# here is the same value that Save and the check below compare against
            ' to tell whether a daily execution time is set.
            AutoSyncExecutionTime = Nz(seReader("AutoSyncExecutionTime"), #1/1/1900#)

            TimeBlockTemplateID = seReader("TimeBlockTemplateID")

            PostPublishOverrideExistingBookings = seReader("PostPublishOverrideExistingBookings")

            ' Audit fields
            MyBase.DateAdded = Format(seReader("DateAdded"), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            MyBase.AddedBy = seReader("AddedBy")
            MyBase.DateChanged = Format(seReader("DateChanged"), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            MyBase.ChangedBy = seReader("ChangedBy")
            MyBase.ChangeCounter = seReader("ChangeCounter")
        End If
        ' Close Reader
        seReader.Close()

        ' For example, an execution time of 1/1/1900 06:30 differs from the marker, so
        ' AutoSyncOncePerDay becomes True; the flag is only ever set True here, never cleared.
        If AutoSyncExecutionTime <> #1/1/1900# Then
            AutoSyncOncePerDay = True
        End If
        ' The process checklist and excluded dates depend on MyBase.ID set above, and
        ' SetExcludedDates also needs dac, which is disposed only after it returns.
        Processes = SecurityProcesses()

        SetExcludedDates()

        dac.Dispose()
        dac = Nothing
        sprocParameters = Nothing
        Finally
            If seReader IsNot Nothing Then seReader.Close()
            If dac IsNot Nothing Then dac.Dispose()
            dac = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the main row, processes and excluded dates are all written; when Validated
    ''' fails, nothing is written and the function returns its default False. A zero result from the
    ''' procedure is treated as a conflict with another user's edit: the object is marked invalid
    ''' and an exception is thrown before any child data is saved.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim intReturnValue As Integer
        Dim intEditType As Integer
        Dim seReader As DataTableReader
        Dim sprocParameters As SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent

        ' Setup parameters for stored procedure.
        sprocParameters = dac.ParameterCollection

        ' Validate object
        If Validated() Then
            ' Are we adding or editing?
            If MyBase.ID = 0 Then
                ' ID 0 means the term is not yet stored, so the procedure inserts the row and
                ' returns the new ID.
                intEditType = TELLERA.Common.Constants.EditType.Add
            Else
                intEditType = TELLERA.Common.Constants.EditType.Edit
            End If

            ' Mode can be inferred by the parameters passed to the sproc
            sprocParameters.Add("@EditType", SqlDbType.Int).Value = intEditType

            sprocParameters.Add("@ID", SqlDbType.Int).Value = MyBase.ID

            sprocParameters.Add("@Status", SqlDbType.NVarChar).Value = Status
            sprocParameters.Add("@AvailableToUnits", SqlDbType.Bit).Value = AvailableToUnits
            sprocParameters.Add("@ScenarioID", SqlDbType.Int).Value = ScenarioID
            sprocParameters.Add("@Notes", SqlDbType.NVarChar).Value = Notes

            sprocParameters.Add("@Active", SqlDbType.Bit).Value = MyBase.Active
            sprocParameters.Add("@UseActualCount", SqlDbType.Bit).Value = UseActualCount
            sprocParameters.Add("@AutoSync", SqlDbType.Bit).Value = AutoSync
            ' An unset Date equals Nothing, the Date type's default, so the parameter is left out
            ' rather than sending that default.
            If LastAutoSyncDate <> Nothing Then
                sprocParameters.Add("@LastAutoSyncDate", SqlDbType.DateTime).Value = LastAutoSyncDate
            End If

            If AutoSyncExecutionTime <> #1/1/1900# Then
                sprocParameters.Add("@AutoSyncExecutionTime", SqlDbType.DateTime).Value = AutoSyncExecutionTime
            End If

            sprocParameters.Add("@AutoProcess", SqlDbType.Bit).Value = AutoProcess

            sprocParameters.Add("@TimeBlockTemplateID", SqlDbType.Int).Value = TimeBlockTemplateID

            sprocParameters.Add("@PostPublishOverrideExistingBookings", SqlDbType.Bit).Value = PostPublishOverrideExistingBookings

            sprocParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
            ' The ChangeCounter read by Load lets the procedure detect an edit made by someone
            ' else; a mismatch shows up as a zero Success value below.
            sprocParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            seReader = dac.ExecuteReader(MyBase.StoredProcedure, sprocParameters)

            If intEditType = TELLERA.Common.Constants.EditType.Add Then
                ' Get new id
                If seReader.Read Then
                    MyBase.ID = seReader("NextCounter")
                    seReader.Close()

                    ' A Boolean stored in an Integer becomes -1 for True and 0 for False. A new ID
                    ' of 57 therefore gives -1 and passes the zero check, while an ID of 0 gives 0
                    ' and fails it.
                    intReturnValue = (MyBase.ID > 0)
                End If
            Else
                If seReader.Read Then
                    intReturnValue = seReader("Success")
                    seReader.Close()
                End If
            End If
            seReader.Close()

            ' Also reached when the reader returned no row, since intReturnValue keeps its initial
            ' 0.
            If intReturnValue = 0 Then
                MyBase.Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            ' Save stuff
            SaveProcesses()

            ' Both child saves run after the main row, so a newly added term already carries the
            ' ID they send.
            SaveExcludedDates()

            dac.Dispose()
            dac = Nothing
            sprocParameters = Nothing

            Return True
        End If
    End Function

    ''' <summary>
    ''' Checks each field against the schema in MyBase.Columns, so it depends on Columns being
    ''' filled, and only the listed columns are checked. Returns True when the error list is empty;
    ''' otherwise it shows the list and returns the default False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()

        For Each dtrRow As DataRow In MyBase.Columns.Rows
            Select Case dtrRow("ColumnName").ToString
                Case "Status"
                    ' Status is reported to the user as Phase, and whether it is required and its
                    ' maximum length come from the column's AllowDBNull and ColumnSize.
                    ValidateFieldString(Status, "Phase", Not dtrRow("AllowDBNull"), dtrRow("ColumnSize"), MyBase.ErrorList)

                Case "Notes"
                    ValidateFieldString(Notes, "Notes", Not dtrRow("AllowDBNull"), dtrRow("ColumnSize"), MyBase.ErrorList)

                Case "ScenarioID"
                    ValidateFieldComboBox(ScenarioID, "Scenario", MyBase.ErrorList)

                Case "LastAutoSyncDate"
                    ' The last sync date is required only while AutoSync is on, and the execution
                    ' time only while AutoSyncOncePerDay is on.
                    If AutoSync Then
                        ValidateFieldDate(LastAutoSyncDate, "Last Date of Auto Sync", True, MyBase.ErrorList)
                    End If
                Case "AutoSyncExecutionTime"
                    If AutoSyncOncePerDay Then
                        ValidateFieldTime(AutoSyncExecutionTime, "Auto Sync Once Per Day Execution Time", True)
                    End If
                Case "TimeBlockTemplateID"
                    ValidateFieldComboBox(TimeBlockTemplateID, "Time Block Template", MyBase.ErrorList)
            End Select
            ' Runs for every schema column, whether or not it matched a case above.
            MyBase.SetSelectedField(dtrRow("ColumnName"))
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads the ProcessIDs linked to this term, then adds one row per CampusDomainTermProcess
    ''' value, sorted by Description. OriginalValue and Selected both start at 1 for linked
    ''' processes and 0 otherwise. For example, if only SetCoursePreferences is linked, its row
    ''' holds 1 and 1 while DefineEditCourses holds 0 and 0.
    ''' </summary>
    Private Function SecurityProcesses() As DataView
        Dim intValue As Integer
        Dim intOrigValue As Integer
        Dim dtrRow As DataRow
        Dim dtrReader As DataTableReader
        Dim dtView As New DataView
        Dim dt As New DataTable("Data")
        Dim db As TELLERA.Common.DataAccessComponent
        Dim intRows As New List(Of Integer)

        ' Get existing processes
        db = New Common.DataAccessComponent
        ' Uses its own data-access component, separate from the dac field.
        dtrReader = db.ExecuteReader("SELECT ProcessID FROM tblCampusDomainTermProcess WHERE DomainTermID = " & MyBase.ID)
        While dtrReader.Read
            intRows.Add(dtrReader("ProcessID"))
        End While
        dtrReader.Close()
        db.Dispose()
        db = Nothing
        dtrReader = Nothing

        dt.Columns.Add("Description", Type.GetType("System.String"))
        dt.Columns.Add("ID", Type.GetType("System.Int32"))
        dt.Columns.Add("OriginalValue", Type.GetType("System.Int32"))
        dt.Columns.Add("Selected", Type.GetType("System.Int32"))

        For Each intValue In [Enum].GetValues(GetType(TELLERA.Common.Constants.CampusDomainTermProcess))
            dtrRow = dt.NewRow()

            Select Case intValue
                Case TELLERA.Common.Constants.CampusDomainTermProcess.DefineEditCourses
                    dtrRow(0) = "Define & Edit Courses"
                Case TELLERA.Common.Constants.CampusDomainTermProcess.SetCoursePreferences
                    dtrRow(0) = "Set Course Preferences"
            End Select

            dtrRow(1) = intValue

            ' Equal starting values mean SaveProcesses sees no change until a caller edits
            ' Selected.
            If intRows.Contains(intValue) Then
                intOrigValue = 1
            Else
                intOrigValue = 0
            End If
            dtrRow(2) = intOrigValue
            dtrRow(3) = intOrigValue

            dt.Rows.Add(dtrRow)
        Next

        dtView.Table = dt
        dtView.Sort = "Description"

        Return dtView
    End Function

    ''' <summary>
    ''' Fills ExcludedDates from the excluded-dates procedure in read mode, reusing the dac field's
    ''' parameter collection. The collection is cleared first because Load left its own parameters
    ''' there.
    ''' </summary>
    Private Sub SetExcludedDates()
        Dim sprocParameters As SqlClient.SqlParameterCollection
        Dim dtrReader As DataTableReader

        ' Populate Excluded Dates
        sprocParameters = dac.ParameterCollection
        sprocParameters.Clear()

        sprocParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.ReadOption
        sprocParameters.Add("@DomainTermID", SqlDbType.Int).Value = MyBase.ID

        dtrReader = dac.ExecuteReader("tellera_CAM_Term_Edit_ExcludedDates", sprocParameters)

        ExcludedDates.Clear()
        While dtrReader.Read
            ' Adds to the list, which is cleared first, so loading the same object twice holds
            ' each date once.
            ExcludedDates.Add(dtrReader("Date"))
        End While

        dtrReader.Close()

        sprocParameters = Nothing
    End Sub

    ''' <summary>
    ''' Writes only changed checklist rows: a row going from 0 to 1 is added and one going from 1 to
    ''' 0 is deleted. The row filter stays on Processes afterwards, so the view then shows only
    ''' those changed rows.
    ''' </summary>
    Private Sub SaveProcesses()
        Dim drwRow As DataRowView
        Dim sprocParameters As SqlClient.SqlParameterCollection

        Processes.RowFilter = "OriginalValue <> Selected"
        sprocParameters = dac.ParameterCollection
        For Each drwRow In Processes
            ' Cleared for each row because the same collection is reused for every call, and on
            ' the first pass it still holds Save's main-row parameters.
            sprocParameters.Clear()
            If drwRow("Selected") = 1 Then
                sprocParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Add
                sprocParameters.Add("@DomainTermID", SqlDbType.Int).Value = MyBase.ID
                sprocParameters.Add("@ProcessID", SqlDbType.Int).Value = drwRow("ID")
            Else
                sprocParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Delete
                sprocParameters.Add("@DomainTermID", SqlDbType.Int).Value = MyBase.ID
                sprocParameters.Add("@ProcessID", SqlDbType.Int).Value = drwRow("ID")
            End If

            dac.Execute("tellera_CAM_Term_Edit_Processes", sprocParameters)
        Next
        sprocParameters = Nothing
    End Sub

    ''' <summary>
    ''' Sends all excluded dates in one call as XML, for the procedure to reconcile against the
    ''' stored list. With the Date column mapped as an attribute, GetXml yields one Data element per
    ''' date, each carrying a Date attribute, inside a Dates root. An empty list sends a Dates root
    ''' with no Data elements.
    ''' </summary>
    Private Sub SaveExcludedDates()
        Dim dts As New DataSet("Dates")
        Dim dtb As DataTable = dts.Tables.Add("Data")
        Dim dtr As DataRow
        Dim sprocParameters As SqlClient.SqlParameterCollection
        Dim dat As Date

        dtb.Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        ' Create dataset here based on items in excluded dates arraylist
        For Each dat In ExcludedDates
            dtr = dtb.NewRow
            ' Each date is stored as the string returned by GetUSDateTimeSQL, which is why the
            ' column is typed String.
            dtr("Date") = Reservations.Functions.GetUSDateTimeSQL(dat)
            dtb.Rows.Add(dtr)
        Next

        ' Save stuff
        sprocParameters = dac.ParameterCollection
        sprocParameters.Clear()
        sprocParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.AddDeleteEditList
        sprocParameters.Add("@DomainTermID", SqlDbType.Int).Value = MyBase.ID
        sprocParameters.Add("@DateList", SqlDbType.Xml).Value = dts.GetXml

        dac.Execute("tellera_CAM_Term_Edit_ExcludedDates", sprocParameters)

        sprocParameters = Nothing
    End Sub

    Public Overrides Function Delete(intID As Integer) As Boolean
    End Function
#End Region

End Class
