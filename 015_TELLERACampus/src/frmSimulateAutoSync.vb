Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' Runs the sync on a background worker as soon as the timer first ticks, shows per-term progress,
''' and closes itself when the worker finishes.
''' </summary>
Public Class frmSimulateAutoSync

#Region "Private Declarations"
    Private strAutoSyncUserNameInternal As String   'Internal Username for Auto Sync
    Private strAutoSyncUserName As String           'Username for Auto Sync
    Private strAutoSyncPassword As String           'Password for Auto Sync
    Private strAutoSyncNetworkID As String          'Network ID for Auto Sync
#End Region

#Region "Progress Variables"
    ''' <summary>
    ''' The progress fields are Shared, so they outlive this form instance. Tick resets
    ''' ProgressValue to 0 but never resets ProgressMax.
    ''' </summary>
    Public Shared Property ProgressValue() As Integer
        Get
            Return _ProgressValue
        End Get
        Set(ByVal Value As Integer)
            _ProgressValue = Value
        End Set
    End Property
    Private Shared _ProgressValue As Integer

    Public Shared Property ProgressMax() As Integer
        Get
            Return _ProgressMax
        End Get
        Set(ByVal Value As Integer)
            _ProgressMax = Value
        End Set
    End Property
    Private Shared _ProgressMax As Integer

    ''' <summary>
    ''' Set only by failures in Load, Tick and the outer part of SimulateAutoSync. Failures inside a
    ''' term or inside the update processes only reach ErrorHandler.
    ''' </summary>
    Property Errors() As Boolean
        Get
            Return _Errors
        End Get
        Set(ByVal Value As Boolean)
            _Errors = Value
        End Set
    End Property
    Private _Errors As Boolean
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmSimulateAutoSync_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This overrides the designer's client size when the form loads.
            Me.Size = New Size(394, 89)
            Me.Text = "Simulate Auto Sync"
            lblProgress.Text = Me.Text & "..."
        Catch ex As Exception
            Errors = True
            ErrorHandler(ex)
        End Try
    End Sub

    'Run the Auto Sync
    Private Sub bwOptimize_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwOptimize.DoWork
        SimulateAutoSync()
    End Sub

#Region "Timer Events"
    Private Sub tmrOptimize_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOptimize.Tick
        Dim blnContinuous As Boolean
        Dim strProgressText As String

        Try
            ' The timer is turned off before anything else, because the DoEvents calls in the loop
            ' below would otherwise let Tick fire again. RunWorkerAsync throws while the worker is
            ' busy.
            tmrOptimize.Enabled = False

            'Start the Background Worker
            bwOptimize.RunWorkerAsync()

            'Set Initial Text
            lblProgress.Text = "Initializing..."

            'Set Initial Values
            ProgressValue = 0
            prgOptimize.Style = ProgressBarStyle.Marquee

            'Show Progress
            While bwOptimize.IsBusy()

                'Show Progress Label
                lblProgress.Visible = True

                'Display Progress
                If ProgressValue > 0 Then

                    'Change ProgressBar to Continuous
                    If blnContinuous = False Then
                        blnContinuous = True
                        prgOptimize.Style = ProgressBarStyle.Continuous
                        ' Maximum is set before Value because a ProgressBar throws
                        ' ArgumentOutOfRangeException when Value exceeds Maximum.
                        prgOptimize.Maximum = ProgressMax
                    End If

                    'Set the Maximum
                    If prgOptimize.Maximum < ProgressMax Then prgOptimize.Maximum = ProgressMax

                    'Set the Progress
                    prgOptimize.Value = ProgressValue
                    ' Repaints the bar before the label text changes.
                    Application.DoEvents()

                    ' Example: "Auto Sync 2 of 5 Domain Terms" while the second of five due terms
                    ' runs.
                    strProgressText = "Auto Sync " & ProgressValue & " of " & ProgressMax & " Domain Terms"
                    lblProgress.Text = strProgressText

                    prgOptimize.Invalidate()
                    lblProgress.Invalidate()

                ElseIf prgOptimize.Value >= prgOptimize.Maximum Then

                    'Reset Progress if it has surpassed its maximum and has not yet been terminated
                    prgOptimize.Value = 0

                Else

                    'Sleep if there is nothing to show
                    System.Threading.Thread.Sleep(10)
                End If

                Application.DoEvents()

                Me.Cursor = Cursors.WaitCursor

            End While

            'Set Progress to Maximum when Completed
            prgOptimize.Value = prgOptimize.Maximum

            'Sleep a little so that user can see 100% complete when finished
            System.Threading.Thread.Sleep(10)

            ' The worker has finished by this point, so it can be disposed before the form closes.
            bwOptimize.Dispose()

            Me.Close()

        Catch ex As Exception
            Errors = True
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

#Region "Database Administration Functions"
    ''' <summary>
    ''' Simulates Automatic Synchronization
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SimulateAutoSync()

        Dim cmdCommand As SqlClient.SqlParameterCollection
        Dim dvwDomainTerms As DataView

        Try

            'Set User Name and Password
            SetUserNameAndPassword()

            'Get Domain Terms to Auto Sync
            Dim dac As New DataAccessComponent
            cmdCommand = dac.ParameterCollection
            dvwDomainTerms = dac.Retrieve("tellera_CAM_List_AutoSyncDomainTerms", CType(Nothing, List(Of SqlClient.SqlParameter)))
            ' A term is due when it has no execution time, when it has never run and its time of
            ' day has passed, or when it last ran at least 24 hours ago and its time of day has
            ' passed. The times are written into the filter as text, so their string format must
            ' match what the DataView parser reads as a date.
            dvwDomainTerms.RowFilter = "AutoSyncExecutionTime Is Null OR (AutoSyncLastExecuted Is Null AND AutoSyncExecutionTime <= '" & TimeOnly(GetNowOffSet()) & "') OR (AutoSyncLastExecuted <= '" & GetNowOffSet.AddHours(-24) & "' AND AutoSyncExecutionTime <= '" & TimeOnly(GetNowOffSet()) & "')"

            ' This runs on the background thread. Returning here ends the worker with
            ' ProgressValue still 0, so the Tick loop ends and the form closes.
            If dvwDomainTerms.Count = 0 Then
                MessageBox.Show("There are no Terms to be auto synched.", "Simulate Auto Sync", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            'Auto Sync Instructors
            AutoSyncInstructors()

            'Set the Progress Bar
            ProgressMax = dvwDomainTerms.Count

            'SYNC EACH DOMAIN TERM
            For Each dvwDomainTerm As DataRowView In dvwDomainTerms

                ' Each term has its own Try, so one failing term is logged and the loop moves on.
                ' UpdateAutoSyncFlag is skipped for that term, so it stays due on the next run.
                ' Errors is not set here.
                Try

                    'Increment Progress
                    ProgressValue += 1

                    'Needed to update Label
                    Application.DoEvents()

                    'Reset Parameters
                    cmdCommand.Clear()

                    'Sync Courses
                    AutoSyncCourses(CInt(dvwDomainTerm.Item("ID")), CType(dvwDomainTerm.Item("SISTermID"), String))

                    'Process Updates
                    If CType(dvwDomainTerm.Item("AutoProcess"), Boolean) AndAlso CType(dvwDomainTerm.Item("Published"), Boolean) Then
                        ' Processing failures are caught separately so the term still gets its
                        ' sync time recorded below.
                        Try
                            AutoProcessCourseUpdates(CInt(dvwDomainTerm.Item("ID")))
                        Catch ex As Exception
                            ErrorHandler(ex)
                        End Try
                    End If

                    'Update Automatic Synchronization Flag
                    UpdateAutoSyncFlag(CInt(dvwDomainTerm.Item("ID")), CDate(Nz(dvwDomainTerm.Item("AutoSyncExecutionTime"), Nothing)))

                Catch ex As Exception
                    ErrorHandler(ex)
                End Try

            Next

            'Dispose Objects
            dvwDomainTerms.Dispose()
            dvwDomainTerms = Nothing

        Catch ex As Exception
            Errors = True
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the User Name and Password for the User who is running the Auto Sync process
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetUserNameAndPassword()
        'Instantiate DAC
        Dim dac As New DataAccessComponent
        Dim dtrCourses As DataTableReader = Nothing

        Try

            'Initialize Variables
            Me.strAutoSyncUserNameInternal = String.Empty
            Me.strAutoSyncUserName = String.Empty
            Me.strAutoSyncPassword = String.Empty
            Me.strAutoSyncNetworkID = String.Empty

            'Retrieve Auto Sync User
            dtrCourses = dac.ExecuteReader("SELECT DISTINCT U.UserNameInternal, U.UserName, U.Password, U.Type, U.NetworkID" & " " & _
            "FROM dbo.tblUser AS U INNER JOIN dbo.tblUserProcess AS UP ON U.ID = UP.UserID" & " " & _
            "WHERE U.ID = " & TELLERASettings.CampusAutoSyncUserID & " AND (UP.ProcessID = " & -337 & " OR U.Type = 1)")

            ' Without a matching row every field stays empty and the check below throws. A row
            ' matches when the configured user has the process or has Type 1.
            If dtrCourses.Read() Then
                Me.strAutoSyncUserNameInternal = CStr(Nz(dtrCourses.Item("UserNameInternal"), String.Empty))
                Me.strAutoSyncUserName = CStr(Nz(dtrCourses.Item("UserName"), String.Empty))
                Me.strAutoSyncPassword = CStr(Nz(dtrCourses.Item("Password"), String.Empty))
                Me.strAutoSyncNetworkID = CStr(Nz(dtrCourses.Item("NetworkID"), String.Empty))
            End If

            'Close and Clean Up
            dtrCourses.Close()

            If Me.strAutoSyncUserNameInternal = String.Empty Then
                Throw New Exception("Auto Sync User requires the 'Synchronize Courses' Security Process in TELLERA in order to Sync Courses.")
            End If

            ' The password is decrypted only after the user is known to exist.
            strAutoSyncPassword = Decrypt(strAutoSyncPassword)

        Catch ex As Exception
            Throw ex
        Finally

            If dtrCourses IsNot Nothing Then
                dtrCourses.Close()
            End If

            dac.Dispose()
            dac = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Auto Syncs Instructors from the SIS
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AutoSyncInstructors()
        Dim dstInstructors As DataSet
        Dim cmdCommand As SqlClient.SqlParameterCollection
        Dim dvwInstructors As DataView
        Dim blnUpdateInstructors As Boolean

        'Call to Web Service
        Dim ws As New TELLERACampusWebService.TelleraCampusService
        ws.Url = TELLERASettings.CampusWebServiceURL
        Dim strPublicToken As String
        ' A network ID takes precedence over the internal user name and password.
        If strAutoSyncNetworkID <> String.Empty Then
            strPublicToken = GetPublicToken(ws.AuthenticateNetworkUser(strAutoSyncNetworkID))
        Else
            strPublicToken = GetPublicToken(ws.AuthenticateUser(strAutoSyncUserNameInternal, strAutoSyncPassword))
        End If
        dstInstructors = ws.GetInstructors(strPublicToken)

        'Set the Mapping to Attributes
        For Each col As DataColumn In dstInstructors.Tables(0).Columns
            ' Attribute mapping makes GetXml write each column as an attribute of its row element
            ' instead of as a child element. The import procedure receives the XML in that shape.
            col.ColumnMapping = MappingType.Attribute
        Next

        'Create Datacomponent and Parameter Collection
        Dim dac As New DataAccessComponent
        cmdCommand = dac.ParameterCollection

        'Import the SIS Instructor Data
        cmdCommand.Add("@InstructorList", SqlDbType.NVarChar).Value = dstInstructors.GetXml
        dvwInstructors = dac.Retrieve("tellera_CAM_ImportSISInstructors", cmdCommand)

        ws.Dispose()

        'Update New Instructors
        For Each dvwInstructor As DataRowView In dvwInstructors
            ' Newly imported instructors are made active and included in the import. A changed row
            ' sets the flag so the update call runs only when needed.
            If dvwInstructor.Item("Status") = GetCampusStatus(CampusStatus.NewCampus) Then

                blnUpdateInstructors = True
                dvwInstructor.Item("ExcludeFromImport") = 0
                dvwInstructor.Item("Status") = GetCampusStatus(CampusStatus.Active)

            End If
        Next

        'Update Instructors
        If blnUpdateInstructors Then

            'Save Changes
            dvwInstructors.Table.AcceptChanges()

            'Clear Parameters
            cmdCommand.Clear()

            'Create Dataset
            Dim dstUpdatedInstructors As New DataSet("Instructors")

            'Copy Table to New Dataset
            Dim dtbInstructors As DataTable = dvwInstructors.Table.Copy

            'Populate Instructors
            For Each col As DataColumn In dtbInstructors.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
            ' The copy is added instead of the original table because DataSet.Tables.Add throws
            ' ArgumentException when a table already belongs to another DataSet.
            dstUpdatedInstructors.Tables.Add(dtbInstructors)

            'Update Instructor Settings
            cmdCommand.Add("@InstructorList", SqlDbType.Xml).Value = dstUpdatedInstructors.GetXml
            cmdCommand.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
            dac.Execute("tellera_CAM_UpdateInstructors", cmdCommand)

            'Clean Up
            dtbInstructors.Dispose()
            dtbInstructors = Nothing

            dstUpdatedInstructors.Dispose()
            dstUpdatedInstructors = Nothing

        End If

        'Clean Up
        dac.Dispose()
        dac = Nothing
        cmdCommand = Nothing

        dstInstructors.Dispose()
        dstInstructors = Nothing

    End Sub

    ''' <summary>
    ''' Auto Syncs Courses and Course Dates from the SIS
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AutoSyncCourses(ByVal intDomainTermID As Integer, ByVal strSISTermID As String)
        Dim dstCourses As DataSet
        Dim dstCourseTimes As DataSet
        Dim cmdCommand As SqlClient.SqlParameterCollection
        Dim dac As DataAccessComponent = Nothing
        Dim blnNoTimeOut As Boolean = DataAccessComponent.NoTimeOut

        'Call to Web Service
        Dim ws As New TELLERACampusWebService.TelleraCampusService
        Try
        ws.Url = TELLERASettings.CampusWebServiceURL
        Dim strPublicToken As String
        If strAutoSyncNetworkID <> String.Empty Then
            strPublicToken = GetPublicToken(ws.AuthenticateNetworkUser(strAutoSyncNetworkID))
        Else
            strPublicToken = GetPublicToken(ws.AuthenticateUser(strAutoSyncUserNameInternal, strAutoSyncPassword))
        End If
        dstCourses = ws.GetCourses(strPublicToken, strSISTermID)
        dstCourseTimes = ws.GetCourseTimes(strPublicToken, strSISTermID)

        'Set the Attribute Mapping
        For Each dtb As DataTable In dstCourses.Tables
            For Each col As DataColumn In dtb.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
        Next
        For Each dtb As DataTable In dstCourseTimes.Tables
            For Each col As DataColumn In dtb.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
        Next

        'Create Datacomponent and Parameter Collection
        dac = New DataAccessComponent
        ' NoTimeOut, set below, is shared on DataAccessComponent; its earlier value is put back at the end.
        cmdCommand = dac.ParameterCollection

        'Set Infinite Time Out, Sync can take a while
        DataAccessComponent.NoTimeOut = True

        'Execute
        cmdCommand.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        cmdCommand.Add("@CourseList", SqlDbType.NVarChar).Value = dstCourses.GetXml
        cmdCommand.Add("@CourseDatesList", SqlDbType.NVarChar).Value = dstCourseTimes.GetXml
        ' Empty start and end times are excluded unless CampusSyncNoStartEndTimes is set.
        cmdCommand.Add("@ExcludeEmptyTimes", SqlDbType.Bit).Value = Not TELLERASettings.CampusSyncNoStartEndTimes
        cmdCommand.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
        Dim dstResults As DataSet = dac.RetrieveDataset("tellera_CAM_ImportSISCourses", cmdCommand)

        'Unpublish Scheduled Changes
        If dstResults.Tables.Count > 1 Then
            Dim dvwCourseScheduledChanges As New DataView(dstResults.Tables(0))
            Dim dvwCourseDateScheduledChanges As New DataView(dstResults.Tables(1))

            For Each drvCourse As DataRowView In dvwCourseScheduledChanges
                UnpublishCourse(intDomainTermID, CInt(drvCourse.Item("ID")))
            Next

            'Repulish Course Dates to Assign Rooms
            RepublishCourseDates(intDomainTermID, dvwCourseDateScheduledChanges, strAutoSyncUserName)

        End If

        Finally
            'Clean Up
            DataAccessComponent.NoTimeOut = blnNoTimeOut
            ws.Dispose()
            If dac IsNot Nothing Then dac.Dispose()
            dac = Nothing
            cmdCommand = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Auto Processes Course Updates
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AutoProcessCourseUpdates(ByVal intDomainTermID As Integer)
        Dim dac As DataAccessComponent
        Dim cmdCommand As SqlClient.SqlParameterCollection
        Dim dvwCourseDateScheduledChanges As DataView

        'Create Datacomponent and Parameter Collection
        dac = New DataAccessComponent
        cmdCommand = dac.ParameterCollection

        'Retrieve Updated Records
        cmdCommand.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        ' One result feeds three steps, and each step filters ChangeType itself. The order is mark
        ' as reviewed, then cancel, then assign rooms.
        dvwCourseDateScheduledChanges = dac.Retrieve("tellera_CAM_PostPublishCourses", cmdCommand)

        'Mark as Reviewed
        If TELLERASettings.CampusAutoSyncProcessRoomCapacityViolations Then
            MarkAsReviewed(dvwCourseDateScheduledChanges)
        End If

        'Cancel Removed Course Dates
        If TELLERASettings.CampusAutoSyncProcessCancellations Then
            CancelCourseDates(intDomainTermID, dvwCourseDateScheduledChanges)
        End If

        'Process Room Changes and New Course Dates
        ProcessCourseUpdates(dvwCourseDateScheduledChanges)

        'Clean Up
        dac.Dispose()
        cmdCommand = Nothing

    End Sub

    ''' <summary>
    ''' Updates the Auto Sync Flag for a Campus Domain Term
    ''' </summary>
    ''' <param name="intDomainTermID"></param>
    ''' <param name="dteAutoSyncExecutionTime"></param>
    ''' <remarks></remarks>
    Private Sub UpdateAutoSyncFlag(ByVal intDomainTermID As Integer, ByVal dteAutoSyncExecutionTime As Date)
        Dim dac As DataAccessComponent
        Dim cmdCommand As SqlClient.SqlParameterCollection
        Dim dvwCourseDateScheduledChanges As DataView
        Dim dvwCrosslistChanges As DataView

        'Create Datacomponent and Parameter Collection
        dac = New DataAccessComponent
        cmdCommand = dac.ParameterCollection

        'Set if there are any Course Date Schedule Changes in the Queue
        cmdCommand.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        ' Both procedures run with the same @DomainTermID parameter. The collection is cleared
        ' only after the second call.
        dvwCourseDateScheduledChanges = dac.Retrieve("tellera_CAM_PostPublishCourses", cmdCommand)

        'Set if there are any Crosslist Changes
        dvwCrosslistChanges = dac.Retrieve("tellera_CAM_PostPublishCrosslistValidation", cmdCommand)

        'Set Auto Sync Updates Flag
        cmdCommand.Clear()
        cmdCommand.Add("@ID", SqlDbType.Int).Value = intDomainTermID
        ' True when queued course-date or crosslist changes still remain after this run's
        ' processing.
        cmdCommand.Add("@AutoSyncUpdatesExist", SqlDbType.Bit).Value = (dvwCourseDateScheduledChanges.Count <> 0 OrElse _
            dvwCrosslistChanges.Count <> 0)
        ' The caller turns a null AutoSyncExecutionTime into Nothing, which is the default Date,
        ' so this branch means the term has a scheduled time. Its last run is stored as today's
        ' date at that scheduled time, not the actual finish time. Example: scheduled 06:00 and
        ' run at 06:40, it stores today 06:00, so tomorrow at 06:00 the 24-hour test in the row
        ' filter passes again.
        If dteAutoSyncExecutionTime <> Nothing Then
            cmdCommand.Add("@AutoSyncLastExecuted", SqlDbType.DateTime).Value = Reservations.Functions.GetUSDateTimeSQL(CombineDateTime(GetTodayOffSet(), dteAutoSyncExecutionTime))
        Else
            cmdCommand.Add("@AutoSyncLastExecuted", SqlDbType.DateTime).Value = GetNowOffSet()
        End If
        dac.Execute("tellera_CAM_AutoSyncDomainTerm_Update", cmdCommand)

        'Clean Up
        dac.Dispose()
        cmdCommand = Nothing

    End Sub
#End Region

#Region "Update Proceses"
    ''' <summary>
    ''' Marks Capacity Violoations as Reviewed
    ''' </summary>
    ''' <param name="dvw">CourseDates to Mark as Reviewed</param>
    ''' <remarks></remarks>
    Private Sub MarkAsReviewed(dvw As DataView)

        'Create Datacomponent and Parameter Collection
        Dim dac As DataAccessComponent = New DataAccessComponent
        Dim cmdCommand As SqlClient.SqlParameterCollection = dac.ParameterCollection

        'Gather CourseDates Changes to be Marked as Reviewed
        Dim lst As New List(Of Integer)

        Try

            For Each drvScheduleChange As DataRowView In dvw
                Select Case CInt(drvScheduleChange("ChangeType"))
                    Case TELLERA.Common.Constants.CampusChangeType.Capacity
                        ' Only Capacity changes are collected. The procedure still runs when the
                        ' list is empty.
                        lst.Add(CInt(drvScheduleChange("ID"))) 'CourseDates
                End Select
            Next

            'Mark Changes as Reviewed
            cmdCommand.Add("@CourseDatesList", SqlDbType.Xml).Value = GetIDsXML(lst, "CourseDates")
            cmdCommand.Add("@SISChangePostPublish", SqlDbType.Int).Value = TELLERA.Common.Constants.SISChangePostPublish.NoFlag
            dac.Execute("tellera_CAM_PostPublishMarkAsReviewed", cmdCommand)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            'Clean Up
            dac.Dispose()
            dac = Nothing
            cmdCommand = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Cancels Removed Course Dates
    ''' </summary>
    ''' <param name="intDomainTermID">DomainTermID of the CourseDates</param>
    ''' <param name="dvw">CourseDates to Cancel</param>
    ''' <remarks></remarks>
    Private Sub CancelCourseDates(ByVal intDomainTermID As Integer, dvw As DataView)

        'Create Datacomponent and Parameter Collection
        Dim dac As DataAccessComponent = New DataAccessComponent
        Dim cmdCommand As SqlClient.SqlParameterCollection = dac.ParameterCollection

        Try

            For Each drvScheduleChange As DataRowView In dvw
                ' Cleared at the top of every row so parameters from the previous cancellation do
                ' not pile up.
                cmdCommand.Clear()

                If CType(drvScheduleChange.Item("ChangeType"), Integer) = TELLERA.Common.Constants.CampusChangeType.Removed Then

                    cmdCommand.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
                    cmdCommand.Add("@CourseDatesID", SqlDbType.Int).Value = drvScheduleChange.Item("ID")
                    cmdCommand.Add("@ReservationID", SqlDbType.Int).Value = drvScheduleChange.Item("ReservationID")
                    cmdCommand.Add("@CancelBy", SqlDbType.NVarChar).Value = strAutoSyncUserName
                    cmdCommand.Add("@CancelReason", SqlDbType.NVarChar).Value = "Cancelled in " & TELLERASettings.SISTitle & "."
                    cmdCommand.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
                    cmdCommand.Add("@UserID", SqlDbType.Int).Value = TELLERASettings.CampusAutoSyncUserID
                    dac.Execute("tellera_CAM_PostPublishCancel", cmdCommand)

                End If
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            'Clean Up
            dac.Dispose()
            dac = Nothing
            cmdCommand = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Contains the Room Assignment for a CourseDate
    ''' </summary>    
    Private Class RoomAssignment
        ''' <summary>
        ''' Pairs are collected only from course dates whose post-publish processing reported
        ''' success.
        ''' </summary>
        Public Property CourseDatesID As Integer
        Public Property RoomID As Integer
    End Class


    ''' <summary>
    ''' Processes Additions and Room Changes to the database
    ''' </summary>
    ''' <param name="dvw">Schedule Changes to Process</param>
    ''' <remarks>Room Preference Order is: 1) Room with the highest capacity</remarks>
    Private Sub ProcessCourseUpdates(dvw As DataView)

        'Create Datacomponent and Parameter Collection
        Dim dac As DataAccessComponent = New DataAccessComponent
        Dim cmdCommand As SqlClient.SqlParameterCollection = dac.ParameterCollection

        'Create a List of Course Room Assignments to be Bulk Loaded to webSDU
        Dim lstRoomAssignment As New List(Of RoomAssignment)

        Try

            Dim blnSuccess As Boolean
            Dim blnODRoom As Boolean
            Dim drdCourseDates As DataTableReader

            For Each drvScheduleChange As DataRowView In dvw

                Select Case CInt(drvScheduleChange("ChangeType"))
                    Case TELLERA.Common.Constants.CampusChangeType.Added, TELLERA.Common.Constants.CampusChangeType.AddedOnReview, TELLERA.Common.Constants.CampusChangeType.SISTermMove

                        cmdCommand.Clear()

                        blnSuccess = False

                        'Determine if we should process the Product from this
                        blnODRoom = False
                        Select Case CInt(drvScheduleChange("ChangeType"))
                            Case TELLERA.Common.Constants.CampusChangeType.Added, TELLERA.Common.Constants.CampusChangeType.AddedOnReview, TELLERA.Common.Constants.CampusChangeType.SISTermMove
                                ' The inner Select repeats the outer cases, so it always matches
                                ' here. A row is skipped only when ODRoom is set and
                                ' CampusAutoSyncProcessNewCoursesUnassigned is off, and a skipped
                                ' row gets no room assignment.
                                If Not TELLERASettings.CampusAutoSyncProcessNewCoursesUnassigned AndAlso CBool(drvScheduleChange.Item("ODRoom")) = True Then
                                    blnODRoom = True
                                End If
                        End Select

                        'Its a New Course and the Online Threshhold was Exceeded, Skip, do not process update
                        If blnODRoom Then
                            Continue For
                        End If

                        cmdCommand.Add("@CourseDatesID", SqlDbType.Int).Value = drvScheduleChange.Item("ID")
                        cmdCommand.Add("@RoomID", SqlDbType.Int).Value = drvScheduleChange.Item("TELLERARoomID")
                        cmdCommand.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
                        drdCourseDates = dac.ExecuteReader("tellera_CAM_PostPublishProcess", cmdCommand)
                        ' With no result row, blnSuccess stays False and the course date is not
                        ' queued for the web service.
                        If drdCourseDates.Read Then
                            blnSuccess = CType(drdCourseDates.Item("Success"), Boolean)
                        End If
                        drdCourseDates.Close()

                        'Add CourseDates from Successful Updates to the List
                        If blnSuccess Then
                            Dim rmaRoomAssignment As New RoomAssignment

                            rmaRoomAssignment.CourseDatesID = CType(drvScheduleChange.Item("ID"), Integer)
                            rmaRoomAssignment.RoomID = CType(drvScheduleChange.Item("TELLERARoomID"), Integer)
                            lstRoomAssignment.Add(rmaRoomAssignment)
                        End If

                End Select

            Next

            'Run Search on Resources
            If Not TELLERASettings.CampusManualPublish Then

                ' With CampusManualPublish on, rooms assigned locally above are never posted to
                ' the web service.
                Dim strPublicToken As String = String.Empty
                Dim ws As New TELLERACampusWebService.TelleraCampusService
                Try
                ws.Url = TELLERASettings.CampusWebServiceURL

                ' Each assignment authenticates again. Any exception here or in the post below is
                ' rethrown to the outer Catch, so the remaining assignments are not sent.
                For Each rmaRoomAssignment In lstRoomAssignment

                    'Authenticate User
                    Try
                        If strAutoSyncNetworkID <> String.Empty Then
                            strPublicToken = GetPublicToken(ws.AuthenticateNetworkUser(strAutoSyncNetworkID))
                        Else
                            strPublicToken = GetPublicToken(ws.AuthenticateUser(strAutoSyncUserNameInternal, strAutoSyncPassword))
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try

                    'Post to webSDU
                    Try
                        ' The local room is updated only after the web service accepts the change,
                        ' so a failed post leaves the local record as it was.
                        ws.UpdateCourseDate(strPublicToken, rmaRoomAssignment.CourseDatesID, rmaRoomAssignment.RoomID)
                        'Update Local CourseDates Record for Room
                        cmdCommand.Clear()
                        cmdCommand.Add("@CourseDatesID", SqlDbType.Int).Value = rmaRoomAssignment.CourseDatesID
                        cmdCommand.Add("@RoomID", SqlDbType.Int).Value = rmaRoomAssignment.RoomID
                        dac.Execute("tellera_CAM_UpdateCourseDatesRoom", cmdCommand)
                    Catch ex As Exception
                        Throw ex
                    End Try

                Next

                Finally
                    ws.Dispose()
                End Try

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            'Clean Up
            dac.Dispose()
            dac = Nothing
            cmdCommand = Nothing
        End Try

    End Sub
#End Region

End Class
