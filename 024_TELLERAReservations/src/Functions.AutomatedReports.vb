' Sends the scheduled automated report emails. GenerateAutomatedReports opens a connection and
' loads settings and license data into the shared Variables. It then lists the active automated
' reports, asks AutomatedReportReadyToSend whether each one is due, reads the recipients of each
' due report and turns every report that has recipients into an AutomatedReportRule. Each rule
' goes to ProcessAutomatedReports, which opens its own connection, configures an SMTP client and
' the process-wide security protocol, builds and sends the email with its attachment, saves an
' email log and deletes the temporary attachment file. Shared statics written along the way
' include Variables.TELLERASettings, Variables.TELLERAUser,
' DataAccessComponent.UserTimeZoneOffsetMinutes and DataAccessComponent.TELLERAProduct.
Imports System.Drawing
Imports System.IO
Imports System.Net.Mail
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Outlook
Imports System.Net
Imports TELLERA.Common

Partial Public Class Functions
#Region "Code"
    ''' <summary>
    ''' Chooses how a connection string is built: TELLERAAuthentication uses
    ''' DataAccessComponent.TempConnectionString, and any other value uses Windows integrated
    ''' security (SSPI).
    ''' </summary>
    Public Enum DatabaseConnectionMode
        TELLERAAuthentication
        WindowsAuthentication
    End Enum
    Private Enum NotificationRuleLinkAction
        Cancel
        Reconfirm
        View
        CheckIn
    End Enum
    Private Structure NotificationSent
        Dim NotificationRuleID As Integer
        Dim RecordID As Integer
        Dim NotificationType As NotificationType
    End Structure
#End Region
#Region "Methods"


    ''' <summary>
    ''' Returns how many reports were due and had at least one recipient, or 0 when no report is
    ''' active; the count does not show whether the emails were actually delivered.
    ''' </summary>
    Public Overloads Shared Async Function GenerateAutomatedReports(ByVal intSMTPMode As SMTPMode,
                                                                    ByVal strSMTPServer As String,
                                                                    ByVal strSMTPUserName As String,
                                                                    ByVal strSMTPPassword As String,
                                                                    ByVal intSMTPPort As Integer,
                                                                    ByVal blnSMTPUseSSL As Boolean,
                                                                    ByVal strServer As String,
                                                                    ByVal strDatabase As String,
                                                                    ByVal intConnectionMode As DatabaseConnectionMode,
                                                                    ByVal strEmailFrom As String,
                                                                    ByVal strEmailFromInternal As String) As Task(Of Integer)
        Dim objData As New DataAccessComponent
        Dim lstParams As SqlClient.SqlParameterCollection
        Dim cnnTemp As SqlClient.SqlConnection
        Dim dvwToday As DataView

        ' lstParams is the parameter collection of objData and is reused for every stored
        ' procedure call, so it is cleared before each new set of parameters.
        lstParams = objData.ParameterCollection
        Dim lstTask As New List(Of Int32)
        Dim lstAutomatedReports As New List(Of AutomatedReportRule)

        If intConnectionMode = DatabaseConnectionMode.TELLERAAuthentication Then
            cnnTemp = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(strServer, strDatabase, True))
        Else
            cnnTemp = New SqlClient.SqlConnection("Data Source=" & strServer & ";Integrated Security=SSPI;Initial Catalog=" & strDatabase)
        End If
        cnnTemp.Open()
        ' The Finally block closes cnnTemp on every exit, including the early Return 0 and any
        ' exception thrown while reading report rows.
        Try

        'Initialize settings and user
        Variables.TELLERASettings = New Settings
        ' The settings are stored in the shared Variables, so every run replaces what earlier code
        ' loaded; the license keys and company name are copied in after the load.
        Variables.TELLERASettings.Load(cnnTemp)
        Dim TELLERALicense As New License.Registration
        TELLERALicense.ReadRegistration(cnnTemp)
        Variables.TELLERASettings.LicenseKeys = TELLERALicense.LicenseKeys
        Variables.TELLERASettings.CompanyName = TELLERALicense.CompanyName
        Dim strLogoCode As String = CStr(TELLERALicense.LogoCode)
        ' A user is created only when none exists yet; it is named after the internal sender
        ' address and supplies the date formats.
        If Variables.TELLERAUser Is Nothing Then
            Variables.TELLERAUser = New User
            Variables.TELLERAUser.Name = strEmailFromInternal
            Variables.TELLERAUser.SetDateTimeFormats()
        End If
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1

        'Initialize variables
        If Variables.TELLERAException Is Nothing Then
            Variables.TELLERAException = New Exception("TELLERA Error")
        End If

        'Update TELLERA ComputerName
        lstParams.Add("@ComputerName", SqlDbType.NVarChar).Value = Environment.MachineName
        ' Records the name of this machine through the stored procedure before any reports are
        ' read.
        objData.Execute(cnnTemp, "tellera_RES_SetEmailNotificationComputer", lstParams)
        lstParams.Clear()

        'Get the list of automated reports
        lstParams.Add("@UserType", SqlDbType.Int).Value = UserType.Core
        Dim dvwResults As DataView = objData.Retrieve(cnnTemp, "tellera_COM_List_AutomatedReports", lstParams)
        ' The filter is applied to the DataView on the client, so the Count check below sees
        ' active reports only.
        dvwResults.RowFilter = "Active = 1"

        'Is there anything that needs to be processed
        If dvwResults.Count = 0 Then
            Return 0
        End If

        'Is there anything to process
        For Each drwResults As DataRowView In dvwResults
            Dim objReadyToSendAndToday As New ReadyToSendAndToday
            Dim strEmailAddresses As New List(Of String)
            Dim intAutomatedReportID As Integer
            intAutomatedReportID = CInt(drwResults("ID"))
            ' Gives both the readiness flag and the reference date that later anchors the
            ' reporting period.
            objReadyToSendAndToday = AutomatedReportReadyToSend(intAutomatedReportID, strServer, strDatabase, intConnectionMode)

            'Should we send the report
            If objReadyToSendAndToday.blnReadyToSend = True Then

                'Get the email addresses
                objData.Dispose() : lstParams.Clear()
                ' After the clear, only these two parameters reach the recipients procedure.
                lstParams.Add("@EditType", SqlDbType.Int).Value = EditType.ReadOnly
                lstParams.Add("@AutomatedReportID", SqlDbType.Int).Value = intAutomatedReportID
                dvwToday = objData.Retrieve(cnnTemp, "tellera_CFG_AutomatedReport_Edit_EmailAddresses", lstParams)
                ' A report that is due but has no recipient rows is skipped, so its LastExecution
                ' is not updated and it is checked again on the next run.
                If dvwToday.Count > 0 Then
                    For Each drwToday As DataRowView In dvwToday
                        strEmailAddresses.Add(CStr(drwToday("EmailAddress")))
                    Next drwToday

                    'Add to the list of automated reports to send
                    Dim objAutomatedReport As New AutomatedReportRule
                    objAutomatedReport.ID = CInt(drwResults("ID"))
                    objAutomatedReport.Description = CStr(drwResults("Description"))
                    objAutomatedReport.EmailFrom = CStr(drwResults("EmailFrom"))
                    objAutomatedReport.EmailSubjectLine = CStr(drwResults("EmailSubjectLine"))
                    objAutomatedReport.EmailAddresses = strEmailAddresses
                    objAutomatedReport.Today = objReadyToSendAndToday.dteToday
                    ' These columns are cast directly, so a DBNull in any of them raises an
                    ' exception out of this method, and the Finally block still closes the
                    ' connection.
                    objAutomatedReport.ReportingPeriod = CType(drwResults("ReportingPeriod"), AutomatedReportPeriod)
                    objAutomatedReport.ReportingPeriodDays = CInt(drwResults("ReportingPeriodDays"))
                    objAutomatedReport.IncludeReportDate = CBool(drwResults("IncludeReportDate"))
                    objAutomatedReport.MemorizedReportID = CInt(drwResults("MemorizedReportID"))
                    objAutomatedReport.ReportType = CType(drwResults("ReportID"), ReportType)
                    objAutomatedReport.UserID = CInt(drwResults("UserID"))
                    objAutomatedReport.QueryBuilderID = CInt(drwResults("QueryBuilderID"))
                    lstAutomatedReports.Add(objAutomatedReport)

                End If
            End If
        Next drwResults

        If lstAutomatedReports.Count > 0 Then
            'Now process the automated reports
            Dim lstProcessTasks As New List(Of Task)
            For Each rcdAutomatedReport As AutomatedReportRule In lstAutomatedReports
                ' ProcessAutomatedReports contains no Await, so each call runs to completion
                ' before it returns its task. Reports are therefore processed one after another,
                ' and each one is sent before its LastExecution row is written.
                lstProcessTasks.Add(ProcessAutomatedReports(rcdAutomatedReport, intSMTPMode, strSMTPServer, strSMTPUserName, strSMTPPassword, intSMTPPort, blnSMTPUseSSL, strServer, strDatabase, intConnectionMode, strEmailFrom, strEmailFromInternal, strLogoCode))

                'Update the automated report last execution
                objData.Execute(cnnTemp, "UPDATE tblAutomatedReport SET LastExecution = '" & GetUSDateSQL(Global.TELLERA.Common.Functions.DateOnly(Date.UtcNow)) & "' WHERE ID = " & rcdAutomatedReport.ID)

            Next rcdAutomatedReport

            ' Any exception that escaped a ProcessAutomatedReports task is rethrown here. Errors
            ' inside its inner Try were already logged and never reach this point.
            Await Task.WhenAll(lstProcessTasks.ToArray)


        End If

        'Remove Data Components
        objData.Dispose()
        lstParams.Clear()

        'Return the count
        Return lstAutomatedReports.Count
        Finally
            cnnTemp.Close()
        End Try

    End Function

    ''' <summary>
    ''' Builds and sends one report email on a connection of its own. Failures while building or
    ''' sending are logged and swallowed, while failures during connection or SMTP setup end up in
    ''' the returned task.
    ''' </summary>
    Private Shared Async Function ProcessAutomatedReports(ByVal record As AutomatedReportRule,
                                               ByVal intSMTPMode As SMTPMode,
                                               ByVal strSMTPServer As String,
                                               ByVal strSMTPUserName As String,
                                               ByVal strSMTPPassword As String,
                                               ByVal intSMTPPort As Integer,
                                               ByVal blnSMTPUseSSL As Boolean,
                                               ByVal strServer As String,
                                               ByVal strDatabase As String,
                                               ByVal intConnectionMode As DatabaseConnectionMode,
                                               ByVal strEmailFrom As String,
                                               ByVal strEmailFromInternal As String,
                                               ByVal strLogoCode As String) As Task

        ' These two formats are used for group notification dates when the setting is gdSimple or
        ' gdMedium.
        Dim strDateFormatSimple As String = "yyyy-MM-dd"
        Dim strDateFormatMedium As String = "dd MMM yyyy"
        Dim cnnTemp As SqlClient.SqlConnection
        Dim objMail As EmailMessage = Nothing
        Dim objData As New DataAccessComponent
        Dim tmpAutomatedReport As AutomatedReportRule
        tmpAutomatedReport = record

        'Connect to the database
        If intConnectionMode = DatabaseConnectionMode.TELLERAAuthentication Then
            cnnTemp = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(strServer, strDatabase, True))
        Else
            cnnTemp = New SqlClient.SqlConnection("Data Source=" & strServer & ";Integrated Security=SSPI;Initial Catalog=" & strDatabase)
        End If
        cnnTemp.Open()
        Try

        'Initialize settings and user
        Dim GeneralSettings As New Settings
        GeneralSettings.Load(cnnTemp)

        ' Gmail always gets port 587 with SSL, whatever was passed in. For other servers a port of
        ' -9999 or 0 means the SMTPServerPort setting is used instead.
        If strSMTPServer = "smtp.gmail.com" Then
            intSMTPPort = 587
            blnSMTPUseSSL = True
        Else
            If intSMTPPort = -9999 OrElse intSMTPPort = 0 Then
                intSMTPPort = GeneralSettings.SMTPServerPort
            End If
        End If
        Dim SMTPClient As New Email.EmailSender(strSMTPServer, intSMTPPort)
        SMTPClient.EnableSsl = blnSMTPUseSSL
        ' Maps SMTPSecurityProtocol to a protocol: 0 (unless the server is Gmail) leaves the
        ' current value, 1 or Gmail sets Tls, 2 sets Ssl3, 3 sets Tls11 and 4 sets Tls12. Other
        ' values also leave it unchanged. ServicePointManager is process-wide, so the choice
        ' affects every later connection in the process.
        If GeneralSettings.SMTPSecurityProtocol = 0 AndAlso strSMTPServer <> "smtp.gmail.com" Then
        ElseIf GeneralSettings.SMTPSecurityProtocol = 1 OrElse strSMTPServer = "smtp.gmail.com" Then
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls
        ElseIf GeneralSettings.SMTPSecurityProtocol = 2 Then
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3
        ElseIf GeneralSettings.SMTPSecurityProtocol = 3 Then
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls11
        ElseIf GeneralSettings.SMTPSecurityProtocol = 4 Then
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        End If
        ' The logo code is compared with each product enum value converted to a string. A code
        ' with no match leaves the shared TELLERAProduct as it was.
        Select Case strLogoCode
            Case CType(TELLERAProduct.ltProductEnterprise, String)
                DataAccessComponent.TELLERAProduct = "TELLERA Enterprise"
            Case CType(TELLERAProduct.ltProductWorkplace, String)
                DataAccessComponent.TELLERAProduct = "TELLERA Workplace"
            Case CType(TELLERAProduct.ltProductCampus, String)
                DataAccessComponent.TELLERAProduct = "TELLERA Campus"
            Case CType(TELLERAProduct.ltProductLegal, String)
                DataAccessComponent.TELLERAProduct = "TELLERA Legal"
            Case CType(TELLERAProduct.ltProductPro, String)
                DataAccessComponent.TELLERAProduct = "TELLERA Professional"
            Case CType(TELLERAProduct.ltProductDistrict, String)
                DataAccessComponent.TELLERAProduct = "TELLERA District"
        End Select
        ' This method uses a local User rather than Variables.TELLERAUser; it supplies the date
        ' formats and is passed to the email log save.
        Dim User As New User
        User.Name = strEmailFromInternal
        User.SetDateTimeFormats()
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        If Variables.TELLERAException Is Nothing Then
            Variables.TELLERAException = New Exception("TELLERA Error")
        End If

        'Get the correct date format
        Dim strNotificationDate As String
        ' Set before the Select so that any unmatched GroupNotificationsDateFormat keeps the
        ' user's short date plus day.
        strNotificationDate = User.FormatDateShortPlusDay
        Select Case GeneralSettings.GroupNotificationsDateFormat
            Case GroupNotificationsDateFormat.gdDefault
                strNotificationDate = User.FormatDateShortPlusDay
            Case GroupNotificationsDateFormat.gdSimple
                strNotificationDate = strDateFormatSimple
            Case GroupNotificationsDateFormat.gdMedium
                strNotificationDate = strDateFormatMedium
        End Select

        ' Credentials are applied only for these two modes; any other mode leaves the client's
        ' defaults.
        Select Case intSMTPMode
            Case SMTPMode.ltSendMailMode_Credentials
                SMTPClient.Credentials = New NetworkCredential(strSMTPUserName, strSMTPPassword)
            Case SMTPMode.ltSendMailMode_UseDefaultCredentials
                SMTPClient.UseDefaultCredentials = True
        End Select

        ' Everything from here through the file cleanup is inside this Try, so a failure skips the
        ' remaining steps, is logged, and leaves the caller unaware of it.
        Try
            objMail = New EmailMessage
            objMail.IsBodyHtml = True
            If tmpAutomatedReport.EmailFrom <> String.Empty Then
                objMail.From = New System.Net.Mail.MailAddress(tmpAutomatedReport.EmailFrom)
                User.Name = Mid(tmpAutomatedReport.EmailFrom, 1, tmpAutomatedReport.EmailFrom.IndexOf("@"))
            Else
                objMail.From = New System.Net.Mail.MailAddress(strEmailFrom)
                User.Name = strEmailFromInternal
            End If

            'Email address
            For Each ItemText As String In tmpAutomatedReport.EmailAddresses
                objMail.To.Add(ItemText)
            Next

            'Do we include dates in the name
            Dim objDateRange As New StartAndEndDates
            ' The date range is worked out from the report's reference date, period type, day
            ' count and IncludeReportDate. It feeds both the subject line and the attachment
            ' query.
            objDateRange = CalculateReportingPeriod(tmpAutomatedReport.Today, tmpAutomatedReport.ReportingPeriod, tmpAutomatedReport.ReportingPeriodDays, tmpAutomatedReport.IncludeReportDate)

            'Subject line
            objMail.Subject = FormatSubjectLine(tmpAutomatedReport.Description, tmpAutomatedReport.EmailSubjectLine, objDateRange, strNotificationDate)

            'Do we have filters
            Dim strAttachment As String
            Dim strReportName As String
            strReportName = String.Empty : strAttachment = String.Empty
            ' A non-zero QueryBuilderID takes precedence over the memorized report and labels the
            ' report "Query"; otherwise the label is the name of the report type.
            If tmpAutomatedReport.QueryBuilderID <> 0 Then
                strAttachment = BuildQueryBuilderAttachment(cnnTemp, tmpAutomatedReport.QueryBuilderID, tmpAutomatedReport.Description, objDateRange, tmpAutomatedReport.UserID)
                strReportName = "Query"
            Else
                strAttachment = BuildAttachment(cnnTemp, tmpAutomatedReport.MemorizedReportID, tmpAutomatedReport.ReportType, objDateRange, tmpAutomatedReport.UserID)
                strReportName = Global.TELLERA.Common.Globals.Functions.GetReportType(tmpAutomatedReport.ReportType)
            End If
            ' An empty path means the report produced no data. The email is still sent, with an
            ' explanatory body and no attachment.
            If strAttachment <> String.Empty Then
                objMail.Attachments.Add(New System.Net.Mail.Attachment(strAttachment))
                objMail.Attachment = True
                objMail.Body = "<B>Attached report auto-generated by TELLERA.</B>"
                objMail.Body += "<BR><BR>"
                objMail.Body += "<B>Report Name:  " & tmpAutomatedReport.Description & "</B><BR>"
                objMail.Body += "<B>Report Type:  " & strReportName & "</B><BR>"
            Else
                objMail.Body = "Based on the report criteria, there is no data to display for the designated time period."
            End If
            ' Send errors are passed to the callback and logged, so execution continues to the log
            ' save.
            SMTPClient.Send(objMail, Sub(ex) LogEmailNotificationError(ex))

            'Save an email log
            Try
                objMail.Save(cnnTemp, User)
            Catch ex As Exception
                LogEmailNotificationError(ex)
            End Try

            'Remove
            If objMail IsNot Nothing Then objMail.Dispose()
            objMail = Nothing
            If File.Exists(strAttachment) Then
                Dim fiTemp As New FileInfo(strAttachment)
                Dim strFolder As String
                strFolder = fiTemp.Directory.FullName
                fiTemp.Delete()
                ' GetTempPath ends with a backslash, so one is appended before comparing. The
                ' containing folder is deleted only when it is a subfolder, never the temp root
                ' itself. Directory.Delete fails on a folder that is not empty, and that error is
                ' logged by the Catch below.
                If (strFolder & "\") <> IO.Path.GetTempPath Then Directory.Delete(strFolder)
            End If

        Catch ex As Exception
            LogEmailNotificationError(ex)
        End Try
        Finally
            ' Closes this method's own connection whether or not the email was sent.
            cnnTemp.Close()
        End Try
    End Function

#End Region

End Class
