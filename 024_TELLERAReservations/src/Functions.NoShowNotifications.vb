' Finds the bookings that each active no-show notification rule applies to, then processes every
' rule's bookings concurrently and waits for all of them to finish. GenerateNoShowNotifications
' opens its own connection and accepts only schema version 44.1. It loads settings and license
' keys into shared globals and records the machine name. It then reads each rule into a NoShowRule
' and pairs that rule with its booking IDs in a ToBeProcessed entry. The connection is closed
' before ProcessNoShowBookings runs, so each call receives the server, database and connection
' mode and works on its own. The shared NoShowNotificationIDs_Bookings list is emptied at the
' start and receives the rule IDs that had bookings. Its count is the result.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Text.RegularExpressions
Imports System.Net.Mail
Imports TELLERA.Outlook.Utility
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess

Partial Public Class Functions
    ''' <summary>
    ''' One row of tellera_COM_List_NoShowNotificationRules. Only the text columns get an
    ''' empty-string default for null. The other columns are converted directly, so a null there
    ''' throws during the conversion.
    ''' </summary>
    Private Class NoShowRule
        Public Property ID As Integer
        Public Property Description As String
        Public Property Header As String
        Public Property Footer As String
        Public Property ChangeStatus As Boolean
        Public Property StatusID As Integer
        Public Property CancelReasonID As Integer
        Public Property SendEmail As Boolean
        Public Property IncludeVirtualLink As Boolean
        Public Property IncludeCancelLink As Boolean
        Public Property IncludeCheckInLink As Boolean
        Public Property EmailGroup As Boolean
        Public Property EmailContact As Boolean
        Public Property EmailAltContact As Boolean
        Public Property EmailWebUser As Boolean
        Public Property EmailFrom As String
        Public Property EmailSubjectLine As String
        Public Property StatusTypeID As StatusType
        Public Property HeaderHTML As String
        Public Property FooterHTML As String
    End Class
    Private Class AutomatedReportRule
        Public Property ID As Integer
        Public Property Description As String
        Public Property EmailFrom As String
        Public Property EmailSubjectLine As String
        Public Property EmailAddresses As List(Of String)
        Public Property Today As Date
        Public Property ReportingPeriod As AutomatedReportPeriod
        Public Property ReportingPeriodDays As Integer
        Public Property IncludeReportDate As Boolean
        Public Property MemorizedReportID As Integer
        Public Property UserID As Integer
        Public Property ReportType As ReportType
        Public Property QueryBuilderID As Integer
    End Class

    ''' <summary>
    ''' Pairs one rule with the booking IDs its query returned. One entry is built for each rule
    ''' that has bookings, and each entry becomes one ProcessNoShowBookings task.
    ''' </summary>
    Private Class ToBeProcessed
        Public Property Rule As NoShowRule
        Public Property BookingIds As List(Of Integer)
    End Class

    Private Class ReadyToSendAndToday
        Public Property BlnReadyToSend As Boolean
        Public Property DteToday As DateTime
    End Class

    Private Class StartAndEndDates
        Public Property StartDate As Date
        Public Property EndDate As Date
    End Class

    ''' <summary>
    ''' Returns 0 in three cases: the version row is missing, the version is not 44.1, or no rule is
    ''' active. Otherwise it returns the number of active rules whose booking query returned rows.
    ''' That count is taken after every processing task has completed.
    ''' </summary>
    Public Shared Async Function GenerateNoShowNotifications(intSMTPMode As SMTPMode, strSMTPServer As String, strSMTPUserName As String, strSMTPPassword As String, intSMTPPort As Integer, blnSMTPUseSSL As Boolean, strServer As String, strDatabase As String, intConnectionMode As DatabaseConnectionMode, strEmailFrom As String, strEmailFromInternal As String) As Task(Of Integer)
        'Make sure the list is empty.
        If NoShowNotificationIDs_Bookings Is Nothing Then NoShowNotificationIDs_Bookings = New List(Of Integer)()
        ' The list is shared and outlives a single call, so it is cleared here to keep the
        ' returned count from including IDs left over from an earlier run.
        NoShowNotificationIDs_Bookings.Clear()
        Dim localDataAccess As New DataAccessComponent
        Dim sqlPC As SqlParameterCollection = localDataAccess.ParameterCollection()

        Dim lstBookingIDs_Bookings As New List(Of Integer)()

        Dim lstToBeProcessed As New List(Of ToBeProcessed)

        Dim sqlConn As SqlConnection = Nothing

        ' TELLERA authentication takes its connection string from TempConnectionString. Any other
        ' mode builds a Windows integrated-security string from the server and database names.
        If intConnectionMode = DatabaseConnectionMode.TELLERAAuthentication Then
            sqlConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(strServer, strDatabase, True))

        Else
            sqlConn = New SqlClient.SqlConnection(String.Concat("Data Source=", strServer, ";", "Integrated Security=SSPI;", "Initial Catalog=", strDatabase))

        End If

        sqlConn.Open()

        ' Only the row with ID 1 is read. Its major and minor numbers decide whether this code may
        ' run against the database at all.
        Dim dtrVersion As DataTableReader = localDataAccess.ExecuteReader(sqlConn, "SELECT ServerMajorVersion, ServerMinorVersion FROM tblServerVersion WHERE ID = 1")

        Dim intMajor As Integer
        Dim intMinor As Integer

        If dtrVersion.Read() Then
            intMajor = dtrVersion.Item("ServerMajorVersion")
            intMinor = dtrVersion.Item("ServerMinorVersion")
            dtrVersion.Close()

            ' The check needs an exact match. For example, 44.2 or 45.1 both fall through to the
            ' early return of 0, and no settings, rules or emails are touched.
            If intMajor <> 44 OrElse intMinor <> 1 Then
                'Versions don't match - return no results.
                sqlConn.Close()
                sqlConn.Dispose()
                sqlConn = Nothing
                localDataAccess = Nothing
                sqlPC = Nothing
                Return 0
            End If
        Else
            dtrVersion.Close()
            sqlConn.Close()
            sqlConn.Dispose()
            sqlConn = Nothing
            localDataAccess = Nothing
            sqlPC = Nothing
            Return 0
        End If
        'Get settings.
        Variables.TELLERASettings = New Globals.Settings
        ' Settings must be created and loaded before the license step, because the license keys
        ' are written into this settings object on the following lines.
        Variables.TELLERASettings.Load(sqlConn)

        'Load license information
        Dim objRegistration As New TELLERA.License.Registration
        Call objRegistration.ReadRegistration(sqlConn)
        Variables.TELLERASettings.LicenseKeys = objRegistration.LicenseKeys

        'Disable use of time zone offset.
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1

        ' Makes sure the shared exception object exists before any later code that may use it.
        If Variables.TELLERAException Is Nothing Then
            Variables.TELLERAException = New Exception("TELLERA Error")
        End If

        'Record the computer doing the processing.
        sqlPC.Add("@ComputerName", SqlDbType.NVarChar).Value = Environment.MachineName
        ' The parameter collection is reused for every later call. Clearing it after each call
        ' stops @ComputerName or a previous @RuleID from being sent to the next procedure.
        localDataAccess.Execute(sqlConn, "tellera_RES_SetEmailNotificationComputer", sqlPC)
        sqlPC.Clear()

        ' Rules come back sorted by Description, and the filter keeps only active ones. Rules are
        ' therefore read, and their tasks started, in description order.
        Dim dvListNoShowNotificationRules As DataView = localDataAccess.Retrieve(sqlConn, "tellera_COM_List_NoShowNotificationRules", "Description", sqlPC)
        dvListNoShowNotificationRules.RowFilter = "Active = 1"

        ' With no active rules there is nothing to schedule, so the connection is released and 0
        ' is returned.
        If dvListNoShowNotificationRules.Count = 0 Then
            sqlConn.Close()
            sqlConn.Dispose()
            Return 0
        End If

        Dim noShow As NoShowRule
        Dim intRuleID As Integer
        Dim drvRule As DataRowView
        Dim drvBookings As DataRowView

        ' One pass handles each active rule. The booking list and parameter collection are shared
        ' across passes, which is why both are cleared at the top.
        For Each drvRule In dvListNoShowNotificationRules
            sqlPC.Clear()
            lstBookingIDs_Bookings.Clear()

            noShow = New NoShowRule With {
                .ID = drvRule.Item("ID"),
                .Description = drvRule.Item("Description"),
                .Header = Globals.Functions.Nz(drvRule.Item("Header"), String.Empty),
                .Footer = Globals.Functions.Nz(drvRule.Item("Footer"), String.Empty),
                .ChangeStatus = drvRule.Item("ChangeStatus"),
                .StatusID = drvRule.Item("StatusID"),
                .CancelReasonID = drvRule.Item("CancelReasonID"),
                .SendEmail = drvRule.Item("SendEmail"),
                .IncludeVirtualLink = drvRule.Item("IncludeVirtualLink"),
                .IncludeCancelLink = drvRule.Item("IncludeCancelLink"),
                .IncludeCheckInLink = drvRule.Item("IncludeCheckInLink"),
                .EmailGroup = drvRule.Item("EmailGroup"),
                .EmailContact = drvRule.Item("EmailContact"),
                .EmailAltContact = drvRule.Item("EmailAltContact"),
                .EmailWebUser = drvRule.Item("EmailWebUser"),
                .EmailFrom = Globals.Functions.Nz(drvRule.Item("EmailFrom"), String.Empty),
                .EmailSubjectLine = Globals.Functions.Nz(drvRule.Item("EmailSubjectLine"), String.Empty),
                .StatusTypeID = drvRule.Item("StatusTypeID"),
                .HeaderHTML = Globals.Functions.Nz(drvRule.Item("HeaderHTML"), String.Empty),
                .FooterHTML = Globals.Functions.Nz(drvRule.Item("FooterHTML"), String.Empty)
            }

            intRuleID = drvRule.Item("ID")

            sqlPC.Add("@RuleID", SqlDbType.Int).Value = intRuleID

            ' Fetches the IDs of the bookings this rule currently applies to, using only @RuleID
            ' as input.
            Dim dvReservations As DataView = localDataAccess.Retrieve(sqlConn, "tellera_RES_NoShowNotifications_BookingIDs", sqlPC)

            ' A rule with no bookings is skipped before its ID is recorded, so it neither counts
            ' toward the result nor gets a task.
            If dvReservations.Count = 0 Then Continue For

            For Each drvBookings In dvReservations
                lstBookingIDs_Bookings.Add(drvBookings.Item("ID"))
            Next

            If lstBookingIDs_Bookings.Count > 0 Then
                ' The booking IDs are copied into a new list because lstBookingIDs_Bookings is
                ' cleared and refilled on the next pass. Storing the shared list itself would
                ' leave every entry seeing only the last rule's bookings. The rule is rebuilt
                ' field by field into a fresh NoShowRule for the entry.
                lstToBeProcessed.Add(New ToBeProcessed With {
                    .Rule = New NoShowRule With {
                            .ID = noShow.ID,
                            .Description = noShow.Description,
                            .Header = noShow.Header,
                            .Footer = noShow.Footer,
                            .ChangeStatus = noShow.ChangeStatus,
                            .StatusID = noShow.StatusID,
                            .CancelReasonID = noShow.CancelReasonID,
                            .SendEmail = noShow.SendEmail,
                            .IncludeVirtualLink = noShow.IncludeVirtualLink,
                            .IncludeCancelLink = noShow.IncludeCancelLink,
                            .IncludeCheckInLink = noShow.IncludeCheckInLink,
                            .EmailGroup = noShow.EmailGroup,
                            .EmailContact = noShow.EmailContact,
                            .EmailAltContact = noShow.EmailAltContact,
                            .EmailWebUser = noShow.EmailWebUser,
                            .EmailFrom = noShow.EmailFrom,
                            .EmailSubjectLine = noShow.EmailSubjectLine,
                            .StatusTypeID = noShow.StatusTypeID,
                            .HeaderHTML = noShow.HeaderHTML,
                            .FooterHTML = noShow.FooterHTML
                        },
                    .BookingIds = New List(Of Integer)(lstBookingIDs_Bookings)
                })
            End If

            ' Records the rule ID once per rule that reached this point. The list's count becomes
            ' the return value.
            NoShowNotificationIDs_Bookings.Add(intRuleID)
        Next

        ' The connection is closed before any processing starts, so the tasks share no connection
        ' with this method.
        sqlConn.Close()
        sqlConn.Dispose()

        If lstToBeProcessed.Count > 0 Then
            Dim lstTasks = New List(Of Task)

            ' Every rule's task is started in this loop without throttling, so the rules are
            ' processed concurrently rather than one after another.
            For Each oTask In lstToBeProcessed
                lstTasks.Add(ProcessNoShowBookings(oTask, intSMTPMode, strSMTPServer, strSMTPUserName, strSMTPPassword, intSMTPPort, blnSMTPUseSSL, strServer, strDatabase, intConnectionMode, strEmailFrom, strEmailFromInternal))
            Next

            ' Waits until every task has finished. If any task faults, the Await rethrows and the
            ' count below is not returned.
            Await Task.WhenAll(lstTasks.ToArray())
        End If

        Return NoShowNotificationIDs_Bookings.Count
    End Function
End Class
