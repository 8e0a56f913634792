' Reads AutomatedReportDelivery.Config from the executable's folder and calls
' TELLERA.Reservations.Functions.GenerateAutomatedReports once for each configured client
' database. The first row of the first table supplies SMTP settings shared by the whole run. Each
' row of the second table overwrites the per-database fields before its call. LogMessage writes to
' the Application event log. A failure for one database is logged, and the loop moves on to the
' next.
Imports TELLERA.Common.DataAccess
Imports System.Text
Imports System.Windows.Forms
Imports TELLERA.Common.Constants

Public Class TELLERAAutomatedReportsLogic

    ' Variables
    Private intSMTPMode As SMTPMode
    Private strServer As String
    Private strDatabase As String
    Private strSMTPServer As String
    Private strSMTPUserName As String
    Private strSMTPPassword As String
    Private strEmailFrom As String
    Private strEmailFromInternal As String
    Private intConnectionMode As DatabaseConnectionMode
    Private intSMTPPort As Integer
    Private blnServiceEventLogging As Boolean
    Private blnSMTPUseSSL As Boolean

    ' Enumerators
    Private Enum DatabaseConnectionMode As Integer
        TELLERAAuthentication = 0
        WindowsAuthentication = 1
    End Enum

    ' Log Message
    Private Sub LogMessage(ByVal strMessage As String)

        LogMessage(strMessage, False)

    End Sub

    ''' <summary>
    ''' Errors are always written; information entries only when blnServiceEventLogging is set, and
    ''' that flag holds the value from the most recently read client row. WriteEntry failures are
    ''' swallowed, and the log handle is disposed either way.
    ''' </summary>
    Private Sub LogMessage(ByVal strMessage As String, ByVal blnError As Boolean)

        Dim elLog As EventLog
        Dim strbMessage As StringBuilder

        If blnServiceEventLogging OrElse blnError Then
            elLog = New EventLog("Application", Environment.MachineName, "TELLERA Automated Reports (Version44)")
            strbMessage = New StringBuilder

            Try

                strbMessage.Append(strMessage)
                elLog.WriteEntry(strbMessage.ToString, If(blnError, EventLogEntryType.Error, EventLogEntryType.Information))

            Catch
            Finally
                elLog.Dispose()
                elLog = Nothing
                strbMessage = Nothing
            End Try

        End If

    End Sub

    ' Send Automated Reports
    Public Sub SendAutomatedReports()

        Dim objDataSet As New DataSet("Data")
        Dim strArguments() As String = System.Environment.GetCommandLineArgs
        Dim strPath As String
        Dim objDataTableAutomatedReportDelivery As DataTable
        Dim objDataTableClientDatabaseDelivery As DataTable
        Dim objDataRowGlobalSettings As DataRow
        Dim objDataRowClientDatabases As DataRow
        Dim intItemsProcessed As Integer
        
        ' The folder comes from the first command-line argument. For C:\Apps\Reports.exe, InStrRev
        ' finds the last backslash at 8, and Mid keeps C:\Apps\. With no backslash, InStrRev
        ' returns 0, Mid returns an empty string, and the file name stays relative.
        strPath = Mid(strArguments(0), 1, InStrRev(strArguments(0), "\")) + "AutomatedReportDelivery.Config"
        ' Read the xml configuration file which contains the automated reports settings.
        objDataSet.ReadXml(strPath)

        ' The config needs at least two tables, and the first table needs a row; otherwise
        ' indexing throws before any database is processed.
        objDataTableAutomatedReportDelivery = objDataSet.Tables(0)
        objDataTableClientDatabaseDelivery = objDataSet.Tables(1)

        objDataRowGlobalSettings = objDataTableAutomatedReportDelivery.Rows(0)

        intSMTPMode = objDataRowGlobalSettings("SMTPMode")
        strSMTPServer = objDataRowGlobalSettings("SMTPServer")
        strSMTPUserName = objDataRowGlobalSettings("SMTPUserName")

        ' When the password is empty, strSMTPPassword keeps its earlier value, which is Nothing on
        ' a first call.
        If objDataRowGlobalSettings("SMTPPassword") <> String.Empty Then
            strSMTPPassword = Common.Functions.Decrypt(objDataRowGlobalSettings("SMTPPassword"))
        End If

        If objDataTableAutomatedReportDelivery.Columns.Contains("SMTPPort") Then
            intSMTPPort = objDataRowGlobalSettings("SMTPPort")
        Else
            ' -9999 marks a config with no SMTPPort column and is passed on unchanged.
            intSMTPPort = -9999
        End If

        blnSMTPUseSSL = objDataRowGlobalSettings("SMTPUseSSL")

        For Each objDataRowClientDatabases In objDataTableClientDatabaseDelivery.Rows

            ' Skips rows whose Server value is the text "Server" or whose Database value is the
            ' text "Database".
            If Not CBool(objDataRowClientDatabases("Server") = "Server") AndAlso
               Not CBool(objDataRowClientDatabases("Database") = "Database") Then

                strServer = objDataRowClientDatabases("Server")
                strDatabase = objDataRowClientDatabases("Database")
                intConnectionMode = objDataRowClientDatabases("ConnectionMode")
                blnServiceEventLogging = objDataRowClientDatabases("EnableServiceEventLogging")
                strEmailFrom = objDataRowClientDatabases("EmailFrom")
                strEmailFromInternal = objDataRowClientDatabases("EmailFromInternal")

                ' .Result blocks until the task finishes, and a failure surfaces as an
                ' AggregateException that wraps the real cause, which is why the handler below
                ' walks the inner exceptions.
                Try
                    'new automated report functions
                    intItemsProcessed = TELLERA.Reservations.Functions.GenerateAutomatedReports(intSMTPMode, _
                                                        strSMTPServer, _
                                                        strSMTPUserName, _
                                                        strSMTPPassword, _
                                                        intSMTPPort, _
                                                        blnSMTPUseSSL, _
                                                        strServer, _
                                                        strDatabase, _
                                                        intConnectionMode, _
                                                        strEmailFrom, _
                                                        strEmailFromInternal).Result

                    LogMessage(intItemsProcessed & " Automated Reports processed. Server: " & strServer & _
                               ", Database: " & strDatabase & ".")
                Catch ex As Exception
                    Dim strbMessage As New StringBuilder
                    ' With inner exceptions, the outer message is followed by each inner message
                    ' on its own line and then the outer stack trace. Without them, a blank line
                    ' separates the message from the stack trace.
                    If Not ex.InnerException Is Nothing Then
                        Dim oInnerEx As Exception = ex.InnerException

                        strbMessage.Append(ex.Message)
                        strbMessage.Append(vbCrLf)

                        While Not oInnerEx Is Nothing
                            strbMessage.Append(oInnerEx.Message)
                            strbMessage.Append(vbCrLf)
                            oInnerEx = oInnerEx.InnerException
                        End While

                        strbMessage.Append(ex.StackTrace)
                    Else
                        strbMessage.Append(ex.Message)
                        strbMessage.Append(vbCrLf + vbCrLf)
                        strbMessage.Append(ex.StackTrace)
                    End If

                    ' Logged as an error whatever the logging flag says; the loop then continues
                    ' with the next database.
                    LogMessage(strbMessage.ToString, True)
                End Try
            End If

        Next

    End Sub


End Class
