' Runs as a Windows service that, on a timer, reads a configuration file listing SQL Server
' databases and synchronises instructors and courses from the campus web service into each one.
' Each tick enters AutoSyncCourses, which checks the configured time window and then calls
' SyncCourses once per listed database. That call sets shared fields in a fixed order (server
' version check, registry settings, sync user and decrypted password, user rights) and then
' processes each due domain term. For each term it imports instructors, imports courses, can
' auto-process post-publish updates, and records when the term was last synced. Errors are written
' to the Windows Application event log, and one failed term does not stop the others.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.TELLERACampusWebService
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Text

#End Region

''' <summary>
''' Hosts the sync as a single service, and keeps every setting for the database being processed in
''' instance fields that later steps read.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class CampusAutoSync
    Inherits System.ServiceProcess.ServiceBase

#Region " Component Designer generated code "

    ''' <summary>
    ''' Builds the designer components, including the timer, which stays disabled until OnStart
    ''' enables it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub 'New

    'UserService overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)

    End Sub

    'The main entry point for the process
    <MTAThread()>
    Shared Sub Main()
        ' Registers one instance of this service with the service control manager; Run blocks
        ' until the service stops.
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        'More than one NT Service may run within the same process. To add
        'another service to this process, change the following line to 
        'create a second service object.
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New CampusAutoSync}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)

    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  
    ' Do not modify it using the code editor.
    Friend WithEvents tmrEmail As Timers.Timer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tmrEmail = New System.Timers.Timer()
        CType(Me.tmrEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'tmrEmail
        '
        Me.tmrEmail.Interval = 120000.0R
        '
        'CampusAutoSync
        '
        Me.ServiceName = "TELLERACampusAutoSync"
        CType(Me.tmrEmail, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

#Region " Structures "
    ''' <summary>
    ''' Pairs a course date with the room it was processed into, so the room can later be pushed to
    ''' the campus web service and recorded locally.
    ''' </summary>
    Private Structure RoomAssignment
        Public CourseDatesID As Integer
        Public RoomID As Integer
    End Structure
#End Region

#Region " Enumerations "
    ''' <summary>
    ''' The numeric values match the ConnectionMode column of each server row in the configuration
    ''' file, where 0 selects the TELLERA connection string and 1 selects Windows integrated
    ''' security.
    ''' </summary>
    Private Enum DatabaseConnectionMode As Integer
        TELLERAAuthentication = 0
        WindowsAuthentication = 1
    End Enum
#End Region

#Region " Data Members "

    ''' <summary>
    ''' These fields are overwritten for each database in the configuration loop, so they must be
    ''' set in order by AutoSyncCourses and SyncCourses before any sync method reads them.
    ''' </summary>
    Private strServer As String
    Private strDatabase As String
    Private strCampusWebServiceURL As String
    Private strSISTitle As String
    Private strUserNameInternal As String
    Private strUserName As String
    Private strPassword As String
    Private strNetworkID As String
    Private intConnectionMode As DatabaseConnectionMode
    Private blnUserIsAdmin As Boolean
    Private blnServiceEventLogging As Boolean
    Private blnSyncNoStartEndTimes As Boolean
    Private blnProcessRoomCapacityViolations As Boolean
    Private blnProcessCoursesUnassigned As Boolean
    Private blnProcessCancellations As Boolean
    Private blnManualPublish As Boolean
    Private intUserID As Integer
    Private intTermCount As Integer
    ''' <summary>
    ''' Guards the timer handler so that only one sync pass runs at a time.
    ''' </summary>
    Private ReadOnly objSyncLock As New Object

#End Region

#Region " Methods "

    ''' <summary>
    ''' Enabling the timer is the only start-up work, so the first sync happens one designer
    ''' interval later, which is 120000 ms, or two minutes.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        ' Add code here to start your service. 
        ' A service normally runs as a continuous process, 
        ' which means you will need a way of stopping it. 
        ' To do this add a boolean flag to your class.
        tmrEmail.Enabled = True
    End Sub

    Protected Overrides Sub OnStop()
        ' Add code here to perform any tear-down necessary to 
        ' stop your service. 
    End Sub

    ''' <summary>
    ''' Writes an information entry, which is only kept when service event logging is on for the
    ''' current database.
    ''' </summary>
    Private Overloads Sub LogMessage(ByVal strMessage As String)

        LogMessage(strMessage, False)

    End Sub

    ''' <summary>
    ''' Errors are always written, while information messages depend on the per-database logging
    ''' flag; any failure while writing the entry is caught and dropped, so logging cannot interrupt
    ''' a sync.
    ''' </summary>
    Private Overloads Sub LogMessage(ByVal strMessage As String, ByVal blnError As Boolean)

        'Windows Event Logging
        If blnServiceEventLogging OrElse blnError Then
            Dim el As New EventLog("Application", Environment.MachineName, "TELLERA Campus Auto Sync (Version44)")
            Dim sb As New StringBuilder
            Try
                sb.Append(strMessage)

                'write to the event log
                el.WriteEntry(sb.ToString, If(blnError, EventLogEntryType.Error, EventLogEntryType.Information))

                'close the event Log
                el.Dispose()
            Catch ex As Exception
            Finally
                el = Nothing
                sb = Nothing
            End Try
        End If

    End Sub

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on thread-pool threads, so a sync that runs longer than
    ''' the interval could start a second pass; TryEnter skips the overlapping tick instead of
    ''' queuing it.
    ''' </summary>
    Private Sub tmrEmail_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrEmail.Elapsed

        ' A tick that finds a pass already running returns at once without waiting.
        If Not System.Threading.Monitor.TryEnter(objSyncLock) Then
            Exit Sub
        End If
        Try
            AutoSyncCourses()
        Finally
            System.Threading.Monitor.Exit(objSyncLock)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the configuration file on every tick, so edits to the file take effect on the next
    ''' run without restarting the service.
    ''' </summary>
    Private Sub AutoSyncCourses()

        Dim blnSuccess As Boolean

        'initialize data access variables 
        Dim dsData As Data.DataSet
        Dim dtConfig, dtDetail As DataTable
        Dim drwConfig, drwDetail As DataRow

        dsData = New DataSet("Data")
        'get the command line args
        Dim args() As String
        args = Environment.GetCommandLineArgs()
        ' Keeps the executable's folder including the trailing backslash, so the configuration
        ' file is read from beside the program rather than from the working directory.
        Dim strPath As String = Mid$(args(0), 1, InStrRev(args(0), "\"))

        'read the configuration file
        dsData.ReadXml(strPath & "CampusAutoSync.config")

        'Get the first data table from the data xml
        dtConfig = dsData.Tables(0)
        dtDetail = dsData.Tables(1)
        ' Only the first row of the settings table is read; its Interval value is in minutes and
        ' becomes milliseconds below, so an Interval of 5 gives 300000 ms between ticks.
        drwConfig = dtConfig.Rows(0)

        'get the time interval rule
        'after time interval, set timer again
        tmrEmail.Interval = (drwConfig("Interval") * 60000)

        'get the start time and end time for the processing
        'process should be skipped if current time does not fall between the start time and the end time
        If dtConfig.Columns.Contains("TimeStart") Then
            ' The window check runs only when the file has a TimeStart column, and the current
            ' time of day is compared with the configured start and end values.
            Dim dteStartTime As DateTime = TimeOnly(Date.Now)
            Dim dteEndTime As DateTime = drwConfig("TimeEnd")

            'check if time is set to 12:00 AM, if so, make it 11:59 PM
            If dteEndTime = Nothing OrElse dteEndTime = DateSerial(1900, 1, 1) Then
                ' An end of midnight would make the window close at its very start, so it becomes
                ' 23:59; with TimeStart 08:00 and TimeEnd 00:00 the sync runs from 08:00 to 23:59.
                dteEndTime = DateSerial(1900, 1, 1).AddHours(23).AddMinutes(59)
            End If

            'only do the remaining part if time is on valid ranges
            If dteStartTime < drwConfig("TimeStart") OrElse dteStartTime > dteEndTime Then
                ' Outside the window the whole tick is skipped for every database, but the new
                ' interval set above still applies.
                Exit Sub
            End If
        End If

        'iterate through the rows set in the XML file
        For Each drwDetail In dtDetail.Rows
            'if server and database are no longer the defaults
            If Not drwDetail("Server") = "Server" AndAlso Not drwDetail("Database") = "Database" Then

                'set the server and database
                strServer = drwDetail("Server")
                strDatabase = drwDetail("Database")

                ' The connection mode and logging flag are set per row, so each database can use
                ' its own authentication and logging choice.
                intConnectionMode = drwDetail("ConnectionMode")
                blnServiceEventLogging = drwDetail("EnableServiceEventLogging")

                'inititalize term counter
                intTermCount = 0
                ' The term counter is reset just above because SyncCourses adds to it, and the
                ' count is reported in the success message.
                blnSuccess = SyncCourses()

                If blnServiceEventLogging Then
                    If blnSuccess Then
                        LogMessage("Courses Synchronized successfully on Server: " & strServer & ", Database: " & strDatabase & ". " & intTermCount & " Terms synchronized.")
                    Else
                        LogMessage("Errors occurred during Course Synchronization on Server: " & strServer & ", Database: " & strDatabase)
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Stops the sync for a database unless tblServerVersion row 1 holds major version 44 and minor
    ''' version 1; a missing row fails the same way.
    ''' </summary>
    Private Sub VerifyServerVersion(ByRef cnn As SqlClient.SqlConnection)

        Dim dac As New DataAccessComponent
        Dim dtr As Data.DataTableReader = Nothing

        Try
            'get the server version
            dtr = dac.ExecuteReader(cnn, "SELECT ServerMajorVersion, ServerMinorVersion FROM tblServerVersion WHERE ID = 1")

            If dtr.Read Then
                Dim intMajorVersion As Integer = CInt(dtr("ServerMajorVersion"))
                Dim intMinorVersion As Integer = CInt(dtr("ServerMinorVersion"))
                dtr.Close()
                ' The reader is closed before the check because the exception leaves this method,
                ' and the Finally block closes it again.
                If intMajorVersion <> 44 OrElse intMinorVersion <> 1 Then
                    Throw New Exception("Server Version is invalid.")
                End If
            Else
                dtr.Close()
                Throw New Exception("Server Version is invalid.")
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If dtr IsNot Nothing Then
                dtr.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads the web service URL, sync user and processing switches from tblRegistry for the
    ''' current database, and requires both a URL and a user ID.
    ''' </summary>
    Private Sub SetParameters(ByRef cnn As SqlClient.SqlConnection)

        Dim dac As New DataAccessComponent
        Dim dtr As Data.DataTableReader = Nothing

        Try
            ' Defaults are reset first because these fields persist across databases, so a key
            ' missing here would otherwise keep the value read from the previous database.
            strCampusWebServiceURL = String.Empty
            intUserID = 0
            strSISTitle = String.Empty
            blnSyncNoStartEndTimes = False
            blnProcessRoomCapacityViolations = False
            blnProcessCoursesUnassigned = False
            blnManualPublish = False
            blnProcessCancellations = False

            'read the sync settings from the registry table
            dtr = dac.ExecuteReader(cnn, "SELECT KeyValue, Number, Text, Memo FROM dbo.tblRegistry WHERE KeyValue IN ('CampusWebServiceURL', 'CampusSyncNoStartEndTimes', 'CampusAutoSyncUserID', 'CampusAutoSyncProcessRoomCapacityViolations', 'SISTitle', 'CampusAutoSyncProcessNewCoursesUnassigned', 'CampusManualPublish', 'CampusAutoSyncProcessCancellations')")
            While dtr.Read
                ' Keys are matched exactly, so any other key value is ignored and the field keeps
                ' its default.
                Select Case dtr("KeyValue").ToString
                    Case "CampusWebServiceURL"
                        strCampusWebServiceURL = Nz(dtr("Memo"), String.Empty)
                    Case "CampusSyncNoStartEndTimes"
                        ' The numeric Number column is turned into a Boolean, so any non-zero
                        ' value switches the option on.
                        blnSyncNoStartEndTimes = dtr("Number")
                    Case "CampusAutoSyncUserID"
                        intUserID = dtr("Number")
                    Case "CampusAutoSyncProcessRoomCapacityViolations"
                        blnProcessRoomCapacityViolations = dtr("Number")
                    Case "SISTitle"
                        strSISTitle = Nz(dtr("Text"), String.Empty)
                    Case "CampusAutoSyncProcessNewCoursesUnassigned"
                        blnProcessCoursesUnassigned = dtr("Number")
                    Case "CampusManualPublish"
                        blnManualPublish = dtr("Number")
                    Case "CampusAutoSyncProcessCancellations"
                        blnProcessCancellations = dtr("Number")
                End Select
            End While
            dtr.Close()

            ' A missing or empty CampusWebServiceURL key leaves the URL empty and stops the sync
            ' for this database.
            If strCampusWebServiceURL = String.Empty Then
                Throw New Exception("TELLERA Campus Web Service URL is invalid.")
            End If

            If intUserID = 0 Then
                Throw New Exception("Auto Sync User is invalid.")
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If dtr IsNot Nothing Then
                dtr.Close()
            End If
            dac.Dispose()
            dac = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Records this machine's name in the database through a stored procedure, so the database
    ''' knows which computer runs the auto sync.
    ''' </summary>
    Private Sub LogComputerName(ByRef cnn As SqlClient.SqlConnection)

        Dim dac As New DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection

        'add parameters
        cmm = dac.ParameterCollection
        ' The parameter collection belongs to the data access component, so it is filled before
        ' Execute and dropped when the component is disposed.
        cmm.Add("@ComputerName", SqlDbType.NVarChar).Value = Environment.MachineName

        'execute
        dac.Execute(cnn, "tellera_RES_SetCampusAutoSyncComputer", cmm)

        'clean up
        dac.Dispose()
        cmm = Nothing

    End Sub

    ''' <summary>
    ''' Loads the credentials of the sync user chosen in the registry; the user must hold the
    ''' Synchronize Courses security process or have Type 1, otherwise no row is returned and an
    ''' exception is thrown.
    ''' </summary>
    Private Sub SetUserNameAndPassword(ByRef cnn As SqlClient.SqlConnection)

        Dim dac As New DataAccessComponent
        Dim dtr As Data.DataTableReader = Nothing

        Try
            strUserNameInternal = String.Empty
            strUserName = String.Empty
            strPassword = String.Empty
            strNetworkID = String.Empty

            blnUserIsAdmin = False

            ' DISTINCT folds the join with tblUserProcess back to a single row per user, even when
            ' the user holds several processes.
            dtr = dac.ExecuteReader(cnn, "SELECT DISTINCT U.UserNameInternal, U.UserName, U.Password, U.Type, U.NetworkID FROM dbo.tblUser AS U INNER JOIN dbo.tblUserProcess AS UP ON U.ID = UP.UserID" & _
                    " WHERE U.ID = " & intUserID & " AND (UP.ProcessID = " & Constants.SecurityProcess.[CampusSyncCourses] & " OR U.Type = 1)")

            If dtr.Read Then
                strUserNameInternal = Nz(dtr("UserNameInternal"), String.Empty)
                strUserName = Nz(dtr("UserName"), String.Empty)
                strPassword = Nz(dtr("Password"), String.Empty)
                strNetworkID = Nz(dtr("NetworkID"), String.Empty)

                ' The admin flag set here lets ValidateAutoProcessUserSecurity skip its own rights
                ' query.
                If dtr("Type") = Constants.UserType.GeneralAdmin Then
                    blnUserIsAdmin = True
                End If
            End If
            dtr.Close()

            If strUserNameInternal = String.Empty Then
                Throw New Exception("Auto Sync User requires the 'Synchronize Courses' Security Process in TELLERA in order to Sync Courses.")
            End If

            ' The stored password is passed through Decrypt before it is kept, because the web
            ' service AuthenticateUser call takes it as plain input.
            strPassword = Decrypt(strPassword)

        Catch ex As Exception
            Throw ex
        Finally
            If dtr IsNot Nothing Then
                dtr.Close()
            End If
            dac.Dispose()
            dac = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Decides once per database whether the sync user may auto-process course updates; SyncCourses
    ''' reads the result only for terms marked both AutoProcess and Published.
    ''' </summary>
    Private Function ValidateAutoProcessUserSecurity(ByRef cnn As SqlClient.SqlConnection) As Boolean

        Dim dac As New DataAccessComponent
        Dim dtr As Data.DataTableReader = Nothing
        Dim blnSuccess As Boolean

        Try
            If blnUserIsAdmin Then
                blnSuccess = True
            Else
                ' A non-admin user passes only when exactly two of its process rows match the two
                ' required processes, Open Reservation Wizard and Modify Critical Booking
                ' Information; holding only one leaves the count at 1, Read finds no row, and the
                ' result is False.
                dtr = dac.ExecuteReader(cnn, "SELECT U.ID FROM dbo.tblUser AS U INNER JOIN dbo.tblUserProcess AS UP ON U.ID = UP.UserID WHERE U.ID = " & intUserID &
                                        " AND UP.ProcessID IN (" & Constants.SecurityProcess.OpenReservationWizard & "," & Constants.SecurityProcess.ModifyCriticalBookingInformation & ") GROUP BY U.ID HAVING COUNT(UP.ProcessID) = 2")
                blnSuccess = dtr.Read
                dtr.Close()
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If dtr IsNot Nothing Then
                dtr.Close()
            End If
            dac.Dispose()
            dac = Nothing
        End Try

        Return blnSuccess

    End Function

    ''' <summary>
    ''' Runs the whole sync for one database and returns False when setup fails or any term reports
    ''' an error; the caller uses the result only to choose which log message to write.
    ''' </summary>
    Private Function SyncCourses() As Boolean

        Dim blnError As Boolean
        Dim blnSuccess As Boolean

        Dim dac As New DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection = dac.ParameterCollection

        Dim dvwData As Data.DataView
        Dim cnn As SqlClient.SqlConnection = Nothing
        Dim blnAutoProcessSecurityIsValid As Boolean

        Try
            ' Mode 0 builds the connection string through the data access component, and any other
            ' value uses Windows integrated security against the configured server and database.
            If intConnectionMode = DatabaseConnectionMode.TELLERAAuthentication Then
                cnn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(strServer, strDatabase, True))
            Else
                cnn = New SqlClient.SqlConnection("Data Source=" & strServer & ";Integrated Security=SSPI;Initial Catalog=" & strDatabase)
            End If
            cnn.Open()

            'check the version of the server
            VerifyServerVersion(cnn)

            'log this computer as an Campus Auto Sync computer
            LogComputerName(cnn)

            'set misc parameters
            SetParameters(cnn)

            'get the user name 
            SetUserNameAndPassword(cnn)

            'NOTE: TimeZoneOffset
            TELLERA.Common.DataAccessComponent.UserTimeZoneOffsetMinutes = -1

            ' Checked after SetUserNameAndPassword because it depends on the admin flag that
            ' method sets.
            blnAutoProcessSecurityIsValid = ValidateAutoProcessUserSecurity(cnn)

            dvwData = dac.Retrieve(cnn, "tellera_CAM_List_AutoSyncDomainTerms")
            ' A term is due when it has no execution time, or has never run and its time of day
            ' has passed, or last ran at least 24 hours ago and its time has passed; with a 06:00
            ' execution time, a last run stored as yesterday 06:00 and the current time at 07:00,
            ' all conditions of the third case hold, so the term syncs.
            dvwData.RowFilter = "AutoSyncExecutionTime Is Null OR (AutoSyncLastExecuted Is Null AND AutoSyncExecutionTime <= '" & TimeOnly(GetNowOffSet()) & "') OR (AutoSyncLastExecuted <= '" & GetNowOffSet.AddHours(-24) & "' AND AutoSyncExecutionTime <= '" & TimeOnly(GetNowOffSet()) & "')"
            For Each drv As Data.DataRowView In dvwData
                Try
                    'clear the parameters
                    cmm.Clear()

                    'first sync the instructors, then sync the courses
                    SyncInstructors(cnn, drv("ID"))
                    ' Instructors are imported before courses, and every term authenticates
                    ' against the web service again inside both calls.
                    SyncCourses(cnn, drv("ID"), drv("SISTermID"))

                    ' Auto-processing needs both flags on the term; errors from the processing
                    ' step are logged and marked as a failure, but the term still gets its flag
                    ' updated and is still counted.
                    If drv("AutoProcess") AndAlso drv("Published") Then

                        If Not blnAutoProcessSecurityIsValid Then
                            Throw New Exception("Auto Sync User requires the 'Open Reservation Wizard' and 'Modify Critical Booking Information' Security Processes in TELLERA in order to Auto Process Course Updates.")
                        Else
                            Try
                                AutoProcessCourseUpdates(cnn, drv("ID"))
                            Catch exAutoProcess As Exception
                                'Log Error and proceed with UpdateAutoSyncFlag Function
                                blnError = True
                                LogError(exAutoProcess)
                            End Try
                        End If
                    End If

                    'update auto sync flag
                    UpdateAutoSyncFlag(cnn, drv("ID"), Nz(drv("AutoSyncExecutionTime"), Nothing))

                    'increment term counter
                    intTermCount += 1

                Catch ex As Exception
                    ' Any other failure on a term skips its flag update and counter and moves on
                    ' to the next term.
                    blnError = True
                    LogError(ex)
                End Try
            Next

            dvwData.Dispose()
            dvwData = Nothing

            ' The result is True only when no term logged an error.
            blnSuccess = Not blnError

        Catch ex As Exception
            LogError(ex)
            blnSuccess = False
        Finally
            If cnn IsNot Nothing Then
                cnn.Close()
                cnn.Dispose()
            End If
            If dac IsNot Nothing Then
                dac.Dispose()
            End If

            'clean up
            cnn = Nothing
            dac = Nothing
            cmm = Nothing
        End Try

        Return blnSuccess

    End Function

    ''' <summary>
    ''' Fetches every instructor from the campus web service, merges the list through a stored
    ''' procedure, and saves the merged table back only when some rows needed a default status.
    ''' </summary>
    Private Sub SyncInstructors(ByRef cnn As SqlClient.SqlConnection, ByVal intDomainTermID As Integer)

        Dim wsCampus As New TelleraCampusService
        Dim strToken As String
        Dim dsInstructors As Data.DataSet
        Dim blnDirtyData As Boolean
        wsCampus.Url = strCampusWebServiceURL

        'authenticate
        If Not strNetworkID = String.Empty Then
            strToken = GetPublicToken(wsCampus.AuthenticateNetworkUser(strNetworkID))
        Else
            strToken = GetPublicToken(wsCampus.AuthenticateUser(strUserNameInternal, strPassword))
        End If

        Dim dacComponent As DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection
        Dim dvwCurrent As Data.DataView
        Dim dtData As Data.DataTable
        Dim dsXML As Data.DataSet

        'retrieve study sets from campus
        dsInstructors = wsCampus.GetInstructors(strToken)

        'set mapping
        For Each col As Data.DataColumn In dsInstructors.Tables(0).Columns
            ' Attribute mapping makes GetXml write each column as an XML attribute rather than a
            ' child element, the form sent to the import procedure.
            col.ColumnMapping = MappingType.Attribute
        Next

        'merge returned studyset list with input results
        dacComponent = New DataAccessComponent
        cmm = dacComponent.ParameterCollection
        cmm.Add("@InstructorList", SqlDbType.NVarChar).Value = dsInstructors.GetXml
        dvwCurrent = dacComponent.Retrieve(cnn, "tellera_CAM_ImportSISInstructors", cmm)

        'clean up
        wsCampus.Dispose()

        For Each Row As DataRowView In dvwCurrent
            ' Rows with status None are the instructors the web service did not return; they are
            ' kept as included and flagged Modified so that later displays show them.
            If Row("Status") = GetCampusStatus(CampusStatus.None) Then
                blnDirtyData = True

                'If an instructor is not returned by the webservice, we will include it by default.
                Row("ExcludeFromImport") = 0

                'changeType should still be a None
                'but a status = modified will flag [console's results] bottom grid to render instructor section for the course...
                Row("Status") = GetCampusStatus(CampusStatus.Modified)
            End If
        Next

        If blnDirtyData Then
            ' Changes are accepted before copying, so the copied table holds the new values as its
            ' current state.
            dvwCurrent.Table.AcceptChanges()

            'clear the parameters
            cmm.Clear()

            'set up dataset
            dsXML = New Data.DataSet("Instructors")
            ' The copy, not the view's own table, goes into the new dataset, because a DataTable
            ' can belong to only one DataSet at a time; the whole merged table is sent, not only
            ' the changed rows.
            dtData = dvwCurrent.Table.Copy
            For Each col As Data.DataColumn In dtData.Columns
                col.ColumnMapping = MappingType.Attribute
            Next

            dsXML.Tables.Add(dtData)

            'add parameters
            cmm.Add("@InstructorList", SqlDbType.Xml).Value = dsXML.GetXml
            cmm.Add("@User", SqlDbType.NVarChar).Value = strUserName

            'execute
            dacComponent.Execute(cnn, "tellera_CAM_UpdateInstructors", cmm)

            'clean up
            dtData.Dispose()
            dtData = Nothing
            dsXML.Dispose()
            dsXML = Nothing
        End If

        'clean up
        dacComponent.Dispose()
        dacComponent = Nothing
        cmm = Nothing
        dsInstructors.Dispose()
        dsInstructors = Nothing

    End Sub

    ''' <summary>
    ''' Imports the courses and meeting times of one SIS term into a domain term, then unpublishes
    ''' courses and republishes cancelled dates when the import procedure reports them.
    ''' </summary>
    Private Sub SyncCourses(ByRef cnn As SqlClient.SqlConnection, ByVal intDomainTermID As Integer, ByVal strSISTermID As String)

        Dim wsCampus As New TelleraCampusService
        Dim strToken As String

        wsCampus.Url = strCampusWebServiceURL

        'authenticate
        If Not strNetworkID = String.Empty Then
            strToken = GetPublicToken(wsCampus.AuthenticateNetworkUser(strNetworkID))
        Else
            strToken = GetPublicToken(wsCampus.AuthenticateUser(strUserNameInternal, strPassword))
        End If

        Dim dsCourses As Data.DataSet
        Dim dsCourseDates As Data.DataSet

        'retrieve study sets from campus
        dsCourses = wsCampus.GetCourses(strToken, strSISTermID)
        ' Both lists come from the web service with the same token and term ID, and each is passed
        ' to the import procedure as attribute-mapped XML.
        dsCourseDates = wsCampus.GetCourseTimes(strToken, strSISTermID)

        'set mapping
        For Each dtCourses As Data.DataTable In dsCourses.Tables
            For Each col As Data.DataColumn In dtCourses.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
        Next

        For Each dtCourseDates As Data.DataTable In dsCourseDates.Tables
            For Each col As Data.DataColumn In dtCourseDates.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
        Next

        'merge
        Dim dacComponent As New DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection = dacComponent.ParameterCollection

        NoTimeOut = True
        cmm.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        cmm.Add("@CourseList", SqlDbType.NVarChar).Value = dsCourses.GetXml
        cmm.Add("@CourseDatesList", SqlDbType.NVarChar).Value = dsCourseDates.GetXml
        ' The flag is inverted, so when syncing without start and end times is off, the procedure
        ' is told to exclude course dates with empty times.
        cmm.Add("@ExcludeEmptyTimes", SqlDbType.Bit).Value = Not blnSyncNoStartEndTimes
        cmm.Add("@User", SqlDbType.NVarChar).Value = strUserName
        ' The procedure returns the courses to unpublish in its first table and the cancelled
        ' course dates in its second.
        Dim dsCoursesUnpublish As Data.DataSet = dacComponent.RetrieveDataset(cnn, "tellera_CAM_ImportSISCourses", cmm)

        ' Unpublishing and republishing run only when at least two tables come back; with only one
        ' table neither step runs.
        If dsCoursesUnpublish.Tables.Count > 1 Then

            TELLERASettings = New Globals.Settings
            TELLERASettings.Load(cnn)

            Dim dvwCoursesUnpublish As New Data.DataView(dsCoursesUnpublish.Tables(0))
            Dim dvwCancelledCourseDates As New Data.DataView(dsCoursesUnpublish.Tables(1))
            'Unpublishes the passed course
            For Each drvCourse As Data.DataRowView In dvwCoursesUnpublish

                'Unpublish the course and update the Requested tab.
                '   TELLERASettings object is set up and loaded above
                UnpublishCourse(cnn, intDomainTermID, drvCourse("ID"))

            Next

            ' The cancelled course dates are handled in a single call after every listed course
            ' has been unpublished.
            RepublishCourseDates(cnn, intDomainTermID, dvwCancelledCourseDates, strUserName)
        End If

        wsCampus.Dispose()
        dacComponent.Dispose()
        dacComponent = Nothing
        cmm = Nothing

    End Sub

    ''' <summary>
    ''' Reads the outstanding post-publish changes for a domain term once, then passes the same view
    ''' to each processing step in a fixed order.
    ''' </summary>
    Private Sub AutoProcessCourseUpdates(ByRef cnn As SqlClient.SqlConnection, ByVal intDomainTermID As Integer)

        Dim cmm As SqlClient.SqlParameterCollection
        Dim dac As New DataAccessComponent
        Dim dvwPostPublish As Data.DataView

        'set the parameters
        cmm = dac.ParameterCollection
        cmm.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        'get outstanding updates
        dvwPostPublish = dac.Retrieve(cnn, "tellera_CAM_PostPublishCourses", cmm)

        ' Each step checks the change type of every row itself, and catches and logs its own
        ' errors, so a failure in one step does not stop the steps after it.
        If blnProcessRoomCapacityViolations Then
            MarkAsReviewed(cnn, dvwPostPublish)
        End If

        If blnProcessCancellations Then
            CancelCourseDates(cnn, intDomainTermID, dvwPostPublish)
        End If

        ProcessCourseUpdates(cnn, dvwPostPublish)

        'clean up
        dac.Dispose()
        cmm = Nothing

    End Sub

    ''' <summary>
    ''' Records whether post-publish work or crosslist validations remain for the term and stamps
    ''' when it last synced, which the RowFilter in SyncCourses uses to decide the next run.
    ''' </summary>
    Private Sub UpdateAutoSyncFlag(ByVal cnn As SqlClient.SqlConnection, ByVal intDomainTermID As Integer, ByVal dteAutoSyncExecutionTime As Date)

        Dim cmm As SqlClient.SqlParameterCollection
        Dim dac As New DataAccessComponent
        Dim dvwPostPublish As Data.DataView
        Dim dvwPostPublishCrosslist As Data.DataView

        'set the parameters
        cmm = dac.ParameterCollection
        cmm.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

        'get outstanding updates
        dvwPostPublish = dac.Retrieve(cnn, "tellera_CAM_PostPublishCourses", cmm)
        dvwPostPublishCrosslist = dac.Retrieve(cnn, "tellera_CAM_PostPublishCrosslistValidation", cmm)

        'clear the parameters
        cmm.Clear()

        'update flag
        cmm.Add("@ID", SqlDbType.Int).Value = intDomainTermID
        'flag Campus Updates Exist set if Post Publish Complete is false or Crosslist Validation exists
        cmm.Add("@AutoSyncUpdatesExist", SqlDbType.Bit).Value = dvwPostPublish.Count <> 0 OrElse dvwPostPublishCrosslist.Count <> 0

        ' A term with a scheduled time stores today's date at that time rather than the actual
        ' finish time, so the next run falls due again at the same time of day; for example, a
        ' 06:00 schedule finishing at 06:20 is stored as 06:00.
        If dteAutoSyncExecutionTime <> Nothing Then
            'set AutoSyncLastExecuted with AutoSyncExecutionTime value on current date
            'Convert the date time object to a US Datetime format object
            cmm.Add("@AutoSyncLastExecuted", SqlDbType.DateTime).Value = GetUSDateTimeSQL(CombineDateTime(GetTodayOffSet(), dteAutoSyncExecutionTime))

        Else
            'set AutoSyncLastExecuted as same time the sync was executed
            cmm.Add("@AutoSyncLastExecuted", SqlDbType.DateTime).Value = GetNowOffSet()
        End If

        'execute
        dac.Execute(cnn, "tellera_CAM_AutoSyncDomainTerm_Update", cmm)

        'clean up
        dac.Dispose()
        cmm = Nothing

    End Sub

    ''' <summary>
    ''' Formats a date as month/day/year hour:minute with no zero padding; a value in year 1 holds
    ''' only a time, so it is moved onto 1/1/1900.
    ''' </summary>
    Private Function GetUSDateTimeSQL(ByVal dte As DateTime) As String

        'Check to see if the date object was set to 1/1/1 12:00 AM
        'If yes, then just pass the time

        If dte.Year = 1 Then
            ' For 6:00 this gives "1/1/1900 6:0", because Minute.ToString does not pad single
            ' digits.
            GetUSDateTimeSQL = "1/1/1900 " + dte.Hour.ToString() + ":" + dte.Minute.ToString()
        Else
            GetUSDateTimeSQL = dte.Month.ToString() + "/" + dte.Day.ToString() + "/" + dte.Year.ToString() + " " + dte.Hour.ToString() + ":" + dte.Minute.ToString()
        End If

    End Function

    ''' <summary>
    ''' Collects the IDs of all capacity-update rows and marks them reviewed in one procedure call,
    ''' which runs even when no row qualifies.
    ''' </summary>
    Private Sub MarkAsReviewed(ByRef cnn As SqlClient.SqlConnection, ByVal dvw As Data.DataView)

        Dim dac As New DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim lstIDs As New List(Of Integer)

        Try
            For Each drv As Data.DataRowView In dvw
                If CInt(drv("ChangeType")) = CampusChangeType.CapacityUpdate Then
                    lstIDs.Add(CInt(drv("ID")))
                End If
            Next
            ' The IDs are sent as one XML list, so the procedure handles all rows in a single
            ' round trip.
            cmm.Add("@CourseDatesList", SqlDbType.Xml).Value = GetIDsXML(lstIDs, "CourseDates")
            cmm.Add("@SISChangePostPublish", SqlDbType.Int).Value = SISChangePostPublish.None
            dac.Execute(cnn, "tellera_CAM_PostPublishMarkAsReviewed", cmm)

        Catch ex As Exception
            'once error occurs, log it on file and don't stop further processing
            LogError(ex)
        Finally
            dac.Dispose()
            dac = Nothing
            cmm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Cancels the reservation of every course date the campus marked as cancelled, calling the
    ''' procedure once per row, with the SIS title in the cancel reason.
    ''' </summary>
    Private Sub CancelCourseDates(ByRef cnn As SqlClient.SqlConnection, ByVal intDomainTermID As Integer, ByVal dvw As Data.DataView)

        Dim dac As New DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection = dac.ParameterCollection

        Try
            For Each drv As Data.DataRowView In dvw
                cmm.Clear()
                ' Parameters are cleared on each row so values from the previous cancellation are
                ' never sent twice; an exception on any row ends the loop for the remaining rows.
                If CInt(drv("ChangeType")) = CampusChangeType.DateCancel Then
                    cmm.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
                    cmm.Add("@CourseDatesID", SqlDbType.Int).Value = drv("ID")
                    cmm.Add("@ReservationID", SqlDbType.Int).Value = drv("ReservationID")
                    cmm.Add("@CancelBy", SqlDbType.NVarChar).Value = strUserName
                    cmm.Add("@CancelReason", SqlDbType.NVarChar).Value = "Cancelled in " & strSISTitle & "."
                    cmm.Add("@User", SqlDbType.NVarChar).Value = strUserName
                    cmm.Add("@UserID", SqlDbType.Int).Value = intUserID
                    dac.Execute(cnn, "tellera_CAM_PostPublishCancel", cmm)
                End If
            Next

        Catch ex As Exception
            'once error occurs, log it on file and don't stop further processing
            LogError(ex)
        Finally
            dac.Dispose()
            dac = Nothing
            cmm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Processes date changes into rooms through a stored procedure, then, unless publishing is
    ''' manual, pushes each successful room assignment to the campus web service and records it
    ''' locally.
    ''' </summary>
    Private Sub ProcessCourseUpdates(ByRef cnn As SqlClient.SqlConnection, ByVal dvw As Data.DataView)

        Dim dac As New DataAccessComponent
        Dim cmm As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim drd As Data.DataTableReader
        Dim DateSuccess As Boolean
        Dim RoomSuccess As Boolean

        Try
            Dim lstToken As New List(Of RoomAssignment)
            Dim itmToken As RoomAssignment
            For Each drv As Data.DataRowView In dvw
                Select Case CType(drv("ChangeType"), CampusChangeType)
                    Case CampusChangeType.DateBoth, CampusChangeType.DateEditStartEndTime, CampusChangeType.DateAdd
                        cmm.Clear()
                        DateSuccess = False
                        RoomSuccess = False

                        Select Case CType(drv("ChangeType"), CampusChangeType)
                            Case CampusChangeType.DateBoth, CampusChangeType.DateEditStartEndTime, CampusChangeType.DateAdd
                                ' When unassigned courses are not processed, a row whose ODRoom
                                ' value is true is skipped, and RoomSuccess is used here only as
                                ' the skip marker.
                                If Not blnProcessCoursesUnassigned AndAlso drv("ODRoom") Then
                                    RoomSuccess = True
                                End If
                        End Select

                        ' Only rows that were not skipped reach the procedure, and only those
                        ' whose Success value comes back true are queued for the campus update.
                        If Not RoomSuccess Then
                            cmm.Add("@CourseDatesID", SqlDbType.Int).Value = drv("ID")
                            cmm.Add("@RoomID", SqlDbType.Int).Value = drv("TELLERARoomID")
                            cmm.Add("@User", SqlDbType.NVarChar).Value = strUserName

                            'check error
                            drd = dac.ExecuteReader(cnn, "tellera_CAM_PostPublishProcess", cmm)
                            'this sp cannot return "XYZ successfully processed. Please follow instruction below:" error message because the sp call is from campusautosync applicaiton
                            'in this case, there is no need of displaying error message.
                            If drd.Read Then 'when update is unsuccessful error is displayed, skip this record, continue with other records
                                ' A procedure that returns no row leaves DateSuccess False, so
                                ' that date is not sent to the campus.
                                DateSuccess = drd("Success")
                            End If
                            drd.Close()

                            'if date update was successful [if applicable]
                            ' then add the [date id] and [room id] to list for campus synchronization
                            If DateSuccess Then
                                itmToken = New RoomAssignment
                                itmToken.CourseDatesID = drv("ID")
                                itmToken.RoomID = drv("TELLERARoomID")
                                lstToken.Add(itmToken)
                            End If
                        End If
                End Select
            Next

            'if auto sync room then perform campus room update
            If Not blnManualPublish Then
                ' Under manual publishing the queued room assignments are dropped, and only the
                ' local date processing above remains.
                Dim strToken As String = String.Empty
                Using wsCampus As New TelleraCampusService
                wsCampus.Url = strCampusWebServiceURL

                ' The token is fetched again for every assignment, and any failure here or in the
                ' update is rethrown to the outer handler, which logs it and skips the remaining
                ' assignments.
                For Each TELLERARoom As RoomAssignment In lstToken
                    'authenticate
                    Try
                        If Not strNetworkID = String.Empty Then
                            strToken = GetPublicToken(wsCampus.AuthenticateNetworkUser(strNetworkID))
                        Else
                            strToken = GetPublicToken(wsCampus.AuthenticateUser(strUserNameInternal, strPassword))
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try

                    Try
                        ' The campus is updated first and the local room is recorded only after
                        ' that call returns.
                        wsCampus.UpdateCourseDate(strToken, TELLERARoom.CourseDatesID, TELLERARoom.RoomID)

                        'access component
                        cmm.Clear()
                        cmm.Add("@CourseDatesID", SqlDbType.Int).Value = TELLERARoom.CourseDatesID
                        cmm.Add("@RoomID", SqlDbType.Int).Value = TELLERARoom.RoomID
                        dac.Execute(cnn, "tellera_CAM_UpdateCourseDatesRoom", cmm)

                    Catch ex As Exception
                        Throw ex
                    End Try
                Next
                End Using
            End If

        Catch ex As Exception
            'once error occurs, log it on file and don't stop further processing
            LogError(ex)
        Finally
            dac.Dispose()
            dac = Nothing
            cmm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Joins the message of the exception and of each inner exception, one per line, followed by
    ''' the outer stack trace, into a single entry.
    ''' </summary>
    Private Sub LogError(ByVal ex As Exception)

        Dim sb As New StringBuilder

        'combine the exceptions
        If ex.InnerException IsNot Nothing Then
            Dim exLoop As Exception = ex.InnerException

            sb.Append(ex.Message)
            sb.Append(vbNewLine)
            While exLoop IsNot Nothing
                sb.Append(exLoop.Message)
                sb.Append(vbNewLine)
                exLoop = exLoop.InnerException
            End While
            sb.Append(ex.StackTrace)
        Else
            sb.Append(ex.Message)
            sb.Append(vbNewLine & vbNewLine)
            sb.Append(ex.StackTrace)
        End If

        ' Sent as an error so it is written even when service event logging is off for the current
        ' database.
        LogMessage(sb.ToString, True)

    End Sub

#End Region

End Class
