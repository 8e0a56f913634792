' Runs one of three long jobs on a BackgroundWorker behind a small modal progress window: room
' optimization for a scenario, course synchronization for a term, or publishing a scenario's term.
' The constructor that is called sets the mode and the scenario, term and SIS term values. Load
' titles the window by mode, and the timer tick starts the worker, then loops on the UI thread
' until the worker finishes and the form closes itself. Optimize and Publish each run SyncCourses
' first unless DoNotSync is set, and every outcome is left in fields the caller reads through the
' read-only properties after the dialog closes.
Imports TELLERA.Common
Imports TELLERA.Common.Functions
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.TELLERACampusWebService
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmOptimizeProgress
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Constructor "
    'Progress Modes
    Private Enum ProgressMode As Integer
        Optimize = 1
        SyncCourses = 2
        Publish = 3
    End Enum
    Private intMode As ProgressMode
    Private intScenarioID As Integer
    Private intDomainTermID As Integer
    ''' <summary>
    ''' Set by any catch that handles an error itself instead of rethrowing; exposed through Errors.
    ''' </summary>
    Private blnError As Boolean
    ''' <summary>
    ''' Set only when the publish stored procedure succeeded but pushing room assignments to the
    ''' campus web service failed.
    ''' </summary>
    Private blnSISError As Boolean
    Private blnPromptForEmptyTimes As Boolean
    ''' <summary>
    ''' Holds whatever Boolean the chosen job returned, so in Optimize and Publish modes it reflects
    ''' the whole job and not only the course sync.
    ''' </summary>
    Private blnCourseSyncSuccessful As Boolean
    Private blnResetScenario As Boolean
    Private blnPreassignScenario As Boolean
    ''' <summary>
    ''' Set when the user declines the overwrite warning in SyncCourses.
    ''' </summary>
    Private blnCoursesWithRecordStateAbort As Boolean
    Private strResults As String
    Private strSISTermID As String
    ''' <summary>
    ''' Optional; Optimize changes its RowFilter twice and leaves the second filter applied, so the
    ''' caller's view stays filtered afterwards.
    ''' </summary>
    Private dvwScenarioUnits As DataView
#End Region

#Region " Public Properties "
    ''' <summary>
    ''' Shared across all instances, so the value survives between dialogs; the timer tick resets it
    ''' to 0 before polling, and the polling loop only reads it.
    ''' </summary>
    Public Shared Property ProgressValue As Integer

    Public Shared Property ProgressMax As Integer

    Public ReadOnly Property Errors() As Boolean
        Get
            Return blnError
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing unless Optimize reached AssignRooms.
    ''' </summary>
    Public ReadOnly Property Results() As String
        Get
            Return strResults
        End Get
    End Property

    Public ReadOnly Property CourseSyncSuccessful() As Boolean
        Get
            Return blnCourseSyncSuccessful
        End Get
    End Property

    Public ReadOnly Property CoursesWithRecordStateAbort() As Boolean
        Get
            Return blnCoursesWithRecordStateAbort
        End Get
    End Property

    Public ReadOnly Property SISErrors() As Boolean
        Get
            Return blnSISError
        End Get
    End Property

    ''' <summary>
    ''' Set by the caller before the job starts; skips the course sync inside Optimize and Publish,
    ''' but has no effect in SyncCourses mode.
    ''' </summary>
    Public Property DoNotSync As Boolean

#End Region

#Region " Form Events "
    Private Sub frmOptimizeProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Fixed size regardless of mode.
            Me.Size = New Drawing.Size(394, 89)

            Select Case intMode
                Case ProgressMode.Optimize
                    If blnPreassignScenario Then
                        Me.Text = "Initializing Scenario"
                    Else
                        Me.Text = "Optimizing"
                    End If
                Case ProgressMode.SyncCourses
                    Me.Text = "Synchronizing Courses"
                Case ProgressMode.Publish
                    Me.Text = "Publishing"
            End Select
            ' Mirrors the title, for example "Publishing...".
            lblProgress.Text = Me.Text & "..."
        Catch ex As Exception
            blnError = True
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread; whichever job runs, its return value is stored for
    ''' CourseSyncSuccessful.
    ''' </summary>
    Private Sub bwOptimize_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwOptimize.DoWork
        Select Case intMode
            Case ProgressMode.Optimize
                blnCourseSyncSuccessful = Optimize()
            Case ProgressMode.SyncCourses
                blnCourseSyncSuccessful = SyncCourses()
            Case ProgressMode.Publish
                blnCourseSyncSuccessful = Publish()
        End Select
    End Sub

    Private Sub tmrOptimize_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOptimize.Tick
        Try
            Dim blnProgressStarted As Boolean
            ' The timer is disabled before the worker starts, because the DoEvents call inside the
            ' loop below would dispatch further ticks, and a second RunWorkerAsync on a busy
            ' worker throws.
            tmrOptimize.Enabled = False
            bwOptimize.RunWorkerAsync()

            If intMode = ProgressMode.Optimize Then
                lblProgress.Text = "Initializing..."
            End If

            ' Cleared so that a count left from an earlier run cannot switch the bar to continuous
            ' before this run reports progress.
            ProgressValue = 0
            prgOptimize.Style = ProgressBarStyle.Marquee

            While bwOptimize.IsBusy

                lblProgress.Visible = True

                ' Only optimization with a positive count moves the bar from marquee to
                ' determinate; the first such pass switches the style and takes the current
                ' maximum.
                If intMode = ProgressMode.Optimize AndAlso frmOptimizeProgress.ProgressValue > 0 Then

                    If Not blnProgressStarted Then
                        blnProgressStarted = True
                        prgOptimize.Style = ProgressBarStyle.Continuous
                        prgOptimize.Maximum = ProgressMax
                    End If

                    ' The maximum only grows: if ProgressMax goes from 200 to 250 the bar becomes
                    ' 250, but a later drop to 150 leaves it at 250.
                    If prgOptimize.Maximum < ProgressMax Then
                        prgOptimize.Maximum = ProgressMax
                    End If

                    prgOptimize.Value = ProgressValue
                    ' With ProgressValue 37 and ProgressMax 120 this reads "Optimizing 37 of 120 "
                    ' followed by the configured singular room title and " assignments".
                    lblProgress.Text = "Optimizing " & ProgressValue & " of " & ProgressMax & " " & TELLERASettings.RoomTitleSingular & " assignments"
                    prgOptimize.Invalidate()
                    lblProgress.Invalidate()
                ElseIf prgOptimize.Value >= prgOptimize.Maximum Then
                    prgOptimize.Value = 0
                Else
                    ' A short sleep keeps the loop from spinning at full speed while nothing
                    ' changes.
                    System.Threading.Thread.Sleep(10)
                End If

                ' The loop runs on the UI thread, so pumping messages here is what keeps the
                ' window painting and responsive until the worker is done.
                System.Windows.Forms.Application.DoEvents()

                Me.Cursor = Cursors.WaitCursor
            End While

            'Set to max to give user sense of accomplishment
            prgOptimize.Value = prgOptimize.Maximum
            System.Threading.Thread.Sleep(10)
            ' The form closes itself once the worker has finished; an exception in this method
            ' skips this line.
            bwOptimize.Dispose()
            Me.Close()
        Catch ex As Exception
            blnError = True
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Constructor Overrides "
    ''' <summary>
    ''' Course-sync mode with the empty-times prompt defaulted to True.
    ''' </summary>
    Public Sub New(ByVal intDomainTerm As Integer, ByVal strSISTerm As String)
        Me.New(intDomainTerm, strSISTerm, True)
    End Sub

    Public Sub New(ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal blnPrompt As Boolean)
        InitializeComponent()

        intDomainTermID = intDomainTerm
        strSISTermID = strSISTerm
        blnPromptForEmptyTimes = blnPrompt

        intMode = ProgressMode.SyncCourses
    End Sub

    ''' <summary>
    ''' Optimize mode with only a scenario; the term ID stays 0 and the SIS term stays Nothing, and
    ''' SyncCourses runs with those values unless DoNotSync is set.
    ''' </summary>
    Public Sub New(ByVal intScenario As Integer)

        InitializeComponent()
        intScenarioID = intScenario
        intMode = ProgressMode.Optimize

    End Sub

    ''' <summary>
    ''' Each shorter scenario overload chains to the full constructor with these defaults: publish
    ''' False, no unit view, reset True, preassign False, unless the overload passes its own value.
    ''' </summary>
    Public Sub New(ByVal intScenario As Integer, ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal blnPrompt As Boolean)
        Me.New(intScenario, intDomainTerm, strSISTerm, blnPrompt, False, Nothing, True, False)
    End Sub

    Public Sub New(ByVal intScenario As Integer, ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal blnPrompt As Boolean, ByVal blnPreassign As Boolean)
        Me.New(intScenario, intDomainTerm, strSISTerm, blnPrompt, False, Nothing, True, blnPreassign)
    End Sub

    Public Sub New(ByVal intScenario As Integer, ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal blnPrompt As Boolean, ByVal dvwUnits As DataView, ByVal blnReset As Boolean)
        Me.New(intScenario, intDomainTerm, strSISTerm, blnPrompt, False, dvwUnits, blnReset, False)
    End Sub

    Public Sub New(ByVal intScenario As Integer, ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal blnPrompt As Boolean, ByVal blnPublish As Boolean, ByVal blnPreassign As Boolean)
        Me.New(intScenario, intDomainTerm, strSISTerm, blnPrompt, blnPublish, Nothing, True, blnPreassign)
    End Sub

    ''' <summary>
    ''' Only blnPublish decides the mode here: Publish if True, otherwise Optimize; course-sync mode
    ''' is reachable only through the term-only constructors.
    ''' </summary>
    Public Sub New(ByVal intScenario As Integer, ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal blnPrompt As Boolean, ByVal blnPublish As Boolean, ByVal dvwUnits As DataView, ByVal blnReset As Boolean, ByVal blnPreassign As Boolean)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        intScenarioID = intScenario
        intDomainTermID = intDomainTerm
        strSISTermID = strSISTerm
        blnPromptForEmptyTimes = blnPrompt
        dvwScenarioUnits = dvwUnits
        blnResetScenario = blnReset
        blnPreassignScenario = blnPreassign
        If blnPublish Then
            intMode = ProgressMode.Publish
        Else
            intMode = ProgressMode.Optimize
        End If
    End Sub


#End Region

#Region " Private Functions "
    ''' <summary>
    ''' Syncs courses first (a False sync result ends the job with False), builds two ID lists from
    ''' the optional unit view, and hands them to AssignRooms, whose returned text becomes Results.
    ''' </summary>
    Private Function Optimize() As Boolean
        Try
            If Not DoNotSync Then
                If Not SyncCourses() Then
                    Return False
                End If
            End If

            Dim lstScenarioUnitsWithRestrictions As List(Of Integer) = New List(Of Integer)
            Dim lstSelectedScenarioUnits As List(Of Integer) = New List(Of Integer)

            ' With no unit view, both lists go to AssignRooms empty.
            If dvwScenarioUnits IsNot Nothing Then
                ' First pass collects the IDs of rows whose Selected column is 1.
                dvwScenarioUnits.RowFilter = "Selected = 1"
                For Each drvRow As DataRowView In dvwScenarioUnits
                    lstSelectedScenarioUnits.Add(CInt(drvRow.Item("ID")))
                Next
                ' Second pass collects rows whose OriginalValue is 2 but whose Selected is no
                ' longer 2.
                dvwScenarioUnits.RowFilter = "Selected <> 2 AND OriginalValue = 2"
                If dvwScenarioUnits.Count > 0 Then
                    For Each drvRow As DataRowView In dvwScenarioUnits
                        lstScenarioUnitsWithRestrictions.Add(CInt(drvRow.Item("ID")))
                    Next
                End If
            End If

            Dim objOptimizer As Optimizer = New Optimizer
            strResults = objOptimizer.AssignRooms(intScenarioID, blnResetScenario, blnPreassignScenario, lstSelectedScenarioUnits, lstScenarioUnitsWithRestrictions)

            Return True
        Catch ex As Exception
            ' After this catch the function falls off the end and returns the Boolean default,
            ' False.
            blnError = True
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Syncs courses, runs the publish stored procedure, and then, unless manual publish is
    ''' configured, sends each published course date's room to the campus web service and records it
    ''' locally; web-service failures are reported but still return True.
    ''' </summary>
    Private Function Publish() As Boolean
        Dim components As TELLERA.Common.DataAccessComponent = Nothing
        ' The shared setting is captured so the Finally block can restore it on every exit path,
        ' including the early Return False.
        Dim blnNoTimeOut As Boolean = TELLERA.Common.DataAccessComponent.NoTimeOut
        Try
            If Not DoNotSync Then
                If Not SyncCourses() Then
                    Return False
                End If
            End If

            components = New TELLERA.Common.DataAccessComponent
            Dim parameters As SqlClient.SqlParameterCollection = components.ParameterCollection
            ' This is set through the type, so it applies to every DataAccessComponent and not
            ' just this instance; its earlier value is put back at the end.
            TELLERA.Common.DataAccessComponent.NoTimeOut = True
            parameters.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID
            parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            parameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            components.Execute("tellera_CAM_Publish", parameters)

            ' When manual publishing is configured, nothing is sent; a note that the SIS needs a
            ' manual update is logged instead.
            If Not TELLERASettings.CampusManualPublish Then
                Dim service As TELLERA.Common.TELLERACampusWebService.TelleraCampusService = Nothing
                Dim transaction As DataAccessComponent = Nothing
                Try
                    service = New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
                    service.Url = TELLERASettings.CampusWebServiceURL

                    Dim strToken As String

                    ' Network users are authenticated by network ID; otherwise the stored password
                    ' is decrypted and sent with the user name.
                    If (TELLERAUser.IALoggedIn) Then
                        strToken = GetPublicToken(service.AuthenticateNetworkUser(TELLERAUser.NetworkID))
                    Else
                        strToken = GetPublicToken(service.AuthenticateUser(TELLERAUser.UserName, Decrypt(TELLERAUser.Password)))
                    End If

                    ' The same parameter collection is reused, so the publish parameters must be
                    ' cleared before the dates query.
                    parameters.Clear()
                    parameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
                    Dim dvwDates As DataView = components.Retrieve("tellera_CAM_PublishedCourseDates", parameters)

                    ' Per-row room updates run through a second data component.
                    transaction = New DataAccessComponent
                    Dim parametersT As SqlClient.SqlParameterCollection = transaction.ParameterCollection

                    Dim firstException As Exception = Nothing

                    ' For each row the web service is updated before the local record; if the web
                    ' call throws, that row's local update is skipped. The loop still continues,
                    ' and only the first exception is kept and rethrown afterwards, so one bad row
                    ' does not stop the rest.
                    For Each drvRow As DataRowView In dvwDates
                        Try
                            service.UpdateCourseDate(strToken, CInt(drvRow.Item("CourseDatesID")), CInt(drvRow.Item("RoomID")))
                            parametersT.Clear()
                            parametersT.Add("@CourseDatesID", SqlDbType.Int).Value = drvRow.Item("CourseDatesID")
                            parametersT.Add("@RoomID", SqlDbType.Int).Value = drvRow.Item("RoomID")
                            transaction.Execute("tellera_CAM_UpdateCourseDatesRoom", parametersT)
                        Catch ex As Exception
                            If firstException Is Nothing Then
                                firstException = ex
                            End If
                        End Try
                    Next

                    ' Set to Nothing after disposing, so the Finally block below does not dispose
                    ' them a second time.
                    service.Dispose()
                    service = Nothing
                    transaction.Dispose()
                    transaction = Nothing
                    parametersT = Nothing

                    If Not firstException Is Nothing Then
                        Throw firstException
                    End If

                Catch ex As Exception
                    ' This catch swallows the failure, so Publish still returns True; the caller
                    ' instead sees SISErrors set and the dialog result set to OK.
                    ErrorHandler(ex, False)
                    LogWebServiceError(intDomainTermID, ex.Message)
                    MessageBox.Show("Term was published in TELLERA. However an error occurred while publishing " & TELLERASettings.RoomTitleSingular & " assignments to the " & TELLERASettings.SISTitle & ".",
                                    "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    blnSISError = True
                    Me.DialogResult = DialogResult.OK
                Finally
                    If service IsNot Nothing Then service.Dispose()
                    If transaction IsNot Nothing Then transaction.Dispose()
                End Try
            Else
                LogWebServiceError(intDomainTermID, "Manual " & TELLERASettings.SISTitle & " Update Required.")
            End If

            ' Set to Nothing after disposing, so the outer Finally skips it.
            components.Dispose()
            components = Nothing
            parameters = Nothing

            Return True
        Catch ex As Exception
            ' An error before the web-service stage lands here and the function returns False.
            blnError = True
            ErrorHandler(ex)
        Finally
            TELLERA.Common.DataAccessComponent.NoTimeOut = blnNoTimeOut
            If components IsNot Nothing Then components.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Warns when courses in the term carry edited record states; if the user agrees, it syncs
    ''' instructors and then loads the term's courses, returning LoadCourses' result.
    ''' </summary>
    Private Function SyncCourses() As Boolean
        Try
            'warn user about overwriting any courses defined in 'Define & Edit Mode'
            Dim intNumber As Integer = DomainTermStatesExist(intDomainTermID)
            If intNumber > 0 Then
                If MessageBox.Show("WARNING: You have made changes to " & intNumber & " Course(s) in 'Define & Edit Mode' that will be overwritten if changes were not made in SIS. Is it OK to continue?", "Overwrite", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    blnCoursesWithRecordStateAbort = True
                    ' Returning False here makes Optimize and Publish return False as well without
                    ' running their own work.
                    Return False
                End If
            End If

            Select Case intMode
                ' Optimize and Publish pass False as the third LoadCourses argument; course-sync
                ' mode uses the call's default.
                Case ProgressMode.Optimize, ProgressMode.Publish
                    'Perform instructor sync first in its own transaction. If courses are changed in the
                    'course sync, we want the instructor sync changes persisted even we abort the overall course sync transaction.
                    Functions.SyncInstructors()
                    Return Functions.LoadCourses(intDomainTermID, strSISTermID, False)
                Case ProgressMode.SyncCourses
                    Functions.SyncInstructors()
                    Return Functions.LoadCourses(intDomainTermID, strSISTermID)
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            ' In Optimize and Publish modes the error is rethrown as a plain message, so the
            ' calling job's catch sets blnError and reports it; in other modes it is handled here,
            ' and the function returns False.
            Select Case intMode
                Case ProgressMode.Optimize
                    ErrorHandler(ex, False)
                    Throw New Exception("An error occurred while synchronizing Courses. Scenario was not run successfully. See the Event Log for details.")
                Case ProgressMode.SyncCourses

                    blnError = True
                    ErrorHandler(ex)
                Case ProgressMode.Publish
                    ErrorHandler(ex, False)
                    Throw New Exception("An error occurred while synchronizing Courses. Term was not published. See the Event Log for details.")
                Case Else

                    blnError = True
                    ErrorHandler(ex)
            End Select
        End Try
    End Function

    ''' <summary>
    ''' Returns the CourseCount column of the first result row, or 0 when the procedure returns no
    ''' rows; the reader and component are closed in the Finally block, but any exception still
    ''' reaches SyncCourses.
    ''' </summary>
    Private Function DomainTermStatesExist(ByVal intDomainTermID As Integer) As Integer
        Dim components As New TELLERA.Common.DataAccessComponent
        Dim parameters As SqlClient.SqlParameterCollection = components.ParameterCollection
        Dim intCount As Integer
        Dim reader As DataTableReader = Nothing
        Try
            parameters.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            reader = components.ExecuteReader("tellera_CAM_NumberOfCoursesWithRecordState", parameters)
            ' With no row, intCount keeps its default of 0, so no warning is shown.
            If reader.Read Then
                intCount = CInt(reader.Item("CourseCount"))
            End If
        Finally
            If reader IsNot Nothing Then reader.Close()
            components.Dispose()
        End Try
        parameters = Nothing
        Return intCount
    End Function

#End Region

End Class
