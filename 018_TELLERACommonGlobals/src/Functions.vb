' Turns enum values into display labels, checks user input, runs small stored-procedure checks
' through DataAccessComponent, republishes course dates to the campus web service, and reads
' groups from LDAP, all for a Windows Forms client. Exceptions raised by the checks carry the
' shared TELLERAException object as their inner exception. ErrorHandler recognises exactly that
' object and shows such errors as plain messages, while it logs every other error. Numeric text
' boxes are meant to be read with CheckValueNumeric, whose -9999 for unusable text
' ValidateFieldNumber then reports as a missing value. Many labels, lock dates and LDAP options
' read TELLERASettings and TELLERAUser at each call, so results follow whatever those hold at that
' moment.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Kernel
Imports System.DirectoryServices
Imports System.DirectoryServices.Protocols
Imports System.Drawing
Imports System.Globalization
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Shared helpers that keep no state of their own; the only shared setting they change is
''' TELLERASettings.LDAPNotConnecting, set after an LDAP failure. The validators share one pattern: with
''' an ErrorList the message is added, without one an Exception wrapping TELLERAException is thrown.
''' </summary>
Public Class Functions

#Region "Functions"

#Region "Check For Records"

	''' <summary>
	''' The shorter overloads all funnel into the eleven-argument version. They fill in an empty
	''' where clause, the current database, ErrorList.Type.Error and the built-in message. This one
	''' passes Nothing as the list, so a duplicate found through it always throws instead of
	''' returning True.
	''' </summary>
	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, Nothing)
	End Function

	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, objErrorList, String.Empty, False, ErrorList.Type.Error)
	End Function

	''' <summary>
	''' Unlike its siblings, this overload lets the caller replace the built-in "Record already
	''' exists." text with strErrorDescription. It still uses the current database and no where
	''' clause.
	''' </summary>
	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList, intErrorType As ErrorList.Type, strErrorDescription As String) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, objErrorList, String.Empty, False, intErrorType, strErrorDescription)
	End Function

	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList, strWhereClause As String) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, objErrorList, strWhereClause, False, ErrorList.Type.Error)
	End Function

	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList, intErrorType As ErrorList.Type) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, objErrorList, String.Empty, False, intErrorType)
	End Function

	''' <summary>
	''' Lets a caller search the master database with an extra where clause while keeping the
	''' default error type and message.
	''' </summary>
	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList, strWhereClause As String, blnUseMasterDatabase As Boolean) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, objErrorList, strWhereClause, blnUseMasterDatabase, ErrorList.Type.Error)
	End Function

	Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList, strWhereClause As String, blnUseMasterDatabase As Boolean, intErrorType As ErrorList.Type) As Boolean
        Return CheckForDuplicates(strTableName, strFieldName, strDescription, strIDFieldName, strExcludeID, objErrorList, strWhereClause, blnUseMasterDatabase, intErrorType, String.Empty, False)
	End Function

    ''' <summary>
    ''' Returns True only when a duplicate was found and objErrorList was supplied. With no list, a
    ''' duplicate throws with TELLERAException as the inner exception, so ErrorHandler shows it without
    ''' logging. No duplicate returns False.
    ''' </summary>
    Public Shared Function CheckForDuplicates(strTableName As String, strFieldName As String, strDescription As String, strIDFieldName As String, strExcludeID As String, ByRef objErrorList As ErrorList, strWhereClause As String, blnUseMasterDatabase As Boolean, intErrorType As ErrorList.Type, strErrorDescription As String, Optional useAppFacadeConnection As Boolean = False) As Boolean
		Dim objDAC As New DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
		Dim intCount As Integer
        Dim strError As String = String.Empty
		Dim dtrRead As DataTableReader

        objDAC.UseAppFacadeConnection = useAppFacadeConnection

		If strExcludeID Is Nothing Then
			strExcludeID = "''" 'this just works...
		End If

		' The three-part name points the check at the TELLERA_Master database instead of the current
		' one.
		If blnUseMasterDatabase Then
			strTableName = "TELLERA_Master.dbo." & strTableName
		End If

		' The table, column and key names go to tellera_COM_DuplicatesExist as plain NVarChar
		' parameters, together with the searched description, the ID passed as @SearchID and the
		' where clause. How they are combined into a query is decided inside that procedure.
		With prms
			.Add("@TableName", SqlDbType.NVarChar).Value = strTableName
			.Add("@FieldName", SqlDbType.NVarChar).Value = strFieldName
			.Add("@IDFieldName", SqlDbType.NVarChar).Value = strIDFieldName
			.Add("@SearchID", SqlDbType.NVarChar).Value = strExcludeID
			.Add("@Description", SqlDbType.NVarChar).Value = strDescription
			.Add("@WhereClause", SqlDbType.NVarChar).Value = strWhereClause
		End With

		' Only the Number column of the first row is used; an empty result is read as zero
		' matches.
		dtrRead = objDAC.ExecuteReader("tellera_COM_DuplicatesExist", prms)
		If dtrRead.Read Then
			intCount = dtrRead.Item("Number")
		Else
			intCount = 0
		End If
		dtrRead.Close()

		objDAC.Dispose()
		prms = Nothing
		dtrRead = Nothing

		' Any count above zero is a duplicate. A non-empty strErrorDescription replaces the
		' default text, so a count of 2 with no description produces "Record already exists.".
		If intCount > 0 Then
            If strErrorDescription <> String.Empty Then
                strError = strErrorDescription
            Else
                strError = "Record already exists."
            End If
		End If

		If strError <> String.Empty Then
			' The ByRef list is added to but never replaced, so the caller's own list gains the
			' message with the chosen intErrorType.
			If objErrorList Is Nothing Then
				Throw New Exception(strError, TELLERAException)
			Else
				objErrorList.Add(strError, intErrorType)
				CheckForDuplicates = True
			End If
		End If
	End Function

	''' <summary>
	''' Asks tellera_COM_RecordsExist for a count using the table, field, searched ID and optional
	''' where clause. Any count above zero builds a message from the two object names: a count of 3
	''' with "Bookings" and "Room" gives "3 Bookings reference(s) this Room.".
	''' </summary>
	Public Shared Sub CheckForRecords(strTableName As String, strFieldName As String, strSearchID As String, strSearchObjectName As String, strTableObjectName As String, Optional ByRef objErrorList As ErrorList = Nothing, Optional strWhereClause As String = Nothing)
		Dim objDAC As New DataAccessComponent
		Dim prms As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
		Dim intCount As Integer
        Dim strError As String = String.Empty
		Dim dtrRead As DataTableReader

		With prms
			.Add("@TableName", SqlDbType.NVarChar).Value = strTableName
			.Add("@FieldName", SqlDbType.NVarChar).Value = strFieldName
			.Add("@SearchID", SqlDbType.NVarChar).Value = strSearchID
			.Add("@WhereClause", SqlDbType.NVarChar).Value = strWhereClause
		End With

		dtrRead = objDAC.ExecuteReader("tellera_COM_RecordsExist", prms)
		If dtrRead.Read Then
			intCount = dtrRead.Item("Number")
		Else
			intCount = 0
		End If
		dtrRead.Close()

		objDAC.Dispose()
		prms = Nothing
		dtrRead = Nothing

		If intCount > 0 Then
			strError = intCount & " " & strTableObjectName & " reference(s) this " & strSearchObjectName & "."
		End If

		If strError <> String.Empty Then
			If objErrorList Is Nothing Then
				Throw New Exception(strError, TELLERAException)
			Else
				' Messages added here take ErrorList's default type, unlike CheckForDuplicates,
				' which always passes one.
				objErrorList.Add(strError)
			End If
		End If
	End Sub

	''' <summary>
	''' Same procedure without a where clause, returning the raw count instead of raising a message.
	''' A missing row gives 0, so callers compare against zero themselves.
	''' </summary>
	Public Shared Function CheckForRecords(strTableName As String, strFieldName As String, strSearchID As String) As Integer
		Dim objDAC As New DataAccessComponent
		Dim prms As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
		Dim intCount As Integer
		Dim dtrRead As DataTableReader

		With prms
			.Add("@TableName", SqlDbType.NVarChar).Value = strTableName
			.Add("@FieldName", SqlDbType.NVarChar).Value = strFieldName
			.Add("@SearchID", SqlDbType.NVarChar).Value = strSearchID
		End With

		dtrRead = objDAC.ExecuteReader("tellera_COM_RecordsExist", prms)
		If dtrRead.Read Then
			intCount = dtrRead.Item("Number")
		Else
			intCount = 0
		End If
		dtrRead.Close()

		objDAC.Dispose()
		prms = Nothing
		dtrRead = Nothing

		CheckForRecords = intCount
	End Function

#End Region

#Region "CheckValue"

	''' <summary>
	''' Reads a text box as a plain number; see the percentage overload for the -9999 result on
	''' unusable input.
	''' </summary>
	Public Shared Function CheckValueNumeric(txtTextBox As TextBox) As Double
        CheckValueNumeric = CheckValueNumeric(txtTextBox, False)
	End Function

    ''' <summary>
    ''' Returns -9999 for text that IsNumeric rejects, which ValidateFieldNumber later treats as a
    ''' missing value. With blnPercentage, every % sign is removed before parsing and the number is
    ''' divided by 100, so "15%" and "15" both give 0.15, while "abc%" gives -9999. Parsing follows
    ''' the current culture through IsNumeric and CDbl.
    ''' </summary>
    Public Shared Function CheckValueNumeric(txtTextBox As TextBox, blnPercentage As Boolean) As Double
        If blnPercentage = False Then
            If IsNumeric(txtTextBox.Text) = False OrElse txtTextBox.Text = String.Empty OrElse txtTextBox.Text.Length = 0 Then
                CheckValueNumeric = -9999
            Else
                CheckValueNumeric = CDbl(txtTextBox.Text)
            End If
        Else
            If IsNumeric(Replace(txtTextBox.Text, "%", "")) = False OrElse txtTextBox.Text = String.Empty OrElse txtTextBox.Text.Length = 0 Then
                CheckValueNumeric = -9999
            Else
                CheckValueNumeric = CDbl(Replace(txtTextBox.Text, "%", "")) / 100
            End If
        End If

    End Function

#End Region

	''' <summary>
	''' Adds only the hour and minute of dteTime to dteDate; seconds and the date part of dteTime
	''' are ignored. Any time already on dteDate is kept and added to. Example: 5 March 00:00 with a
	''' time of 1 January 1900 09:30:45 gives 5 March 09:30.
	''' </summary>
	Public Shared Function CombineDateTime(dteDate As Date, dteTime As Date) As Date
		Dim dteWork As Date = dteDate

		dteWork = DateAdd(DateInterval.Hour, Hour(dteTime), dteWork)
		dteWork = DateAdd(DateInterval.Minute, Minute(dteTime), dteWork)

		CombineDateTime = dteWork
	End Function

    ''' <summary>
    ''' The boundary for booking locks: today from GetTodayOffSet minus BookingLockDays days. With 7
    ''' lock days and today the 10th, the result is the 3rd.
    ''' </summary>
    Public Shared Function BookingLockDate() As Date
        Return DateAdd(DateInterval.Day, -1 * TELLERASettings.BookingLockDays, TELLERA.Common.Functions.GetTodayOffSet)
    End Function

    ''' <summary>
    ''' Compares only the date part of dteDate with the same boundary as BookingLockDate. The test
    ''' is strict, so a date equal to the boundary is open and any earlier date is locked. An unset
    ''' Date or 1 January 1900 never counts as locked, so empty values pass.
    ''' </summary>
    Public Shared Function DateIsLocked(dteDate As Date) As Boolean
        If dteDate <> Nothing AndAlso dteDate <> #1/1/1900# AndAlso TELLERA.Common.Functions.DateOnly(dteDate) < DateAdd(DateInterval.Day, -1 * TELLERASettings.BookingLockDays, TELLERA.Common.Functions.GetTodayOffSet) Then
            Return True
        Else
            Return False
        End If
    End Function

	''' <summary>
	''' Same rule as BookingLockDate, but the number of days comes from the caller instead of
	''' BookingLockDays; 0 days puts the boundary at today.
	''' </summary>
	Public Shared Function TransactionLockDate(intDays As Integer) As Date
        Return DateAdd(DateInterval.Day, -1 * intDays, TELLERA.Common.Functions.GetTodayOffSet)
	End Function

	''' <summary>
	''' Mirrors DateIsLocked with a caller-supplied day count. With intDays 0, any date before today
	''' is locked and today itself is open.
	''' </summary>
	Public Shared Function TransactionDateIsLocked(dteDate As Date, intDays As Integer) As Boolean
        If dteDate <> Nothing AndAlso dteDate <> #1/1/1900# AndAlso TELLERA.Common.Functions.DateOnly(dteDate) < DateAdd(DateInterval.Day, -1 * intDays, TELLERA.Common.Functions.GetTodayOffSet) Then
            Return True
        Else
            Return False
        End If
	End Function

	''' <summary>
	''' First removes ServerTimeZoneOffsetMinutes from the stored value. It then either adds the
	''' user's own offset, when the user is set to the default zone for audit times and has a
	''' TimeZoneID other than 0, or converts with the machine's local time zone. Example: stored
	''' 10:00, server offset -300 and user offset 60 give 15:00 and then 16:00.
	''' </summary>
	Public Shared Function ConvertAuditDate(dte As Date) As Date
		Try
            Dim dteServer As Date = dte.AddMinutes(-1 * TELLERASettings.ServerTimeZoneOffsetMinutes)
			If TELLERAUser.UseDefaultTimeZoneForAuditTimes AndAlso TELLERAUser.TimeZoneID <> 0 Then
                Return dteServer.AddMinutes(TELLERAUser.TimeZoneOffsetMinutes)
            Else
                Return TimeZone.CurrentTimeZone.ToLocalTime(dteServer)
            End If
		Catch ex As Exception
			' If the conversion throws, the error is reported and the function ends without a
			' Return, so it yields the default Date value.
			ErrorHandler(ex)
		End Try
	End Function

    ''' <summary>
    ''' Default form: shows a message box as well as logging.
    ''' </summary>
    Public Shared Sub ErrorHandler(ex As Exception)
        ErrorHandler(ex, True)
    End Sub

	''' <summary>
	''' The choice between logging and a plain message rests on object identity. Only an exception
	''' whose InnerException is the very TELLERAException instance takes the message-only path. An
	''' exception that wraps such an exception one level further down is logged as an ordinary
	''' error.
	''' </summary>
	Public Shared Sub ErrorHandler(ex As Exception, blnShowMessage As Boolean)
        Dim eventLogger As EventLog
		Dim strMessage As New StringBuilder

		'If the error should not be processed, stop here.
		If TypeOf ex Is ObjectDisposedException OrElse (TypeOf ex Is ArgumentException AndAlso ex.Message = "Invisible or disabled control cannot be activated") Then Exit Sub

		'Determine name of application to which to write.
		If TELLERASettings Is Nothing Then
            ' The source falls back to "TELLERA" while TELLERASettings is Nothing, so errors raised before
            ' settings load can still be logged.
            eventLogger = New EventLog("Application", Environment.MachineName, "TELLERA")
		Else
            ' EventLog with a source name writes entries under that source in the machine's
            ' Application log; once settings are loaded, the edition name from settings becomes
            ' the source.
            eventLogger = New EventLog("Application", Environment.MachineName, TELLERASettings.Edition)
		End If

		'Process the error.
		Try
			'If the error is anything other than an application exception, log the error in the event viewer.
            If ex.InnerException Is Nothing OrElse Not ex.InnerException Is TELLERAException Then
                ' When there is an inner chain, the log text holds the outer message, then every
                ' inner message down to the innermost, then the outer stack trace. The message box
                ' shows only the outer and first inner messages. Example: A wrapping B wrapping C
                ' logs A, B, C and the trace but shows only A and B.
                If Not ex.InnerException Is Nothing Then
					Dim eInner As Exception = ex.InnerException

					strMessage.Append(ex.Message)
					strMessage.Append(vbNewLine)
					' The loop follows InnerException until it reaches Nothing, so a chain of any
					' depth is written out in full.
					Do While Not eInner Is Nothing
						strMessage.Append(eInner.Message)
						strMessage.Append(vbNewLine)
						eInner = eInner.InnerException
					Loop

					strMessage.Append(ex.StackTrace)

					If blnShowMessage Then MessageBox.Show(ex.Message & vbCrLf & ex.InnerException.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Else
                    ' A WebException whose message contains "401" is shown as a user name and
                    ' password problem rather than its raw text; the log below still records the
                    ' original message and stack trace.
                    If TypeOf ex Is System.Net.WebException AndAlso ex.Message.Contains("401") Then
                        If blnShowMessage Then MessageBox.Show("Invalid Username or Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        If blnShowMessage Then MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    strMessage.Append(ex.Message)
					strMessage.Append(vbNewLine)
					strMessage.Append(vbNewLine)
					strMessage.Append(ex.StackTrace)
                End If

				Dim blnInformation As Boolean

				If blnInformation Then
					strMessage.Append(vbNewLine)
					strMessage.Append(vbNewLine)
					strMessage.Append("No user action is required.")
					eventLogger.WriteEntry(strMessage.ToString, EventLogEntryType.Information)
                Else
                    eventLogger.WriteEntry(strMessage.ToString, EventLogEntryType.Error)
				End If

                ' The logger is disposed only on this path. The empty Catch below means that a
                ' failure inside MessageBox.Show or WriteEntry is dropped without any further
                ' report.
                eventLogger.Dispose()
			Else
                ' TELLERAException-wrapped errors use the Information icon and are never written to
                ' the event log.
                If blnShowMessage Then MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
			End If

		Catch e As Exception
		Finally
			eventLogger = Nothing
			strMessage = Nothing
		End Try
	End Sub

	''' <summary>
	''' Normalises a percent string for display: empty becomes "0%", TrimDecimal drops any trailing
	''' % along with trailing zeros, and a % is added back when none remains. With a . decimal
	''' separator, "12.50%" gives "12.5%", "15%" gives "15%", and "" gives "0%".
	''' </summary>
	Public Shared Function TrimPercent(strPercent As String) As String
		If strPercent = String.Empty Then
			strPercent = "0%"
		End If

		strPercent = TrimDecimal(strPercent)

		If InStr(strPercent, "%") = 0 Then
			strPercent = strPercent & "%"
		End If

		If strPercent = String.Empty Then
			strPercent = "0%"
		End If

		Return strPercent
	End Function

	''' <summary>
	''' Drops trailing zeros after the current culture's decimal separator, and the separator itself
	''' when nothing follows it, but only if the separator appears; a single trailing % is removed
	''' in both branches. With a . separator, "12.500%" gives "12.5", "3.000" gives "3", "100" stays
	''' "100", and ".0" ends up empty and returns "0".
	''' </summary>
	Public Shared Function TrimDecimal(strDecimal As String) As String
		If strDecimal = String.Empty Then
			Return "0"
		End If

		' InStr returns 0 when the separator is absent, so whole numbers skip the zero stripping
		' and keep their trailing zeros.
		If InStr(strDecimal, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) <> 0 Then
			If Mid(strDecimal, strDecimal.Length, 1) = "%" Then
				strDecimal = Trim(Mid(strDecimal, 1, strDecimal.Length - 1))
			End If

			While Mid(strDecimal, strDecimal.Length, 1) = "0"
				strDecimal = Mid(strDecimal, 1, strDecimal.Length - 1)
			End While

			' After the zeros are gone, a separator left at the end is removed as well, so "3."
			' becomes "3".
			If Mid(strDecimal, strDecimal.Length, 1) = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
				strDecimal = Mid(strDecimal, 1, strDecimal.Length - 1)
			End If
		Else
			If Mid(strDecimal, strDecimal.Length, 1) = "%" Then
				strDecimal = Trim(Mid(strDecimal, 1, strDecimal.Length - 1))
			End If
		End If

		If strDecimal = String.Empty Then
			Return "0"
		End If

		Return strDecimal
	End Function

    ''' <summary>
    ''' Like BookingLockDate, but counted from the current moment instead of today's date, and in
    ''' minutes: 1440 per lock day. So 3 days subtracts 4320 minutes and keeps the time of day.
    ''' </summary>
    Public Shared Function GetBookingLockedDate() As Date
        Return DateAdd(DateInterval.Minute, -1 * (1440 * TELLERASettings.BookingLockDays), TELLERA.Common.Functions.GetNowOffSet)
    End Function

    ''' <summary>
    ''' Maps three-letter category codes to CategoryType. Any other code, including the same letters
    ''' in a different case, falls out of the Select and returns the enum's default value.
    ''' </summary>
    Public Shared Function GetCategoryType(strCategoryType As String) As Constants.CategoryType
        Select Case strCategoryType
            Case "ACT" : Return Constants.CategoryType.Activity
            Case "ATT" : Return Constants.CategoryType.Attendee
            Case "CAT" : Return Constants.CategoryType.CalendarType
            Case "RSO" : Return Constants.CategoryType.ResourceOrderGroup
            Case "RES" : Return Constants.CategoryType.Resource
            Case "NOT" : Return Constants.CategoryType.Note
            Case "ROM" : Return Constants.CategoryType.Room
        End Select
    End Function

    ''' <summary>
    ''' Encodes the four flags as a dotted key, starting from "Bold" or "Regular" and adding Italic,
    ''' Underline and Strikeout in that fixed order. The key is then mapped to the combined
    ''' FontStyle, and all sixteen combinations have a case. Example: bold and underline give
    ''' "Bold.Underline", which returns Bold Or Underline.
    ''' </summary>
    Public Shared Function GetFontStyle(blnBold As Boolean, blnItalic As Boolean, blnUnderline As Boolean, blnStrikeout As Boolean) As FontStyle
        Dim strStyle As String = "Regular"
        If blnBold Then strStyle = "Bold"
        If blnItalic Then strStyle = strStyle & ".Italic"
        If blnUnderline Then strStyle = strStyle & ".Underline"
        If blnStrikeout Then strStyle = strStyle & ".Strikeout"

        Select Case strStyle
            Case "Regular" : Return FontStyle.Regular
            Case "Regular.Italic" : Return FontStyle.Italic
            Case "Regular.Italic.Underline" : Return FontStyle.Italic Or FontStyle.Underline
            Case "Regular.Italic.Strikeout" : Return FontStyle.Italic Or FontStyle.Strikeout
            Case "Regular.Italic.Underline.Strikeout" : Return FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout
            Case "Regular.Underline" : Return FontStyle.Underline
            Case "Regular.Strikeout" : Return FontStyle.Strikeout
            Case "Regular.Underline.Strikeout" : Return FontStyle.Underline Or FontStyle.Strikeout
            Case "Bold" : Return FontStyle.Bold
            Case "Bold.Italic" : Return FontStyle.Bold Or FontStyle.Italic
            Case "Bold.Italic.Underline" : Return FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline
            Case "Bold.Italic.Strikeout" : Return FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout
            Case "Bold.Italic.Underline.Strikeout" : Return FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout
            Case "Bold.Underline" : Return FontStyle.Bold Or FontStyle.Underline
            Case "Bold.Strikeout" : Return FontStyle.Bold Or FontStyle.Strikeout
            Case "Bold.Underline.Strikeout" : Return FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout
        End Select
    End Function

    ''' <summary>
    ''' Loads assembly "TELLERA.&lt;project&gt;" and creates "TELLERA.&lt;project&gt;.&lt;name&gt;" through
    ''' its public parameterless constructor. A name that is not found makes GetType return Nothing,
    ''' and CreateInstance then throws ArgumentNullException.
    ''' </summary>
    Public Shared Function GetForm(ByVal strProject As String, ByVal strFormName As String) As Form
        Dim frm As Form

        frm = CType(Activator.CreateInstance(Reflection.Assembly.Load("TELLERA." & strProject).GetType("TELLERA." & strProject & "." & strFormName)), Form)

        Return frm
    End Function

    ''' <summary>
    ''' Uses the same assembly and type naming as GetForm. A created type that does not convert to
    ''' the report type makes CType throw InvalidCastException.
    ''' </summary>
    Public Shared Function GetReport(ByVal strProject As String, ByVal strReportName As String) As DataDynamics.ActiveReports.ActiveReport
        Dim rpt As DataDynamics.ActiveReports.ActiveReport

        rpt = CType(Activator.CreateInstance(Reflection.Assembly.Load("TELLERA." & strProject).GetType("TELLERA." & strProject & "." & strReportName)), DataDynamics.ActiveReports.ActiveReport)

        Return rpt
    End Function

    ''' <summary>
    ''' Display names for calendar fields. The group entry uses the configured singular group title,
    ''' and unknown values give an empty string, which callers can test for.
    ''' </summary>
    Public Shared Function GetCalendarField(intField As Constants.CalendarField) As String
        Select Case intField
            Case Constants.CalendarField.EventCoordinatorInitials : Return "Event Coordinator (Initials)"
            Case Constants.CalendarField.EventName : Return "Booking Event Name"
            Case Constants.CalendarField.ReservationEventName : Return "Reservation Event Name"
            Case Constants.CalendarField.EventStartTime : Return "Event Start Time"
            Case Constants.CalendarField.Group : Return TELLERASettings.GroupTitleSingular
            Case Constants.CalendarField.Location : Return "Location"
            Case Constants.CalendarField.EventEndTime : Return "Event End Time"
            Case Constants.CalendarField.ReservedStartTime : Return "Reserved Start Time"
            Case Constants.CalendarField.ReservedEndTime : Return "Reserved End Time"
            Case Constants.CalendarField.SetupCount : Return "Setup Count"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Department header labels. Entries tied to renamable concepts read their titles from
    ''' TELLERASettings at each call. The three second-contact variants append a fixed suffix, so a
    ''' title of "Assistant" gives "Assistant Phone".
    ''' </summary>
    Public Shared Function GetDepartmentHeaderField(intField As Constants.DepartmentHeaderField) As String
        Select Case intField
            Case Constants.DepartmentHeaderField.SecondContact : Return TELLERASettings.SecondContactTitle
            Case Constants.DepartmentHeaderField.SecondContactEmailAddress : Return TELLERASettings.SecondContactTitle & " Email Address"
            Case Constants.DepartmentHeaderField.SecondContactFax : Return TELLERASettings.SecondContactTitle & " Fax"
            Case Constants.DepartmentHeaderField.SecondContactPhone : Return TELLERASettings.SecondContactTitle & " Phone"
            Case Constants.DepartmentHeaderField.GeneralLedgerCode : Return TELLERASettings.BillingReferenceTitleSingular
            Case Constants.DepartmentHeaderField.EmailAddress : Return "Email Address"
            Case Constants.DepartmentHeaderField.EventCoordinator : Return TELLERASettings.EventCoordinatorTitle
            Case Constants.DepartmentHeaderField.EventName : Return "Event Name"
            Case Constants.DepartmentHeaderField.EventType : Return "Event Type"
            Case Constants.DepartmentHeaderField.Fax : Return "Fax"
            Case Constants.DepartmentHeaderField.Phone : Return "Phone"
            Case Constants.DepartmentHeaderField.PONumber : Return TELLERASettings.PONumberTitle
            Case Constants.DepartmentHeaderField.ReservationNumber : Return "Reservation No."
            Case Constants.DepartmentHeaderField.ReservationStatus : Return "Reservation Status"
            Case Constants.DepartmentHeaderField.SalesCategory : Return TELLERASettings.SalesCategoryTitleSingular
            Case Constants.DepartmentHeaderField.Salesperson : Return TELLERASettings.SalespersonTitle
            Case Constants.DepartmentHeaderField.EventActualAttendance : Return "Event Actual Attendance"
            Case Constants.DepartmentHeaderField.EventEstimatedAttendance : Return "Event Estimated Attendance"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Status labels come wholly from settings, so they follow whatever the site has configured.
    ''' </summary>
    Public Shared Function GetGroupStatus(intStatus As Constants.GroupStatus) As String
        Select Case intStatus
            Case Constants.GroupStatus.Bad : Return TELLERASettings.GroupBadStatusTitle
            Case Constants.GroupStatus.OK : Return TELLERASettings.GroupOKStatusTitle
            Case Constants.GroupStatus.Warning : Return TELLERASettings.GroupWarningStatusTitle
            Case Else : Return String.Empty
        End Select
    End Function

	''' <summary>
	''' Notification source names; values outside the three listed give an empty string.
	''' </summary>
	Public Shared Function GetNotificationSource(intNotificationSource As Constants.NotificationSource) As String
		Select Case intNotificationSource
			Case Constants.NotificationSource.Both : Return "Both"
			Case Constants.NotificationSource.TELLERA : Return "TELLERA"
			Case Constants.NotificationSource.VirtualTELLERA : Return "Virtual TELLERA"
			Case Else : Return String.Empty
		End Select
    End Function

    ''' <summary>
    ''' Paper size names; values other than A4, Legal and Letter give an empty string.
    ''' </summary>
    Public Shared Function GetPaperSizes(intPaperSize As Constants.PaperSize) As String
        Select Case intPaperSize
            Case Constants.PaperSize.A4 : Return "A4"
            Case Constants.PaperSize.Legal : Return "Legal"
            Case Constants.PaperSize.Letter : Return "Letter"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' These labels must match the strings in the String overload below exactly, since that
    ''' overload reverses this mapping. Changing one text without the other breaks the round trip.
    ''' </summary>
    Public Shared Function GetPricingMethod(intPricingMethod As Constants.PricingMethod) As String
        Select Case intPricingMethod
            Case Constants.PricingMethod.Unit : Return "Unit"
            Case Constants.PricingMethod.HourlyReservedTime : Return "Hourly (Reserved Time)"
            Case Constants.PricingMethod.HourlyEventTime : Return "Hourly (Event Time)"
            Case Constants.PricingMethod.HourlyServiceTime : Return "Hourly (Service Time)"
			Case Constants.PricingMethod.HourlySpecific : Return "Hourly (Specific)"
            Case Constants.PricingMethod.HalfDayFullDayReservedTime : Return "Half Day/Full Day (Reserved Time)"
            Case Constants.PricingMethod.HalfDayFullDayEventTime : Return "Half Day/Full Day (Event Time)"
            Case Constants.PricingMethod.HalfDayFullDayServiceTime : Return "Half Day/Full Day (Service Time)"
            Case Constants.PricingMethod.None : Return "(none)"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Reverse of the label function above. An unknown label returns None, the same as "(none)", so
    ''' an unrecognised string cannot be told apart from no pricing method.
    ''' </summary>
    Public Shared Function GetPricingMethod(strPricingMethod As String) As Constants.PricingMethod
        Select Case strPricingMethod
            Case "Unit" : Return Constants.PricingMethod.Unit
            Case "Hourly (Reserved Time)" : Return Constants.PricingMethod.HourlyReservedTime
            Case "Hourly (Event Time)" : Return Constants.PricingMethod.HourlyEventTime
            Case "Hourly (Service Time)" : Return Constants.PricingMethod.HourlyServiceTime
			Case "Hourly (Specific)" : Return Constants.PricingMethod.HourlySpecific
            Case "Half Day/Full Day (Reserved Time)" : Return Constants.PricingMethod.HalfDayFullDayReservedTime
            Case "Half Day/Full Day (Event Time)" : Return Constants.PricingMethod.HalfDayFullDayEventTime
            Case "Half Day/Full Day (Service Time)" : Return Constants.PricingMethod.HalfDayFullDayServiceTime
            Case "(none)" : Return Constants.PricingMethod.None
            Case Else : Return Constants.PricingMethod.None
        End Select
    End Function

    ''' <summary>
    ''' Unlike the other label functions, an unknown section returns Nothing instead of
    ''' String.Empty.
    ''' </summary>
    Public Shared Function GetReportSection(intReportSection As Constants.ReportSection) As String
        Select Case intReportSection
            Case Constants.ReportSection.All : Return "(all)"
            Case Constants.ReportSection.Daily : Return "Daily"
            Case Constants.ReportSection.Sales : Return "Sales"
            Case Constants.ReportSection.Statistics : Return "Statistics"
            Case Constants.ReportSection.Other : Return "Other"
            Case Constants.ReportSection.Exceptions : Return "Exceptions"
            Case Constants.ReportSection.Billing : Return "Billing"
            Case Constants.ReportSection.Academic : Return "Academic"
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Classifies a report by its numeric value. The ReportType is converted to Integer and looked
    ''' up in the ReportSectionDaily, ReportSectionSales and ReportSectionStatistics enums in that
    ''' order, so the first enum that defines the number wins. If none define it, the function ends
    ''' without a Return and yields the default ReportSection value.
    ''' </summary>
    Public Shared Function GetReportSectionByReportType(intReportType As Constants.ReportType) As Constants.ReportSection
        If [Enum].IsDefined(GetType(Constants.ReportSectionDaily), Convert.ToInt32(intReportType)) Then
            Return Constants.ReportSection.Daily
        ElseIf [Enum].IsDefined(GetType(Constants.ReportSectionSales), Convert.ToInt32(intReportType)) Then
            Return Constants.ReportSection.Sales
        ElseIf [Enum].IsDefined(GetType(Constants.ReportSectionStatistics), Convert.ToInt32(intReportType)) Then
            Return Constants.ReportSection.Statistics
        End If
    End Function

    ''' <summary>
    ''' Report names used in the interface. Many of them embed configured titles (room, group,
    ''' building, billing reference, sales category, academic unit), so the returned text changes
    ''' when those settings change. Compare report types by enum, not by this text.
    ''' </summary>
    Public Shared Function GetReportType(intReport As Constants.ReportType) As String
        Select Case intReport
            Case Constants.ReportType.ActivitySchedule : Return "Activity Schedule"
            Case Constants.ReportType.AgeingReport : Return "Ageing Report"
            Case Constants.ReportType.[AttendeeVisitorReport] : Return "Attendee Visitor Report"
            Case Constants.ReportType.BanquetEventOrder : Return "Banquet Event Order"
            Case Constants.ReportType.BillingWorksheet : Return "Billing Worksheet"
            Case Constants.ReportType.BookingConflictAnalysis : Return "Booking Conflict Analysis"
            Case Constants.ReportType.BookingNoticeStatistics : Return "Booking Notice Statistics"
            Case Constants.ReportType.BookingPoolConflictAnalysis : Return "Booking Pool Conflict Analysis"
            Case Constants.ReportType.BookingReport : Return "Booking Report"
            Case Constants.ReportType.BuildingHoursExceptions : Return TELLERASettings.BuildingTitleSingular & " Hours Exceptions"
            Case Constants.ReportType.BuildingHoursReport : Return TELLERASettings.BuildingTitleSingular & " Hours Report"
            Case Constants.ReportType.CampusAcademicTimeBlockUtilization : Return "Academic Class Meeting Utilization"
            Case Constants.ReportType.[CampusFinalExamSchedule] : Return "Final Exam Schedule"
            Case Constants.ReportType.[CampusCourseChanges] : Return "Course Changes"
            Case Constants.ReportType.[CampusCourseList] : Return "Course List"
            Case Constants.ReportType.[CampusCourseConflictsReport] : Return "Course Conflicts"
            Case Constants.ReportType.[CampusTimeBlockViolations] : Return "Time Block Violations"
            Case Constants.ReportType.[CampusTimeBlockRoomUsage] : Return "Time Block " & TELLERASettings.RoomTitleSingular & " Availability/Usage"
            Case Constants.ReportType.[CampusTrendReport] : Return "Trend Report"
            Case Constants.ReportType.[CampusInstructorSummary] : Return "Instructor Summary"
            Case Constants.ReportType.CampusFinalExamCourseList : Return "Final Exam Settings"
            Case Constants.ReportType.[CampusClassroomUtilization] : Return "Classroom Utilization"
            Case Constants.ReportType.[CampusClassroomUtilizationByHour] : Return "Hourly Classroom Utilization"
            Case Constants.ReportType.[CampusUnmetPreferences] : Return "Unmet Preferences"
            Case Constants.ReportType.[CampusPreferencesSummary] : Return "Preferences Summary"
            Case Constants.ReportType.[CampusAcademicUnitStatistics] : Return TELLERASettings.AcademicUnitTitleSingular & " Statistics"
            Case Constants.ReportType.[CampusCourseTypeAnalysis] : Return "Course Type Analysis"
            Case Constants.ReportType.[CampusPrimeTimeUsageReport] : Return "Prime Time Usage Report"
            Case Constants.ReportType.[CampusCoursePreferences] : Return "Course Preferences Report"
            Case Constants.ReportType.[CampusInstructorBackToBackReport] : Return "Instructor Back To Back Report"
            Case Constants.ReportType.[CampusOverUnderUtilization] : Return "Over/Under Utilization"
            Case Constants.ReportType.CancellationReport : Return "Cancellation Report"
            Case Constants.ReportType.[CancellationSummary] : Return "Cancellation Summary"
            Case Constants.ReportType.CategoryStatistics : Return "Category Statistics"
            Case Constants.ReportType.Confirmations : Return "Confirmations"
            Case Constants.ReportType.[EarlyCheckOut] : Return "Early Check Out Report"
            Case Constants.ReportType.EventCalendar : Return "Event Calendar"
            Case Constants.ReportType.EventSchedule : Return "Event Schedule"
            Case Constants.ReportType.EventTypeAnalysis : Return "Event Type Analysis"
            Case Constants.ReportType.ExternalRequestStatistics : Return "External Request Statistics"
            Case Constants.ReportType.GeneralLedgerDistribution : Return "General Ledger Distribution"
            Case Constants.ReportType.GroupStatistics : Return TELLERASettings.GroupTitleSingular & " Statistics"
            Case Constants.ReportType.[GroupsWithMultipleBookings] : Return TELLERASettings.GroupTitlePlural & " With Multiple Bookings"
            Case Constants.ReportType.[InactiveGroups] : Return "Inactive " & TELLERASettings.GroupTitlePlural & " With Reservations"
            Case Constants.ReportType.[InactiveRooms] : Return "Inactive " & TELLERASettings.RoomTitlePlural & " With Bookings"
            Case Constants.ReportType.[InactiveWebTemplates] : Return "Inactive Everyday User Process Templates"
            Case Constants.ReportType.[InvalidBillingReferences] : Return "Invalid " & TELLERASettings.BillingReferenceTitlePlural
            Case Constants.ReportType.InvalidServiceOrders : Return "Invalid Service Orders"
            Case Constants.ReportType.Invoice : Return "Invoicing"
            Case Constants.ReportType.Labels : Return "Labels"
            Case Constants.ReportType.NoShowReport : Return "No Show Report"
            Case Constants.ReportType.[ReminderReport] : Return "Reminders"
            Case Constants.ReportType.ReservationBookReport : Return "Reservation Book Report"
            Case Constants.ReportType.ReservationSourceAnalysis : Return "Reservation Source Analysis"
            Case Constants.ReportType.ReservationSummary : Return "Reservation Summary"
            Case Constants.ReportType.[ProductionAreaReport] : Return "Production Report"
            Case Constants.ReportType.ResourceSchedule : Return "Resource Schedule"
            Case Constants.ReportType.ResourceStatistics : Return "Resource Statistics"
            Case Constants.ReportType.RoomCards : Return TELLERASettings.RoomTitleSingular & " Cards"
            Case Constants.ReportType.RoomOccupancySummary : Return TELLERASettings.RoomTitleSingular & " Occupancy Summary"
            Case Constants.ReportType.RoomAvailability : Return TELLERASettings.RoomTitleSingular & " Availability"
            Case Constants.ReportType.RoomStatistics : Return TELLERASettings.RoomTitleSingular & " Statistics"
            Case Constants.ReportType.RoomUtilization : Return TELLERASettings.RoomTitleSingular & " Utilization"
            Case Constants.ReportType.[RoomUtilizationByHour] : Return "Hourly " & TELLERASettings.RoomTitleSingular & " Utilization"
            Case Constants.ReportType.[ResourceUtilizationByHour] : Return "Hourly Resource Inventory Utilization"
            Case Constants.ReportType.[SalesByBillingReference] : Return "Sales By " & TELLERASettings.BillingReferenceTitleSingular
            Case Constants.ReportType.SalesByBooking : Return "Sales By Booking"
            Case Constants.ReportType.SalesByCategory : Return "Sales By Category"
            Case Constants.ReportType.SalesByGroup : Return "Sales By " & TELLERASettings.GroupTitleSingular
            Case Constants.ReportType.SalesByGroupType : Return "Sales By " & TELLERASettings.GroupTitleSingular & " Type"
            Case Constants.ReportType.SalesByReservation : Return "Sales By Reservation"
            Case Constants.ReportType.SalesByResource : Return "Sales By Resource"
            Case Constants.ReportType.SalesBySalesCategory : Return "Sales By " & TELLERASettings.SalesCategoryTitleSingular
            Case Constants.ReportType.[ServiceOrderForms] : Return "Service Orders"
            Case Constants.ReportType.ServiceOrderSchedule : Return "Service Order Schedule"
            Case Constants.ReportType.SetupWorksheet : Return "Setup Worksheet"
            Case Constants.ReportType.[Statement] : Return "Statements"
            Case Constants.ReportType.StatusReminderReport : Return "Status Reminder Report"
            Case Constants.ReportType.TransactionReport : Return "Transaction Report"
            Case Constants.ReportType.TransitionReport : Return "Transition Report"
            Case Constants.ReportType.[ArrivalsDepartures] : Return "Arrivals and Departures Report"
            Case Constants.ReportType.UndefinedSetups : Return "Undefined Setups"
            Case Constants.ReportType.VIPEventSchedule : Return "VIP Event Schedule"
            Case Constants.ReportType.VisitorReport : Return "Visitor Report"
            Case Constants.ReportType.VoidedTransactionReport : Return "Voided Transaction Report"
            Case Constants.ReportType.WaitListReport : Return "Wait List Report"
            Case Constants.ReportType.[StatusChangesByReservation] : Return "Status Changes By Reservation"
            Case Constants.ReportType.[StatusChangesByBooking] : Return "Status Changes By Booking"
            Case Constants.ReportType.[CheckInStatistics] : Return "Check In Statistics"
            Case Constants.ReportType.SetupCountAnalysis : Return "Setup Count Analysis"
            Case Constants.ReportType.SeatOccupancyReport : Return "Seat Occupancy Report"
            Case Constants.ReportType.[BenchmarkMetricsReport] : Return "Benchmark Metrics Report"
            Case Constants.ReportType.ServiceOrderChangeReport : Return "Service Order Change Report"
            Case Constants.ReportType.[RoomCardQRCode] : Return TELLERASettings.RoomTitleSingular & " Card - QR Code"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Resource block labels; unknown values give an empty string.
    ''' </summary>
    Public Shared Function GetResourceBlock(intResourceBlock As Constants.ResourceBlock) As String
        Select Case intResourceBlock
            Case Constants.ResourceBlock.EventTime : Return "Event Time"
            Case Constants.ResourceBlock.ReservedTime : Return "Reserved Time"
            Case Constants.ResourceBlock.ServiceOrderTime : Return "Service Order Time"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Labels for room-card fields. None is shown as "(none)", while unknown values give an empty
    ''' string.
    ''' </summary>
    Public Shared Function GetRoomCardField(intField As Constants.RoomCardField) As String
        Select Case intField
            Case Constants.RoomCardField.None : Return "(none)"
            Case Constants.RoomCardField.ServiceDate : Return "Date"
            Case Constants.RoomCardField.BkgEventName : Return "Event Name"
            Case Constants.RoomCardField.EventTime : Return "Event Times"
            Case Constants.RoomCardField.Group : Return TELLERASettings.GroupTitleSingular & " Name"
            Case Constants.RoomCardField.Room : Return TELLERASettings.RoomTitleSingular
            Case Constants.RoomCardField.ResTime : Return "Reserved Times"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Names of security processes as shown to administrators. Some texts differ from the matching
    ''' report names in GetReportType: InactiveGroups lacks "With Reservations", and
    ''' RoomUtilizationByHour reads "Utilization by Hour". The two lists are therefore not
    ''' interchangeable.
    ''' </summary>
    Public Shared Function GetSecurityProcess(intProcess As Constants.SecurityProcess) As String
        Select Case intProcess
            Case Constants.SecurityProcess.AcademicImport : Return "Academic Import"
            Case Constants.SecurityProcess.[AccessReminders] : Return "Reminders"
            Case Constants.SecurityProcess.ActivitySchedule : Return "Activity Schedule"
            Case Constants.SecurityProcess.AgeingReport : Return "Ageing Report"
            Case Constants.SecurityProcess.AttendanceEntry : Return "Attendance Entry"
            Case Constants.SecurityProcess.BanquetEventOrder : Return "Banquet Event Order"
            Case Constants.SecurityProcess.BookingConflictAnalysis : Return "Booking Conflict Analysis"
            Case Constants.SecurityProcess.[BookingNoticeStatistics] : Return "Booking Notice Statistics"
            Case Constants.SecurityProcess.BrowseReservations : Return "Browse Reservations"
            Case Constants.SecurityProcess.BuildingHoursExceptions : Return "Building Hours Exceptions"
            Case Constants.SecurityProcess.CalendarInquiry : Return "Calendar Inquiry"
            Case Constants.SecurityProcess.CancellationReport : Return "Cancellation Report"
            Case Constants.SecurityProcess.[ResourceCalendarInquiry] : Return "Resource Calendar Inquiry"
            Case Constants.SecurityProcess.[CancellationSummary] : Return "Cancellation Summary"
            Case Constants.SecurityProcess.CheckInBooking : Return "Booking Check In"
            Case Constants.SecurityProcess.[DefineEditReservationWizardTemplates] : Return "Define & Edit Reservation Wizard Templates"
            Case Constants.SecurityProcess.Confirmations : Return "Confirmations"
            Case Constants.SecurityProcess.CopyReservation : Return "Copy Reservation"
            Case Constants.SecurityProcess.DefineEditQueries : Return "Define & Edit Queries"
            Case Constants.SecurityProcess.DefineEditAccounts : Return "Define & Edit Accounts"
            Case Constants.SecurityProcess.DefineEditBillingReferences : Return "Define & Edit " & TELLERASettings.BillingReferenceTitlePlural
            Case Constants.SecurityProcess.DefineEditBuildings : Return "Define & Edit " & TELLERASettings.BuildingTitlePlural
            Case Constants.SecurityProcess.DefineEditBuildingHours : Return "Define & Edit " & TELLERASettings.BuildingTitleSingular & " Hours"
            Case Constants.SecurityProcess.DefineEditPONumbers : Return "Define & Edit " & TELLERASettings.PONumberTitlePlural
            Case Constants.SecurityProcess.DefineEditAreas : Return "Define & Edit " & TELLERASettings.AreaTitlePlural
            Case Constants.SecurityProcess.DefineEditCalculations : Return "Define & Edit Calculations"
            Case Constants.SecurityProcess.DefineEditCalendarFormats : Return "Define & Edit Calendar Formats"
            Case Constants.SecurityProcess.DefineEditCalendarStyles : Return "Define & Edit Calendar Styles"
            Case Constants.SecurityProcess.DefineEditCancelReasons : Return "Define & Edit Cancel Reasons"
            Case Constants.SecurityProcess.DefineEditCategories : Return "Define & Edit Categories"
            Case Constants.SecurityProcess.DefineEditCommentTypes : Return "Define & Edit Comment Types"
            Case Constants.SecurityProcess.DefineEditDepartments : Return "Define & Edit Departments"
            Case Constants.SecurityProcess.DefineEditEventTypes : Return "Define & Edit Event Types"
            Case Constants.SecurityProcess.DefineEditFeatures : Return "Define & Edit Features"
            Case Constants.SecurityProcess.DefineEditFloors : Return "Define & Edit Floors"
            Case Constants.SecurityProcess.DefineEditGroups : Return "Define & Edit " & TELLERASettings.GroupTitlePlural
            Case Constants.SecurityProcess.[DefineEditGroupNotificationRules] : Return "Define & Edit " & TELLERASettings.GroupTitleSingular & " Notification Rules"
            Case Constants.SecurityProcess.[DefineEditNoShowNotificationRules] : Return "Define & Edit Check-in Notification Rules"
            Case Constants.SecurityProcess.DefineEditGroupTypes : Return "Define & Edit " & TELLERASettings.GroupTitleSingular & " Types"
            Case Constants.SecurityProcess.DefineEditHolidays : Return "Define & Edit Special Dates"
            Case Constants.SecurityProcess.DefineEditMessages : Return "Define & Edit Messages"
            Case Constants.SecurityProcess.[DefineEditNotificationRules] : Return "Define & Edit Notification Rules"
            Case Constants.SecurityProcess.DefineEditPaymentTypes : Return "Define & Edit Payment Types"
            Case Constants.SecurityProcess.[DefineEditRatePlans] : Return "Define & Edit Pricing Plans"
            Case Constants.SecurityProcess.DefineEditRateSchedules : Return "Define & Edit Rate Schedules"
            Case Constants.SecurityProcess.DefineEditReminderTypes : Return "Define & Edit Reminder Types"
            Case Constants.SecurityProcess.DefineEditReservationSources : Return "Define & Edit Reservation Sources"
            Case Constants.SecurityProcess.DefineEditRoomTypes : Return "Define & Edit " & TELLERASettings.RoomTitleSingular & " Types"
            Case Constants.SecurityProcess.DefineEditRooms : Return "Define & Edit " & TELLERASettings.RoomTitlePlural
            Case Constants.SecurityProcess.DefineEditRoomCardFormats : Return "Define & Edit " & TELLERASettings.RoomTitleSingular & " Card Formats"
            Case Constants.SecurityProcess.DefineEditSalesCategories : Return "Define & Edit " & TELLERASettings.SalesCategoryTitlePlural
            Case Constants.SecurityProcess.DefineEditSetupTypes : Return "Define & Edit Setup Types"
            Case Constants.SecurityProcess.[DefineEditStatusCodes] : Return "Define & Edit Statuses"
            Case Constants.SecurityProcess.DefineEditUserDefinedFields : Return "Define & Edit User Defined Fields"
            Case Constants.SecurityProcess.[DefineEditPublicViews] : Return "Define & Edit Public Views"
            Case Constants.SecurityProcess.[DefineEditWebMenus] : Return "Define & Edit Web App Menus"
            Case Constants.SecurityProcess.[DefineEditWebTemplates] : Return "Define & Edit Process Templates"
            Case Constants.SecurityProcess.[DefineEditWebSecurityTemplates] : Return "Define & Edit Security Templates"
            Case Constants.SecurityProcess.[DefineEditWebText] : Return "Define & Edit Help Text"
            Case Constants.SecurityProcess.[DefineEditWebUsers] : Return "Define & Edit Everyday Users"
            Case Constants.SecurityProcess.EmailHistory : Return "Email History"
            Case Constants.SecurityProcess.EventCalendar : Return "Event Calendar"
            Case Constants.SecurityProcess.EventSchedule : Return "Event Schedule"
            Case Constants.SecurityProcess.EventTypeAnalysis : Return "Event Type Analysis"
            Case Constants.SecurityProcess.[ExplodeComboRooms] : Return "Explode Combo " & TELLERASettings.RoomTitlePlural
            Case Constants.SecurityProcess.RoomStatistics : Return TELLERASettings.RoomTitleSingular & " Statistics"
            Case Constants.SecurityProcess.GeneralLedgerDistribution : Return "General Ledger Distribution"
            Case Constants.SecurityProcess.GroupStatistics : Return TELLERASettings.GroupTitleSingular & " Statistics"
            Case Constants.SecurityProcess.[GroupsWithMultipleBookings] : Return TELLERASettings.GroupTitlePlural & " With Multiple Bookings"
            Case Constants.SecurityProcess.[InactiveGroups] : Return "Inactive " & TELLERASettings.GroupTitlePlural
            Case Constants.SecurityProcess.[InactiveRooms] : Return "Inactive " & TELLERASettings.RoomTitlePlural
            Case Constants.SecurityProcess.[InactiveWebTemplates] : Return "Inactive Everyday User Process Templates"
            Case Constants.SecurityProcess.[InvalidBillingReferences] : Return "Invalid " & TELLERASettings.BillingReferenceTitlePlural
            Case Constants.SecurityProcess.InvalidServiceOrders : Return "Invalid Service Orders"
            Case Constants.SecurityProcess.InvoiceDetailReport : Return "Invoice Detail Report"
            Case Constants.SecurityProcess.Invoicing : Return "Invoicing"
            Case Constants.SecurityProcess.[ModifyBookingDetailItemPricing] : Return "Modify Pricing"
            Case Constants.SecurityProcess.ModifyBookingDetails : Return "Modify Booking Details"
            Case Constants.SecurityProcess.[AllowTELLERARoomSignAdministration] : Return "Allow TELLERA Room Sign Administration"
            Case Constants.SecurityProcess.[ModifyCriticalBookingInformation] : Return "Modify Critical Booking Information"
            Case Constants.SecurityProcess.[ModifyNonCriticalBookingInformation] : Return "Modify Non Critical Booking Information"
            Case Constants.SecurityProcess.[ModifyReservations] : Return "Modify Reservation Information"
            Case Constants.SecurityProcess.NoShowReport : Return "No Show Report"
            Case Constants.SecurityProcess.OpenNavigator : Return "Open Navigator"
            Case Constants.SecurityProcess.OpenReservationBook : Return "Open Reservation Book"
            Case Constants.SecurityProcess.OpenReservationWizard : Return "Open Reservation Wizard"
            Case Constants.SecurityProcess.PaymentsDepositsAdjustments : Return "Payments, Deposits, and Adjustments"
            Case Constants.SecurityProcess.[ReprintAnInvoice] : Return "Reprint An Invoice"
            Case Constants.SecurityProcess.ReservationSourceAnalysis : Return "Reservation Source Analysis"
            Case Constants.SecurityProcess.ReservationSummary : Return "Reservation Summary"
            Case Constants.SecurityProcess.[ProductionAreaReport] : Return "Production Report"
            Case Constants.SecurityProcess.ResourceSchedule : Return "Resource Schedule"
            Case Constants.SecurityProcess.RoomCards : Return TELLERASettings.RoomTitleSingular & " Cards"
            Case Constants.SecurityProcess.RoomOccupancySummary : Return TELLERASettings.RoomTitleSingular & " Occupancy Summary"
            Case Constants.SecurityProcess.RoomAvailability : Return TELLERASettings.RoomTitleSingular & " Availability"
            Case Constants.SecurityProcess.[SalesByBillingReference] : Return "Sales By " & TELLERASettings.BillingReferenceTitleSingular
            Case Constants.SecurityProcess.SalesByBooking : Return "Sales By Booking"
            Case Constants.SecurityProcess.SalesByCategory : Return "Sales By Category"
            Case Constants.SecurityProcess.SalesByGroup : Return "Sales By " & TELLERASettings.GroupTitleSingular
            Case Constants.SecurityProcess.SalesByGroupType : Return "Sales By " & TELLERASettings.GroupTitleSingular & " Type"
            Case Constants.SecurityProcess.SalesByReservation : Return "Sales By Reservation"
            Case Constants.SecurityProcess.SalesByResource : Return "Sales By Resource"
            Case Constants.SecurityProcess.[ServiceOrderForms] : Return "Service Order Forms"
            Case Constants.SecurityProcess.ServiceOrderSchedule : Return "Service Order Schedule"
            Case Constants.SecurityProcess.SetupWorksheet : Return "Setup Worksheet"
            Case Constants.SecurityProcess.Statements : Return "Statements"
            Case Constants.SecurityProcess.StatusReminderReport : Return "Status Reminder Report"
            Case Constants.SecurityProcess.TransactionReport : Return "Transaction Report"
            Case Constants.SecurityProcess.TransitionReport : Return "Transition Report"
            Case Constants.SecurityProcess.[ArrivalsDeparturesReport] : Return "Arrivals and Departures Report"
            Case Constants.SecurityProcess.UndefinedSetups : Return "Undefined Setups"
            Case Constants.SecurityProcess.RoomUtilization : Return TELLERASettings.RoomTitleSingular & " Utilization"
            Case Constants.SecurityProcess.[RoomUtilizationByHour] : Return TELLERASettings.RoomTitleSingular & " Utilization by Hour"
            Case Constants.SecurityProcess.[ResourceUtilizationByHour] : Return "Resource Inventory Utilization by Hour"
            Case Constants.SecurityProcess.VisitorReport : Return "Visitor Report"
            Case Constants.SecurityProcess.VoidAnInvoice : Return "Void An Invoice"
            Case Constants.SecurityProcess.VoidedTransactionReport : Return "Voided Transaction Report"
            Case Constants.SecurityProcess.WaitListReport : Return "Wait List Report"
            Case Constants.SecurityProcess.[WebReservations] : Return "Everyday User Reservations"
            Case Constants.SecurityProcess.[AllowDepartmentSelection] : Return "Allow Department Selection"
            Case Constants.SecurityProcess.BrowseTransactions : Return "Browse Transactions"
            Case Constants.SecurityProcess.[DefinePublicMemorizedReportSetups] : Return "Define Public Saved Reports"
            Case Constants.SecurityProcess.AttendeeVisitorReport : Return "Attendee Visitor Report"
            Case Constants.SecurityProcess.ResourceStatistics : Return "Resource Statistics"
            Case Constants.SecurityProcess.[Visitors] : Return "Visitors"
            Case Constants.SecurityProcess.[CampusAcademicBook] : Return "Academic Book"
            Case Constants.SecurityProcess.[CampusAcademicBrowser] : Return "Academic Browser"
            Case Constants.SecurityProcess.[CampusConfigureUnits] : Return "Define & Edit " & TELLERASettings.AcademicUnitTitlePlural
            Case Constants.SecurityProcess.[CampusConfigureInstructors] : Return "Define & Edit Instructors"
            Case Constants.SecurityProcess.[CampusConfigureSubjects] : Return "Define & Edit " & TELLERASettings.SubjectTitlePlural
            Case Constants.SecurityProcess.[CampusConfigureCourseTypes] : Return "Define & Edit Course Types"
            Case Constants.SecurityProcess.[CampusAllowDomainSelection] : Return "Allow " & TELLERASettings.DomainTitleSingular & " Selection"
            Case Constants.SecurityProcess.[CampusSynchronizeBuildings] : Return "Synchronize " & TELLERASettings.BuildingTitlePlural
            Case Constants.SecurityProcess.[CampusSynchronizeInstructors] : Return "Synchronize Instructors"
            Case Constants.SecurityProcess.[CampusSynchronizeRooms] : Return "Synchronize " & TELLERASettings.RoomTitlePlural
            Case Constants.SecurityProcess.[CampusSynchronizeRoomTypes] : Return "Synchronize " & TELLERASettings.RoomTitleSingular & " Types"
            Case Constants.SecurityProcess.[CampusSynchronizeSubjects] : Return "Synchronize " & TELLERASettings.SubjectTitlePlural
            Case Constants.SecurityProcess.[CampusSynchronizeUnits] : Return "Synchronize " & TELLERASettings.AcademicUnitTitleSingular
            Case Constants.SecurityProcess.[CampusSynchronizeTerms] : Return "Synchronize Terms"
            Case Constants.SecurityProcess.[CampusEditTerms] : Return "Edit Terms"
            Case Constants.SecurityProcess.[CampusDefineEditScenarios] : Return "Define & Edit Optimization Scenarios"
            Case Constants.SecurityProcess.[CampusPreassignScenarios] : Return "Preassign Scenarios"
            Case Constants.SecurityProcess.[CampusDefineEditFinalExamSessions] : Return "Define & Edit Final Exam Sessions"
            Case Constants.SecurityProcess.[CampusDefineEditFinalExamScheduleTemplates] : Return "Define & Edit Final Exam Schedule Templates"
            Case Constants.SecurityProcess.[CampusPublish] : Return "Publish/Unpublish Terms"
            Case Constants.SecurityProcess.[CampusCourseListReport] : Return "Course List Report"
            Case Constants.SecurityProcess.[CampusTimeBlockViolations] : Return "Time Block Violation Report"
            Case Constants.SecurityProcess.[CampusTimeBlockRoomUsage] : Return "Time Block " & TELLERASettings.RoomTitleSingular & " Usage"
            Case Constants.SecurityProcess.[CampusTrendReport] : Return "Trend Report"
            Case Constants.SecurityProcess.[CampusInstructorSummary] : Return "Instructor Summary"
            Case Constants.SecurityProcess.CTFinalExamSettings : Return "Final Exam Settings"
            Case Constants.SecurityProcess.[CampusOverUnderReport] : Return "Over/Under Utilization Report"
            Case Constants.SecurityProcess.[CampusMatchCourseTypesRoomTypes] : Return "Match Course Types/" & TELLERASettings.RoomTitleSingular & " Types"
            Case Constants.SecurityProcess.[CampusSynchronizeCourseTypes] : Return "Synchronize Course Types"
            Case Constants.SecurityProcess.[CampusCourseChangesReport] : Return "Course Changes Report"
            Case Constants.SecurityProcess.[CampusClassroomUtilizationReport] : Return "Classroom Utilization Report"
            Case Constants.SecurityProcess.[CampusClassroomUtilizationByHour] : Return "Hourly Classroom Utilization Report"
            Case Constants.SecurityProcess.[CampusUnmetPreferences] : Return "Unmet Preferences"
            Case Constants.SecurityProcess.[CampusPreferencesSummary] : Return "Preferences Summary"
            Case Constants.SecurityProcess.[CampusAcademicUnitStatistics] : Return TELLERASettings.AcademicUnitTitleSingular & " Statistics"
            Case Constants.SecurityProcess.[CampusCourseTypeAnalysisReport] : Return "Course Type Analysis Report"
            Case Constants.SecurityProcess.[CampusPrimeTimeUsageReport] : Return "Prime Time Usage Report"
            Case Constants.SecurityProcess.[CampusCoursePreferencesReport] : Return "Course Preferences Report"
            Case Constants.SecurityProcess.[CampusOpenNavigator] : Return "Open Course Navigator"
            Case Constants.SecurityProcess.[CampusInstructorBackToBackReport] : Return "Instructor Back To Back Report"
            Case Constants.SecurityProcess.[CampusAcademicTimeBlockUtilizationReport] : Return "Academic Class Meeting Utilization Report"
            Case Constants.SecurityProcess.[CampusFinalExamScheduleReport] : Return "Final Exam Schedule Report"
            Case Constants.SecurityProcess.DefineEditFloorPlanDiagrams : Return "Define & Edit Floor Plan Diagrams"
            Case Constants.SecurityProcess.DefineEditFloorPlanIndicators : Return "Define & Edit Floor Plan Indicators"
            Case Constants.SecurityProcess.DefineEditKioskProfiles : Return "Define & Edit Kiosk App Profiles"
            Case Constants.SecurityProcess.DefineEditKioskMenus : Return "Define & Edit Kiosk App Menus"
            Case Constants.SecurityProcess.[DefineEditWebTranslations] : Return "Define & Edit Language Translations"
            Case Constants.SecurityProcess.[ConfigureWebTemplateLDAPGroups] : Return "Configure Web Template LDAP Groups"
            Case Constants.SecurityProcess.[CampusSyncCourses] : Return "Synchronize Courses"
            Case Constants.SecurityProcess.[CampusManuallyUpdateSIS] : Return "Manually Update SIS"
            Case Constants.SecurityProcess.[CampusSetPreferences] : Return "Set Preferences"
            Case Constants.SecurityProcess.[CampusAddNewCourses] : Return "Add Courses"
            Case Constants.SecurityProcess.[CampusAddNewSections] : Return "Add Sections"
            Case Constants.SecurityProcess.[CampusEditCancelCourses] : Return "Edit/Cancel Courses"
            Case Constants.SecurityProcess.[CampusWebAdmin] : Return "Web Administrator"
            Case Constants.SecurityProcess.[StatusChangesByReservation] : Return "Status Changes By Reservation"
            Case Constants.SecurityProcess.[StatusChangesByBooking] : Return "Status Changes By Booking"
            Case Constants.SecurityProcess.[ViewAndBookAccessAllRooms] : Return "View And Book Access On All " & TELLERASettings.RoomTitlePlural
            Case Constants.SecurityProcess.[CampusCopyTermPreferences] : Return "Copy Term Preferences"
            Case Constants.SecurityProcess.[CampusDefineEditDomains] : Return "Define & Edit " & TELLERASettings.DomainTitlePlural
            Case Constants.SecurityProcess.[CheckInStatistics] : Return "Check In Statistics"
            Case Constants.SecurityProcess.SetupCountAnalysis : Return "Setup Count Analysis"
            Case Constants.SecurityProcess.EMSAPI : Return "TELLERA API Web Service Access"
            Case Constants.SecurityProcess.SeatOccupancyReport : Return "Seat Occupancy Report"
            Case Constants.SecurityProcess.[BenchmarkMetricsReport] : Return "Benchmark Metrics Report"
            Case Constants.SecurityProcess.ServiceOrderChangeReport : Return "Service Order Change Report"
            Case Constants.SecurityProcess.ManageServices : Return "Manage Services"
            Case Constants.SecurityProcess.[CampusShareUnshareSpace] : Return "Share/Unshare Space"
            Case Constants.SecurityProcess.[CampusSetSpecificRoomPreferences] : Return "Set Specific " & TELLERASettings.RoomTitleSingular & " Preferences"
            Case Constants.SecurityProcess.[CampusEditCourseTitle] : Return "Edit Course Title"
            Case Constants.SecurityProcess.[CampusEditCourseNumber] : Return "Edit Course Number"
            Case Constants.SecurityProcess.[CampusEditCourseSection] : Return "Edit Course Section"
            Case Constants.SecurityProcess.[CampusEditCourseSubject] : Return "Edit Course Subject"
            Case Constants.SecurityProcess.[CampusEditCourseInstructor] : Return "Edit Course Instructor"
            Case Constants.SecurityProcess.[CampusEditCourseEnrollment] : Return "Edit Course Enrollment"
            Case Constants.SecurityProcess.[CampusEditCourseCreditHours] : Return "Edit Course Credit Hours"
            Case Constants.SecurityProcess.[CampusEditCourseNotes] : Return "Edit Course Notes"
            Case Constants.SecurityProcess.[CampusEditCourseDates] : Return "Edit Course Start/End Dates"
            Case Constants.SecurityProcess.[CampusEditCourseTimes] : Return "Edit Course Start/End Times"
            Case Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek] : Return "Edit Course Days Of The Week"
            Case Constants.SecurityProcess.[CampusEditCourseCourseType] : Return "Edit Course Type"
            Case Constants.SecurityProcess.[CampusEditCourseSeatFill] : Return "Edit Course Seat Fill"
            Case Constants.SecurityProcess.[CampusEditShareSpaceAcrossDomains] : Return "Share Space Across " & TELLERASettings.DomainTitlePlural
            Case Constants.SecurityProcess.[DataTranslation] : Return "Web Data Translation"
            Case Constants.SecurityProcess.[DefineEditCurrencySymbols] : Return "Define & Edit Currencies"
            Case Constants.SecurityProcess.DeleteAttachments : Return "Delete Attachments"
            Case Constants.SecurityProcess.[CampusDefineEditTimeBlockTemplates] : Return "Define & Edit Time Block Templates"
            Case Constants.SecurityProcess.[CampusOverrideTimeBlockPatterns] : Return "Override Time Block Patterns"
            Case Constants.SecurityProcess.[CampusSearchForRooms] : Return "Search For " & TELLERASettings.RoomTitlePlural
            Case Constants.SecurityProcess.DefineEditAttachmentTypes : Return "Define & Edit Attachment Types"
            Case Constants.SecurityProcess.[DefineEditWordMergeDocuments] : Return "Define & Edit Word Merge Documents"
            Case Constants.SecurityProcess.[DefineEditPackages] : Return "Define & Edit Resource Packages"
            Case Constants.SecurityProcess.[CampusCourseConflictsReport] : Return "Course Conflicts"
            Case Constants.SecurityProcess.[DefineEditAutomatedReports] : Return "Define & Edit Automated Report Delivery"
            Case Constants.SecurityProcess.[RoomCardQRCode] : Return TELLERASettings.RoomTitleSingular & " Card - QR Code"
            Case Constants.SecurityProcess.TMSSettings : Return "TMS Settings"
            Case Constants.SecurityProcess.PolycomSettings : Return "Polycom Settings"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Labels for the grouped process rights; a group title from settings appears only in the
    ''' CreateGroupsContacts entry.
    ''' </summary>
    Public Shared Function GetSecurityProcessPro(intProcess As Constants.SecurityProcessPro) As String
        Select Case intProcess
            Case Constants.SecurityProcessPro.AcademicImportUtility : Return "Academic Import Utility"
            Case Constants.SecurityProcessPro.[BillingInvoicesAndOther] : Return "Billing - Invoicing"
            Case Constants.SecurityProcessPro.BillingPayments : Return "Billing - Payments"
            Case Constants.SecurityProcessPro.BillingReports : Return "Billing - Reports"
            Case Constants.SecurityProcessPro.ConfigurationBilling : Return "Configuration - Billing"
            Case Constants.SecurityProcessPro.ConfigurationFacilities : Return "Configuration - Facilities"
            Case Constants.SecurityProcessPro.ConfigurationOther : Return "Configuration - Other"
            Case Constants.SecurityProcessPro.ConfigurationResources : Return "Configuration - Resources"
            Case Constants.SecurityProcessPro.CreateEditReservations : Return "Create/Edit Reservations"
            Case Constants.SecurityProcessPro.[CreateEditSOAndSOD] : Return "Create/Edit Service Orders and Details"
            Case Constants.SecurityProcessPro.[CreateGroupsContacts] : Return "Create/Edit " & TELLERASettings.GroupTitlePlural & " and Contacts"
            Case Constants.SecurityProcessPro.Inquiry : Return "Inquiry"
            Case Constants.SecurityProcessPro.Reports : Return "Reports"
            Case Constants.SecurityProcessPro.WebConfiguration : Return "Web Configuration"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Labels for process categories; unknown values give an empty string.
    ''' </summary>
    Public Shared Function GetSecurityProcessType(intProcessType As Constants.SecurityProcessType) As String
        Select Case intProcessType
            Case Constants.SecurityProcessType.Billing : Return "Billing"
            Case Constants.SecurityProcessType.Configuration : Return "Configuration"
            Case Constants.SecurityProcessType.Hoteling : Return "Hoteling"
            Case Constants.SecurityProcessType.Inquiry : Return "Inquiry"
            Case Constants.SecurityProcessType.KioskAdmin : Return "Kiosk Admin"
            Case Constants.SecurityProcessType.Report : Return "Report"
            Case Constants.SecurityProcessType.Reservations : Return "Reservations"
            Case Constants.SecurityProcessType.Special : Return "Special"
            Case Constants.SecurityProcessType.VEMSAdmin : Return "Everyday User Applications Administration"
            Case Constants.SecurityProcessType.VEMSRequest : Return "Guest Request"
            Case Constants.SecurityProcessType.VEMSAcademicBooking : Return "Courses"
            Case Constants.SecurityProcessType.Administrative : Return "Administrative"
            Case Constants.SecurityProcessType.CampusScheduleClient : Return "Campus Web Client"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Only Room and Building have labels, both taken from configured titles.
    ''' </summary>
    Public Shared Function GetViewType(intViewType As Constants.ViewType) As String
        Select Case intViewType
            Case Constants.ViewType.Room : Return TELLERASettings.RoomTitleSingular
            Case Constants.ViewType.Building : Return TELLERASettings.BuildingTitleSingular
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Returns the enum member names as plain text, so VEMSCategory gives "VEMSCategory" without
    ''' spaces.
    ''' </summary>
    Public Shared Function GetWebTextParentType(intParentType As Constants.WebTextParentType) As String
        Select Case intParentType
            Case Constants.WebTextParentType.All : Return "All"
            Case Constants.WebTextParentType.VEMS : Return "VEMS"
            Case Constants.WebTextParentType.Kiosk : Return "Kiosk"
            Case Constants.WebTextParentType.VEMSCategory : Return "VEMSCategory"
            Case Constants.WebTextParentType.Campus : Return "Campus"
            Case Constants.WebTextParentType.FloorPlan : Return "FloorPlan"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' New0 and New1 are two distinct statuses, shown as "New" and "New - Auto Matched".
    ''' </summary>
    Public Shared Function GetCampusStatus(intStatus As Constants.CampusStatus) As String
        Select Case intStatus
            Case Constants.CampusStatus.All : Return "(all)"
            Case Constants.CampusStatus.AnyNotSynchronized : Return "(any not synchronized)"
            Case Constants.CampusStatus.Create : Return "Create"
            Case Constants.CampusStatus.DoNotImport : Return "Do Not Import"
            Case Constants.CampusStatus.Matched : Return "Matched"
            Case Constants.CampusStatus.New0 : Return "New"
            Case Constants.CampusStatus.New1 : Return "New - Auto Matched"
            Case Constants.CampusStatus.Synchronized : Return "Synchronized"
            Case Constants.CampusStatus.Unsync : Return "Unsync"
            Case Else : Return String.Empty
        End Select
    End Function

    Public Shared Function GetCampusCourseStatus(intStatus As Constants.CampusCourseStatus) As String
        Select Case intStatus
            Case Constants.CampusCourseStatus.Planning : Return "Planning"
            Case Constants.CampusCourseStatus.Published : Return "Published"
            Case Constants.CampusCourseStatus.ReadyToBePublished : Return "Ready To Be Published"
            Case Constants.CampusCourseStatus.Unreviewed : Return "Unreviewed"
            Case Else : Return String.Empty
        End Select
    End Function

    Public Shared Function GetCampusFeatureSelectedMode(intMode As Constants.CampusFeatureSelectedMode) As String
        Select Case intMode
            Case Constants.CampusFeatureSelectedMode.DoNotUse : Return "Do Not Use"
            Case Constants.CampusFeatureSelectedMode.Preferred : Return "Preferred"
            Case Constants.CampusFeatureSelectedMode.Required : Return "Required"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' New1 shares the "Unchanged" label with Unchanged, so the text cannot be mapped back to a
    ''' single state.
    ''' </summary>
    Public Shared Function GetCampusRecordState(intState As Constants.CampusRecordState) As String
        Select Case intState
            Case Constants.CampusRecordState.Cancelled : Return "Cancelled"
            Case Constants.CampusRecordState.Edited : Return "Edited"
            Case Constants.CampusRecordState.New0 : Return "New"
            Case Constants.CampusRecordState.Unchanged, Constants.CampusRecordState.New1 : Return "Unchanged"
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Day labels come from settings; the String overload below is its reverse.
    ''' </summary>
    Public Shared Function GetCampusDayOfWeek(intDayOfWeek As Constants.CampusDayOfWeek) As String
        Select Case intDayOfWeek
            Case Constants.CampusDayOfWeek.Sunday : Return TELLERASettings.CampusSundayLabel
            Case Constants.CampusDayOfWeek.Monday : Return TELLERASettings.CampusMondayLabel
            Case Constants.CampusDayOfWeek.Tuesday : Return TELLERASettings.CampusTuesdayLabel
            Case Constants.CampusDayOfWeek.Wednesday : Return TELLERASettings.CampusWednesdayLabel
            Case Constants.CampusDayOfWeek.Thursday : Return TELLERASettings.CampusThursdayLabel
            Case Constants.CampusDayOfWeek.Friday : Return TELLERASettings.CampusFridayLabel
            Case Constants.CampusDayOfWeek.Saturday : Return TELLERASettings.CampusSaturdayLabel
            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' The Case expressions here are settings values, evaluated in order at each call. If two
    ''' labels were configured the same, the earlier day wins. An unmatched string falls out of the
    ''' Select and returns the enum's default value.
    ''' </summary>
    Public Shared Function GetCampusDayOfWeek(strDayOfWeek As String) As Constants.CampusDayOfWeek
        Select Case strDayOfWeek
            Case TELLERASettings.CampusSundayLabel : Return Constants.CampusDayOfWeek.Sunday
            Case TELLERASettings.CampusMondayLabel : Return Constants.CampusDayOfWeek.Monday
            Case TELLERASettings.CampusTuesdayLabel : Return Constants.CampusDayOfWeek.Tuesday
            Case TELLERASettings.CampusWednesdayLabel : Return Constants.CampusDayOfWeek.Wednesday
            Case TELLERASettings.CampusThursdayLabel : Return Constants.CampusDayOfWeek.Thursday
            Case TELLERASettings.CampusFridayLabel : Return Constants.CampusDayOfWeek.Friday
            Case TELLERASettings.CampusSaturdayLabel : Return Constants.CampusDayOfWeek.Saturday
        End Select
    End Function

	''' <summary>
	''' Concatenates the labels of the chosen days without separators. Sunday is placed first when
	''' the campus week starts on Sunday and last when it starts on Monday. If the labels were "Su",
	''' "Mo" and "Tu", choosing Sunday and Tuesday would give "SuTu" with a Sunday start and "TuSu"
	''' with a Monday start. A first-day setting other than those two leaves Sunday out entirely.
	''' </summary>
	Public Shared Function GetCampusDaysOfWeek(blnSunday As Boolean, blnMonday As Boolean, blnTuesday As Boolean, blnWednesday As Boolean, blnThursday As Boolean, blnFriday As Boolean, blnSaturday As Boolean) As String
		Return IIf(TELLERASettings.CampusFirstDayOfWeek = Constants.CampusFirstDayOfWeek.Sunday AndAlso blnSunday, TELLERASettings.CampusSundayLabel, String.Empty) & IIf(blnMonday, TELLERASettings.CampusMondayLabel, String.Empty) & _
			IIf(blnTuesday, TELLERASettings.CampusTuesdayLabel, String.Empty) & IIf(blnWednesday, TELLERASettings.CampusWednesdayLabel, String.Empty) & IIf(blnThursday, TELLERASettings.CampusThursdayLabel, String.Empty) & IIf(blnFriday, TELLERASettings.CampusFridayLabel, String.Empty) & IIf(blnSaturday, TELLERASettings.CampusSaturdayLabel, String.Empty) & IIf(TELLERASettings.CampusFirstDayOfWeek = Constants.CampusFirstDayOfWeek.Monday AndAlso blnSunday, TELLERASettings.CampusSundayLabel, String.Empty)
	End Function

	Public Shared Function GetOutlookVersion() As Integer
		Return 12
	End Function

	Public Shared Function LotusNotesInstalled() As Boolean
		Return True
	End Function

	''' <summary>
	''' True only for DBNull.Value; Nothing returns False, unlike Nz, which treats both as empty.
	''' </summary>
	Public Shared Function IsNull(objValue As Object) As Boolean
		If objValue Is System.DBNull.Value Then
			Return True
		Else
			Return False
		End If
	End Function

	''' <summary>
	''' Replaces DBNull.Value or Nothing with objNewValue, which itself defaults to Nothing, so
	''' Nz(x) turns DBNull into Nothing.
	''' </summary>
	Public Shared Function Nz(objValue As Object, Optional objNewValue As Object = Nothing) As Object
		If objValue Is DBNull.Value OrElse objValue Is Nothing Then
			Return objNewValue
		Else
			Return objValue
		End If
	End Function

    ''' <summary>
    ''' Builds the report footer from the offset current time in the user's short date-time format.
    ''' The user's initials follow after a space when the user has any.
    ''' </summary>
    Public Shared Function GetReportFooterDate() As String
        GetReportFooterDate = Format(TELLERA.Common.Functions.GetNowOffSet, TELLERAUser.FormatDateTimeShort)

        If TELLERAUser.Initials <> String.Empty Then
            GetReportFooterDate = GetReportFooterDate & " " & TELLERAUser.Initials
        End If
    End Function

    ''' <summary>
    ''' A combo counts as empty when nothing is selected or its text is blank, so a selected item
    ''' whose display text is empty also counts as empty.
    ''' </summary>
    Public Shared Function ValueIsNothing(cboCombo As ComboBox) As Boolean
        If cboCombo.SelectedIndex = -1 OrElse cboCombo.Text = String.Empty Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Throws on failure, since no list is given.
    ''' </summary>
    Public Shared Sub ValidateFieldString(strString As String, strName As String, blnRequired As Boolean, intSize As Integer)
        Call ValidateFieldString(strString, strName, blnRequired, intSize, Nothing)
    End Sub

    Public Shared Sub ValidateFieldString(strString As String, strName As String, blnRequired As Boolean, intSize As Integer, ByRef objErrorList As ErrorList)
        Call ValidateFieldString(strString, strName, blnRequired, intSize, objErrorList, Nothing)
    End Sub

    ''' <summary>
    ''' Two checks run in order, and the later one overwrites the first message: required-but-blank,
    ''' then too long. A required value of five spaces with intSize 3 therefore reports the length
    ''' rule, not "is required". Blank is judged after Trim, while the length counts the untrimmed
    ''' text.
    ''' </summary>
    Public Shared Sub ValidateFieldString(strString As String, strName As String, blnRequired As Boolean, intSize As Integer, ByRef objErrorList As ErrorList, strRequiredHeaderText As String)
        Dim strError As String = String.Empty

        If blnRequired AndAlso Trim(strString) = String.Empty Then
            ' The header, when given, sits above the required message, separated by a blank line;
            ' it is not used for the length message.
            If strRequiredHeaderText <> String.Empty Then
                strRequiredHeaderText = strRequiredHeaderText & vbNewLine & vbNewLine
            End If

            strError = strRequiredHeaderText & strName & " is required."
        End If

        ' In Visual Basic, Nothing compares equal to String.Empty, so a Nothing value skips the
        ' length check instead of failing on .Length.
        If strString <> String.Empty AndAlso strString.Length > intSize Then strError = strName & " must be " & intSize & " characters long or less."

        If strError <> String.Empty Then
            If objErrorList Is Nothing Then
                Throw New Exception(strError, TELLERAException)
            Else
                objErrorList.Add(strError)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Throws on failure, since no list is given; the value is treated as a plain number, not a
    ''' percentage.
    ''' </summary>
    Public Shared Sub ValidateFieldNumber(dblNumber As Double, strName As String, dblMinimum As Double, dblMaximum As Double)
        Call ValidateFieldNumber(dblNumber, strName, dblMinimum, dblMaximum, Nothing)
    End Sub

    Public Shared Sub ValidateFieldNumber(dblNumber As Double, strName As String, dblMinimum As Double, dblMaximum As Double, ByRef objErrorList As ErrorList)
        Call ValidateFieldNumber(dblNumber, strName, dblMinimum, dblMaximum, objErrorList, False)
    End Sub

    ''' <summary>
    ''' Expects dblNumber from CheckValueNumeric, where -9999 means unreadable input. The two checks
    ''' below never both set a message. A -9999 with a minimum above -9999 gives the "is required"
    ''' text. Otherwise the range is tested, and -9999 counts as a real number only when dblMinimum
    ''' is below -9999. With dblMinimum exactly -9999, a -9999 value passes both tests.
    ''' </summary>
    Public Shared Sub ValidateFieldNumber(dblNumber As Double, strName As String, dblMinimum As Double, dblMaximum As Double, ByRef objErrorList As ErrorList, blnPercentage As Boolean)
        Dim strError As String = String.Empty

        If dblNumber = -9999 AndAlso dblMinimum > -9999 Then
            If blnPercentage Then
                ' For percentages the bounds are stored as fractions, but the maximum is shown
                ' multiplied by 100 while dblMinimum is printed as passed. So a minimum of 0 and a
                ' maximum of 1 read "between 0 and 100".
                strError = strName & " is required and must be a percent between " & dblMinimum & " and " & dblMaximum * 100 & "."
            Else
                strError = strName & " is required and must be a number between " & dblMinimum & " and " & dblMaximum & "."
            End If

        End If

        If dblNumber <> -9999 OrElse dblMinimum < -9999 Then
            ' The bounds are inclusive. With a minimum of 0 and a maximum of 1, a percentage read
            ' as 1.5 from "150%" fails.
            If dblNumber > dblMaximum OrElse dblNumber < dblMinimum Then
                If blnPercentage Then
                    strError = strName & " must be a percent between " & dblMinimum & " and " & dblMaximum * 100 & "."
                Else
                    strError = strName & " must be a number between " & dblMinimum & " and " & dblMaximum & "."
                End If
            End If
        End If

        If strError <> String.Empty Then
            If objErrorList Is Nothing Then
                Throw New Exception(strError, TELLERAException)
            Else
                objErrorList.Add(strError)
            End If
        End If
    End Sub

    Public Shared Sub ValidateFieldDate(strDate As String, strName As String, blnRequired As Boolean)
        Call ValidateFieldDate(strDate, strName, blnRequired, Nothing)
    End Sub

    ''' <summary>
    ''' Unparseable text becomes 1 January 1900, which triggers "must be a valid date" and overrides
    ''' the required message. The same happens when the user actually types that date. Empty text is
    ''' reported as invalid even when blnRequired is False, because IsDate("") is False. A parsed
    ''' value of 30 December 1899 fails only when blnRequired is set.
    ''' </summary>
    Public Shared Sub ValidateFieldDate(strDate As String, strName As String, blnRequired As Boolean, ByRef objErrorList As ErrorList)
        Dim strError As String = String.Empty
        Dim dteDate As Date

        If IsDate(strDate) Then dteDate = CDate(strDate) Else dteDate = #1/1/1900#
        If blnRequired Then If dteDate = #1/1/1900# OrElse dteDate = #12/30/1899# Then strError = strName & " is required."
        If dteDate = #1/1/1900# Then strError = strName & " must be a valid date."

        If strError <> String.Empty Then
            If objErrorList Is Nothing Then
                Throw New Exception(strError, TELLERAException)
            Else
                objErrorList.Add(strError)
            End If
        End If
    End Sub

    Public Shared Sub ValidateFieldTime(strDate As String, strName As String, blnRequired As Boolean)
        Call ValidateFieldTime(strDate, strName, blnRequired, Nothing)
    End Sub

    ''' <summary>
    ''' Same rules as ValidateFieldDate, with "valid time" in the message; the time text is parsed
    ''' with IsDate and CDate.
    ''' </summary>
    Public Shared Sub ValidateFieldTime(strDate As String, strName As String, blnRequired As Boolean, ByRef objErrorList As ErrorList)
        Dim strError As String = String.Empty
        Dim dteDate As Date

        If IsDate(strDate) Then dteDate = CDate(strDate) Else dteDate = #1/1/1900#
        If blnRequired Then If dteDate = #1/1/1900# OrElse dteDate = #12/30/1899# Then strError = strName & " is required."
        If dteDate = #1/1/1900# Then strError = strName & " must be a valid time."

        If strError <> String.Empty Then
            If objErrorList Is Nothing Then
                Throw New Exception(strError, TELLERAException)
            Else
                objErrorList.Add(strError)
            End If
        End If
    End Sub

    Public Shared Sub ValidateFieldComboBox(intValue As Integer, strName As String)
        ValidateFieldComboBox(intValue, strName, Nothing)
    End Sub

    ''' <summary>
    ''' A combo value equal to Constants.EMSIDNothing counts as no selection; every other integer
    ''' passes.
    ''' </summary>
    Public Shared Sub ValidateFieldComboBox(intValue As Integer, strName As String, ByRef objErrorList As ErrorList)
        Dim strError As String = String.Empty

        If intValue = Constants.EMSIDNothing Then strError = strName & " is required."

        If strError <> String.Empty Then
            If objErrorList Is Nothing Then
                Throw New Exception(strError, TELLERAException)
            Else
                objErrorList.Add(strError)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the dates to tellera_RES_SetHolidayBuildingClosures as XML built from a DataSet, then
    ''' returns the procedure's result as a view. The For Each converts each element of adteDates to
    ''' Date, so any element that is not a date throws.
    ''' </summary>
    Public Shared Function SetHolidayBuildingClosures(intBuildingID As Integer, adteDates As ArrayList) As DataView
   		Dim objDAC As New DataAccessComponent
		Dim prms As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
        Dim dsData As New DataSet("Dates")
        Dim dvwDates As DataView
        Dim drwDate As DataRow
        Dim dteDate As Date
        Dim strDateList As String

        With dsData
            .Tables.Add("Data")
            ' Mapping the column as an attribute makes GetXml write each date as a Date attribute
            ' on a Data element inside a Dates root element.
            .Tables("Data").Columns.Add("Date", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        End With

        For Each dteDate In adteDates
            drwDate = dsData.Tables("Data").NewRow
            ' The date text is always month/day/year without padding, whatever the user's culture,
            ' so 5 March 2024 becomes "3/5/2024".
            drwDate.Item("Date") = Month(dteDate) & "/" & Microsoft.VisualBasic.Day(dteDate) & "/" & Year(dteDate)
            dsData.Tables("Data").Rows.Add(drwDate)
        Next

        ' GetXml returns the data without a schema, and that text is what the Xml-typed @DateList
        ' parameter receives.
        strDateList = dsData.GetXml()

		With prms
			.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
			.Add("@DateList", SqlDbType.Xml).Value = strDateList
		End With

        dvwDates = objDAC.Retrieve("tellera_RES_SetHolidayBuildingClosures", "Date", prms)

		objDAC.Dispose()
		objDAC = Nothing
		prms = Nothing

		Return dvwDates
    End Function

    ''' <summary>
    ''' Hides toolbar buttons by position, so the result depends on the editor's button order. A
    ''' different item layout would hide other buttons, or throw for an index that does not exist.
    ''' </summary>
    Public Shared Sub SetHTMLEditorControl(ByRef ctlHTML As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor)
        ctlHTML.Toolbar1.Items(0).Visible = False
        ctlHTML.Toolbar1.Items(1).Visible = False
        ctlHTML.Toolbar1.Items(2).Visible = False
        ctlHTML.Toolbar1.Items(3).Visible = False
        ctlHTML.Toolbar1.Items(10).Visible = False
        ctlHTML.Toolbar1.Items(16).Visible = False
        ctlHTML.Toolbar1.Items(19).Visible = False

        ctlHTML.Toolbar2.Items(5).Visible = False
        ctlHTML.Toolbar2.Items(6).Visible = False
        ctlHTML.Toolbar2.Items(7).Visible = False
        ctlHTML.Toolbar2.Items(8).Visible = False
        ctlHTML.Toolbar2.Items(9).Visible = False
        ctlHTML.Toolbar2.Items(24).Visible = False

        ctlHTML.ToolbarFooter.Visible = False

        ' The dictionaries are expected in TELLERADictionaryPath under these fixed file names.
        ctlHTML.SpellCheckOptions.DictionaryFilePath = TELLERAUser.TELLERADictionaryPath & "\en-US.dic"
        ctlHTML.SpellCheckOptions.UserDictionaryFilePath = TELLERAUser.TELLERADictionaryPath & "\userDictionary.dic"
    End Sub

    ''' <summary>
    ''' TimeOnly with blnTimeIfNothing False.
    ''' </summary>
    Public Overloads Shared Function TimeOnly(dteDateTime As Date) As Date
        Return TimeOnly(dteDateTime, False)
    End Function

    ''' <summary>
    ''' Moves the hour and minute onto 1 January 1900 and drops seconds: 5 March 2024 14:37:50 gives
    ''' 1 January 1900 14:37. When blnTimeIfNothing is False, any 1900 value at midnight returns
    ''' Nothing, the default Date, so an unset time stays unset. With True, it returns 1 January
    ''' 1900 00:00.
    ''' </summary>
    Public Overloads Shared Function TimeOnly(dteDateTime As Date, blnTimeIfNothing As Boolean) As Date
        Dim dteWork As Date

        If blnTimeIfNothing = False AndAlso dteDateTime.Year = 1900 AndAlso dteDateTime.Hour = 0 AndAlso dteDateTime.Minute = 0 Then
            Return Nothing
        End If

        dteWork = DateSerial(1900, 1, 1)
        dteWork = dteWork.AddHours(dteDateTime.Hour)
        dteWork = dteWork.AddMinutes(dteDateTime.Minute)

        Return dteWork
    End Function

    ''' <summary>
    ''' When the first two bytes are 21 and 28, the caller's array is replaced by a copy without its
    ''' first 78 bytes; any other array is left untouched. For a 100-byte input, the new array has
    ''' upper bound 100 - 79 = 21, so it holds 22 bytes, copied from positions 78 to 99. An array
    ''' shorter than two bytes throws on the index checks.
    ''' </summary>
    Public Shared Sub ValidateFileAttachment(ByRef imgImage As Byte())
        If imgImage(0) = 21 AndAlso imgImage(1) = 28 Then
            Dim imgReturn(imgImage.Length - 79) As Byte
            System.Buffer.BlockCopy(imgImage, 78, imgReturn, 0, imgImage.Length - 78)
            imgImage = imgReturn
        End If
    End Sub

    ''' <summary>
    ''' Splits the authentication token at |, reverses the second part and puts it in front of the
    ''' first, so "abc|xyz" gives "zyxabc". Parts after the second are ignored, and a token without
    ''' | throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared Function GetPublicToken(authenticationToken As String) As String
        Dim arrResults() As String = authenticationToken.Split("|"c)
        Return ReverseString(arrResults(1)) & arrResults(0)
    End Function

    ''' <summary>
    ''' Builds the reversed string one character at a time from the end. An empty input returns an
    ''' empty string, since the loop then runs from 0 to -1.
    ''' </summary>
    Private Shared Function ReverseString(InputStr As String) As String
        Dim strReturn As String = String.Empty
        Dim intLength As Integer = InputStr.Length - 1
        For index As Integer = 0 To intLength
            strReturn &= InputStr(intLength - index)
        Next
        Return strReturn
    End Function

#End Region

#Region "Academic"

	''' <summary>
	''' Term-level overload that uses the DataAccessComponent's own connection.
	''' </summary>
	Public Shared Sub LogWebServiceError(intDomainTermID As Integer, strError As String)
		LogWebServiceError(Nothing, intDomainTermID, strError)
	End Sub

	Public Shared Sub LogWebServiceError(cnn As SqlConnection, intDomainTermID As Integer, strError As String)
		Dim objDAC As New DataAccessComponent
		Dim prms As SqlParameterCollection = objDAC.ParameterCollection
		Dim dvw As DataView
		Dim lst As New List(Of Integer)

		prms.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

		If cnn Is Nothing Then
			dvw = objDAC.Retrieve("tellera_CAM_Term_PublishedCourseDates", prms)
		Else
			dvw = objDAC.Retrieve(cnn, "tellera_CAM_Term_PublishedCourseDates", prms)
		End If
		For Each drwv As DataRowView In dvw
			lst.Add(CInt(drwv.Item("ID")))
		Next

		' The same parameter collection is reused, so it must be cleared before the second
		' procedure's parameters are added.
		prms.Clear()
		prms.Add("@CourseDatesList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lst, "CourseDates")
		prms.Add("@Publishing", SqlDbType.Bit).Value = True
		prms.Add("@Error", SqlDbType.NVarChar).Value = strError

		If cnn Is Nothing Then
			objDAC.Execute("tellera_CAM_UpdatePostPublishException", prms)
		Else
			objDAC.Execute(cnn, "tellera_CAM_UpdatePostPublishException", prms)
		End If

		objDAC.Dispose()
		objDAC = Nothing
		prms = Nothing
	End Sub

	''' <summary>
	''' Per-course-date overload that uses the component's own connection.
	''' </summary>
	Public Shared Sub LogWebServiceError(intCourseDatesID As Integer, blnPublishing As Boolean, strError As String)
		LogWebServiceError(Nothing, intCourseDatesID, blnPublishing, strError)
	End Sub

	Public Shared Sub LogWebServiceError(cnn As SqlConnection, intCourseDatesID As Integer, blnPublishing As Boolean, strError As String)
		Dim objDAC As New DataAccessComponent
		Dim prms As SqlParameterCollection = objDAC.ParameterCollection

		prms.Add("@CourseDatesID", SqlDbType.Int).Value = intCourseDatesID
		prms.Add("@Publishing", SqlDbType.Bit).Value = blnPublishing
		prms.Add("@Error", SqlDbType.NVarChar).Value = strError

		If cnn Is Nothing Then
			objDAC.Execute("tellera_CAM_UpdatePostPublishException", prms)
		Else
			objDAC.Execute(cnn, "tellera_CAM_UpdatePostPublishException", prms)
		End If

		objDAC.Dispose()
		objDAC = Nothing
		prms = Nothing
	End Sub

	''' <summary>
	''' Passes 0 as the web user ID.
	''' </summary>
	Public Shared Function WebUserLimitExceeded() As Boolean
		Return WebUserLimitExceeded(0)
	End Function

	''' <summary>
	''' Returns the inverse of the OKToAdd flag from tellera_CFG_WebUser_Edit_NewCheck, so True
	''' means no more web users may be added. When WebUserLimit equals 9999999, the query is skipped
	''' and the result is False. If the procedure returns no row, OKToAdd stays False and the
	''' function reports the limit as exceeded.
	''' </summary>
	Public Shared Function WebUserLimitExceeded(intWebUserID As Integer) As Boolean
		Dim objDAC As New DataAccessComponent
		Dim prms As SqlParameterCollection = objDAC.ParameterCollection
		Dim blnReturn As Boolean
		Dim dtrRead As DataTableReader

		If TELLERASettings.WebUserLimit = 9999999 Then
			blnReturn = True
		Else
			prms.Add("@WebUserLimit", SqlDbType.Int).Value = TELLERASettings.WebUserLimit
			prms.Add("@WebUserID", SqlDbType.Int).Value = intWebUserID

			dtrRead = objDAC.ExecuteReader("tellera_CFG_WebUser_Edit_NewCheck", prms)
			If dtrRead.Read Then blnReturn = dtrRead.Item("OKToAdd")
			dtrRead.Close()
			dtrRead = Nothing
		End If

		objDAC.Dispose()
		objDAC = Nothing
		prms = Nothing

		Return Not CBool(blnReturn)
	End Function

#Region "Import Format"

	''' <summary>
	''' Builds a description of an import file layout, one row per column. Each row holds the
	''' column's position, name, data type, required and unique flags ("Yes" or blank) and a maximum
	''' length, all as strings. A type without a case yields a view with the columns but no rows.
	''' </summary>
	Public Shared Function ImportFormatData(intType As Constants.ImportFormatType) As DataView
		Dim dtb As DataTable = ImportFormatTable()

		Select Case intType
			Case Constants.ImportFormatType.Room
				AddImportFormatRecord(dtb, CType(1, String), TELLERASettings.RoomTitleSingular & " Code", "Text", "Yes", "Yes", "16")
				AddImportFormatRecord(dtb, CType(2, String), "Description", "Text", "Yes", String.Empty, "50")
			Case Constants.ImportFormatType.Group
				AddImportFormatRecord(dtb, CType(1, String), TELLERASettings.GroupTitleSingular & " Name", "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(2, String), "Address1", "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(3, String), "Address2", "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(4, String), "City", "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(5, String), "State", "Text", String.Empty, String.Empty, "3")
				AddImportFormatRecord(dtb, CType(6, String), "Zip Code", "Text", String.Empty, String.Empty, "10")
				AddImportFormatRecord(dtb, CType(7, String), "Country", "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(8, String), "Email Address", "Text", String.Empty, String.Empty, "75")
				AddImportFormatRecord(dtb, CType(9, String), "Phone", "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(10, String), "Fax", "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(11, String), TELLERASettings.BillingReferenceTitleSingular, "Text", String.Empty, String.Empty, "100")
			Case Constants.ImportFormatType.HousekeepingItem
				AddImportFormatRecord(dtb, CType(1, String), "Date", "Date", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(2, String), "Description", "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(3, String), "Notes", "Text", String.Empty, String.Empty, "No Max.")
			Case Constants.ImportFormatType.Entree
				AddImportFormatRecord(dtb, CType(1, String), "Grouping", "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(2, String), "Description", "Text", "Yes", "Yes", "50")
				AddImportFormatRecord(dtb, CType(3, String), "Notes", "Text", String.Empty, String.Empty, "No Max.")
				AddImportFormatRecord(dtb, CType(4, String), "Price", "Decimal", String.Empty, String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(5, String), "Available to Everyday Users", "True/False", String.Empty, String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(6, String), "Available at Checkout", "True/False", String.Empty, String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(7, String), "Serves", "Decimal", String.Empty, String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(8, String), "Min. Quantity", "Decimal", String.Empty, String.Empty, String.Empty)
			Case Constants.ImportFormatType.CTSchedule
				AddImportFormatRecord(dtb, CType(1, String), "Sunday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(2, String), "Monday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(3, String), "Tuesday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(4, String), "Wednesday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(5, String), "Thursday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(6, String), "Friday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(7, String), "Saturday", "True/False", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(8, String), "Start Time", "Text (HHMM)", "Yes", String.Empty, "4")
				AddImportFormatRecord(dtb, CType(9, String), "End Time", "Text (HHMM)", "Yes", String.Empty, "4")
				' The accepted day text is shown as all seven configured labels joined in week
				' order, as GetCampusDaysOfWeek produces them with every day set.
				AddImportFormatRecord(dtb, CType(10, String), "Final Exam Day Of Week", "Text (" & GetCampusDaysOfWeek(True, True, True, True, True, True, True) & ")", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(11, String), "Final Exam Start Time", "Text (HHMM)", "Yes", String.Empty, "4")
				AddImportFormatRecord(dtb, CType(12, String), "Final Exam End Time", "Text (HHMM)", "Yes", String.Empty, "4")
			Case Constants.ImportFormatType.Booking
				AddImportFormatRecord(dtb, CType(1, String), "Date", "Date", "Yes", String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(2, String), "Start Time", "Text (HHMM)", "Yes", String.Empty, "4")
				AddImportFormatRecord(dtb, CType(3, String), "End Time", "Text (HHMM)", "Yes", String.Empty, "4")
				AddImportFormatRecord(dtb, CType(4, String), TELLERASettings.BuildingTitleSingular, "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(5, String), TELLERASettings.RoomTitleSingular, "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(6, String), "Event Name", "Text", "Yes", String.Empty, "255")
				AddImportFormatRecord(dtb, CType(7, String), TELLERASettings.GroupTitleSingular, "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(8, String), TELLERASettings.FirstContactTitle, "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(9, String), "Setup Count", "Number", String.Empty, String.Empty, "5")
				AddImportFormatRecord(dtb, CType(10, String), "Res. Grouping", "Text", String.Empty, String.Empty, "20")
				AddImportFormatRecord(dtb, CType(11, String), TELLERASettings.BillingReferenceTitleSingular, "Text", String.Empty, String.Empty, "100")
			Case Constants.ImportFormatType.AttendeeVisitor
				AddImportFormatRecord(dtb, CType(1, String), TELLERASettings.SODAttendeeName, "Text", "Yes", String.Empty, "50")
				AddImportFormatRecord(dtb, CType(2, String), TELLERASettings.SODAttendeeCompanyName, "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(3, String), TELLERASettings.SODAttendeeEmailAddress, "Text", String.Empty, String.Empty, "255")
				AddImportFormatRecord(dtb, CType(4, String), TELLERASettings.SODAttendeePhone, "Text", String.Empty, String.Empty, "50")
				AddImportFormatRecord(dtb, CType(5, String), TELLERASettings.SODAttendeeNotes, "Text", String.Empty, String.Empty, "No. Max")
				AddImportFormatRecord(dtb, CType(6, String), TELLERASettings.SODAttendeeVisitor, "True/False", String.Empty, String.Empty, String.Empty)
				AddImportFormatRecord(dtb, CType(7, String), TELLERASettings.SODAttendeeAttended, "True/False", String.Empty, String.Empty, String.Empty)
		End Select

		Return New DataView(dtb)
	End Function

	''' <summary>
	''' Every column is typed String, including Sequence, so sorting the view by Sequence orders
	''' "10" before "2".
	''' </summary>
	Private Shared Function ImportFormatTable() As DataTable
		Dim dtb As New DataTable

		With dtb.Columns
			.Add("Sequence", System.Type.GetType("System.String"))
			.Add("Column", System.Type.GetType("System.String"))
			.Add("Type", System.Type.GetType("System.String"))
			.Add("Required", System.Type.GetType("System.String"))
			.Add("Unique", System.Type.GetType("System.String"))
			.Add("MaxChars", System.Type.GetType("System.String"))
		End With

		Return dtb
	End Function

	''' <summary>
	''' The DataTable is passed ByRef but only gains a row; the reference itself is not replaced.
	''' </summary>
	Private Shared Sub AddImportFormatRecord(ByRef dtb As DataTable, strSequence As String, strColumn As String, strType As String, strRequired As String, strUnique As String, strMaxChars As String)
		Dim drw As DataRow

		drw = dtb.NewRow
		drw.Item("Sequence") = strSequence
		drw.Item("Column") = strColumn
		drw.Item("Type") = strType
		drw.Item("Required") = strRequired
		drw.Item("Unique") = strUnique
		drw.Item("MaxChars") = strMaxChars

		dtb.Rows.Add(drw)
	End Sub

	''' <summary>
	''' Formats a location for the web client according to VEMSLocationFormat. Combined formats put
	''' the building part first with " - " between, so building code "ADM" and room code "101" give
	''' "ADM - 101". An unknown format gives an empty string.
	''' </summary>
	Public Shared Function PAMRoom(strBuildingDescription As String, strBuildingCode As String, strRoomCode As String, strRoomDescription As String) As String
		Select Case TELLERASettings.VEMSLocationFormat
			Case Constants.VEMSLocationFormat.PAMRoomCode
				Return strRoomCode
			Case Constants.VEMSLocationFormat.PAMRoomDescription
				Return strRoomDescription
			Case Constants.VEMSLocationFormat.PAMRoomCodeBuildingCode
				Return strBuildingCode & " - " & strRoomCode
			Case Constants.VEMSLocationFormat.PAMRoomDescriptionBuildingCode
				Return strBuildingCode & " - " & strRoomDescription
			Case Constants.VEMSLocationFormat.PAMBuildingDescription
				Return strBuildingDescription
			Case Constants.VEMSLocationFormat.PAMRoomCodeBuildingDescription
				Return strBuildingDescription & " - " & strRoomCode
			Case Constants.VEMSLocationFormat.PAMRoomDescriptionBuildingDescription
				Return strBuildingDescription & " - " & strRoomDescription
			Case Else
				Return String.Empty
		End Select
	End Function

#End Region

#End Region

#Region "Currency"

	''' <summary>
	''' Builds a number format string with the currency symbol in front (no space) or behind (one
	''' space) the user's NumberFormat. With a NumberFormat of "#,##0.00" and "€" trailing, the
	''' result is "#,##0.00 €".
	''' </summary>
	Public Shared Function CurrencyFormat(strSymbol As String, blnTrailing As Boolean) As String
		If Not blnTrailing Then
			Return strSymbol & TELLERAUser.NumberFormat
		Else
			Return TELLERAUser.NumberFormat & " " & strSymbol
		End If
	End Function

#End Region

    ''' <summary>
    ''' Removes the characters \ / : * ? " &lt; &gt; | and turns &amp; into " and ", so "R&amp;D:
    ''' Q1?" becomes "R and D Q1".
    ''' </summary>
    Public Shared Function RemoveFileNameSpecialCharacters(strFileName As String) As String
        Return strFileName.Replace("\", String.Empty).Replace("/", String.Empty).Replace(":", String.Empty).Replace("*", String.Empty).Replace("?", String.Empty).Replace("""", String.Empty).Replace("<", String.Empty).Replace(">", String.Empty).Replace("|", String.Empty).Replace("&", " and ")
    End Function

#Region "EM-TMA Sync"

	''' <summary>
	''' Convenience form that uses the component's own connection.
	''' </summary>
	Public Shared Function UnpublishCourse(intDomainTermID As Integer, intCourseID As Integer) As DataView
		Return Functions.UnpublishCourse(Nothing, intDomainTermID, intCourseID)
	End Function

	Public Shared Function UnpublishCourse(ByRef cnn As SqlConnection, intDomainTermID As Integer, intCourseID As Integer) As DataView
		Dim objDAC As New DataAccessComponent
		Dim prms As SqlParameterCollection = objDAC.ParameterCollection
		Dim dvw As DataView

		prms.Add("@CourseID", SqlDbType.Int).Value = intCourseID

		If cnn Is Nothing Then
			dvw = objDAC.Retrieve("tellera_CAM_UnPublish_Course", prms)
		Else
			dvw = objDAC.Retrieve(cnn, "tellera_CAM_UnPublish_Course", prms)
		End If

		objDAC.Dispose()
		objDAC = Nothing
		prms = Nothing

		Return dvw
	End Function

	''' <summary>
	''' Republishes as the current user on the component's own connection.
	''' </summary>
	Public Shared Sub RepublishCourseDates(intDomainTermID As Integer, dvw As DataView)
		Functions.RepublishCourseDates(Nothing, intDomainTermID, dvw, TELLERAUser.Name)
	End Sub

	Public Shared Sub RepublishCourseDates(intDomainTermID As Integer, dvw As DataView, strUserName As String)
		Functions.RepublishCourseDates(Nothing, intDomainTermID, dvw, strUserName)
	End Sub

	''' <summary>
	''' Runs three passes over the same rows, in a fixed order. First, each row's CourseDatesID and
	''' RoomID go to tellera_CAM_PostPublishProcess, and rows whose Success flag is set are kept as
	''' RoomAssignment items. Second, booking crosslists are set for every row, successful or not.
	''' Third, unless publishing is manual, the kept assignments are pushed to the campus web
	''' service and then stored locally. A failure on one row is logged against that row and the
	''' loop moves on.
	''' </summary>
	Public Shared Sub RepublishCourseDates(ByRef cnn As SqlConnection, intDomainTermID As Integer, dvw As DataView, strUserName As String)
		' Nothing or an empty view returns before any component is created.
		If (dvw Is Nothing) OrElse (dvw.Count = 0) Then Return

		Dim objDAC As New DataAccessComponent
		Dim prms As SqlParameterCollection = objDAC.ParameterCollection
		Dim lst As New List(Of RoomAssignment)
		Dim objRoomAssignment As RoomAssignment
		Dim dtrRead As DataTableReader
		Dim blnSuccess As Boolean
		Dim intID As Integer

		' intID is set before the Try, so the Catch can log against the row that failed.
		For Each drwv As DataRowView In dvw
			intID = CInt(drwv.Item("CourseDatesID"))
			Try
				prms.Clear()

				prms.Add("@CourseDatesID", SqlDbType.Int).Value = intID
				prms.Add("@RoomID", SqlDbType.Int).Value = drwv.Item("RoomID")
				' Republish and PublishWithConflicts are always True on this path.
				prms.Add("@PublishWithConflicts", SqlDbType.Bit).Value = True
				prms.Add("@User", SqlDbType.NVarChar).Value = strUserName
				prms.Add("@Republish", SqlDbType.Bit).Value = True

				If cnn Is Nothing Then
					dtrRead = objDAC.ExecuteReader("tellera_CAM_PostPublishProcess", prms)
				Else
					dtrRead = objDAC.ExecuteReader(cnn, "tellera_CAM_PostPublishProcess", prms)
				End If
				' The flag is reset for each row, so a missing result row counts as a failure
				' instead of reusing the previous row's value.
				blnSuccess = False
				If dtrRead.Read Then blnSuccess = dtrRead.Item("Success")
				dtrRead.Close()

				If blnSuccess Then
					objRoomAssignment = New RoomAssignment
					objRoomAssignment.CourseDatesID = CInt(drwv.Item("CourseDatesID"))
					objRoomAssignment.RoomID = CInt(drwv.Item("RoomID"))
					lst.Add(objRoomAssignment)
				End If
			Catch ex As Exception
				LogWebServiceError(cnn, intID, True, ex.Message)
			End Try
		Next

		' Crosslists run only after every row has been through the publish procedure.
		For Each drwv As DataRowView In dvw
			intID = CInt(drwv.Item("CourseDatesID"))
			Try
				prms.Clear()
				prms.Add("@CourseDatesID", SqlDbType.Int).Value = intID

				If cnn Is Nothing Then
					objDAC.Execute("tellera_CAM_PostPublish_SetBookingCrosslists", prms)
				Else
					objDAC.Execute(cnn, "tellera_CAM_PostPublish_SetBookingCrosslists", prms)
				End If
			Catch ex As Exception
				LogWebServiceError(cnn, intID, True, ex.Message)
			End Try
		Next

		' With manual publishing, nothing is sent to the campus service. Instead, a single
		' term-wide message naming the SIS title is recorded on every published course date of the
		' term.
		If Not TELLERASettings.CampusManualPublish Then
			Dim strToken As String = String.Empty
			Dim wsCampus As New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
			wsCampus.Url = TELLERASettings.CampusWebServiceURL

			Try
				' The stored user password is decrypted and exchanged for a token, which
				' GetPublicToken rearranges before use. If authentication fails, the error is
				' logged without a message box and the sub ends, so no room updates are sent or
				' stored.
				strToken = GetPublicToken(wsCampus.AuthenticateUser(TELLERAUser.UserName, TELLERA.Common.Functions.Decrypt(TELLERAUser.Password)))
			Catch ex As Exception
				ErrorHandler(ex, False)
				Exit Sub
			End Try

			Dim blnRoomError As Boolean

			' The local tellera_CAM_UpdateCourseDatesRoom call runs only after the web service
			' call has returned, so a room is stored locally only when the service call did not
			' throw.
			For Each objRoomAssignment In lst
				Try
					wsCampus.UpdateCourseDate(strToken, objRoomAssignment.CourseDatesID, objRoomAssignment.RoomID)

					prms.Clear()
					prms.Add("@CourseDatesID", SqlDbType.Int).Value = objRoomAssignment.CourseDatesID
					prms.Add("@RoomID", SqlDbType.Int).Value = objRoomAssignment.RoomID

					If cnn Is Nothing Then
						objDAC.Execute("tellera_CAM_UpdateCourseDatesRoom", prms)
					Else
						objDAC.Execute(cnn, "tellera_CAM_UpdateCourseDatesRoom", prms)
					End If
				Catch ex As Exception
					' Only the first failure goes to ErrorHandler, which logs it without a message
					' box; every failure, the first included, is recorded against its course date.
					If Not blnRoomError Then
						' first error
						ErrorHandler(ex, False)
					End If
					LogWebServiceError(cnn, objRoomAssignment.CourseDatesID, True, ex.Message)
					blnRoomError = True
				End Try
			Next
		Else
			LogWebServiceError(cnn, intDomainTermID, "Manual " & TELLERASettings.SISTitle & " Update Required.")
		End If

		objDAC.Dispose()
		objDAC = Nothing
		prms = Nothing
	End Sub

#End Region

#Region "License"

	''' <summary>
	''' The parameterless form checks for a new rule (threshold 1), while the cnn-only form checks
	''' existing rules (threshold above 1).
	''' </summary>
	Public Shared Function GroupNotificationRuleLimitExceeded() As Boolean
        Return GroupNotificationRuleLimitExceeded(Nothing, True)
    End Function

	Public Shared Function GroupNotificationRuleLimitExceeded(cnn As SqlConnection) As Boolean
		Return GroupNotificationRuleLimitExceeded(cnn, False)
	End Function

	Public Shared Function GroupNotificationRuleLimitExceeded(blnNewCheck As Boolean) As Boolean
		Return GroupNotificationRuleLimitExceeded(Nothing, blnNewCheck)
	End Function

	''' <summary>
	''' A GroupNotificationRuleLimit license key removes the limit. Otherwise the table's rule count
	''' decides. When adding (blnNewCheck), one existing rule is already enough to refuse; when
	''' checking existing data, more than one is needed. With exactly one rule, a new check returns
	''' True and an existing check returns False. Errors are reported, and the function then returns
	''' the default False.
	''' </summary>
	Public Shared Function GroupNotificationRuleLimitExceeded(cnn As SqlConnection, blnNewCheck As Boolean) As Boolean
		Try
			If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GroupNotificationRuleLimit) Then Return False
			Dim objDAC As New DataAccessComponent
			Dim dtrRead As DataTableReader
			Dim intCount As Integer

			If cnn Is Nothing Then
				dtrRead = objDAC.ExecuteReader("SELECT COUNT(ID) AS RuleCount FROM tblGroupNotificationRule")
			Else
				dtrRead = objDAC.ExecuteReader(cnn, "SELECT COUNT(ID) AS RuleCount FROM tblGroupNotificationRule")
			End If
			If dtrRead.Read Then intCount = CInt(dtrRead.Item("RuleCount"))
			dtrRead.Close()

			objDAC.Dispose()
			objDAC = Nothing
			dtrRead = Nothing

			If blnNewCheck Then
				Return (intCount >= 1)
			Else
				Return (intCount > 1)
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Function

	''' <summary>
	''' Uses the component's own connection.
	''' </summary>
	Public Shared Function NotificationRuleLimitExceeded() As Boolean
		Return NotificationRuleLimitExceeded(Nothing)
	End Function

    ''' <summary>
    ''' Each query uses HAVING COUNT(ID) &gt; 1, so it returns a row only when the limit is passed,
    ''' and reading any row is the answer. Type 1 rules are counted as a whole and type 2 rules per
    ''' CategoryID; the second query runs only when the first found nothing. The same license key as
    ''' the group check lifts the limit.
    ''' </summary>
    Public Shared Function NotificationRuleLimitExceeded(cnn As SqlConnection) As Boolean
        Try
            If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GroupNotificationRuleLimit) Then Return False
            Dim objDAC As New DataAccessComponent
            Dim dtrRead As DataTableReader
            Dim blnExceeded As Boolean

            If cnn Is Nothing Then
                dtrRead = objDAC.ExecuteReader("SELECT COUNT(ID) FROM dbo.tblNotificationRule WHERE NotificationType = 1 HAVING COUNT(ID) > 1")
            Else
                dtrRead = objDAC.ExecuteReader(cnn, "SELECT COUNT(ID) FROM dbo.tblNotificationRule WHERE NotificationType = 1 HAVING COUNT(ID) > 1")
            End If
            If dtrRead.Read Then blnExceeded = True
            dtrRead.Close()

            If Not blnExceeded Then
                dtrRead = objDAC.ExecuteReader(cnn, "SELECT CategoryID, COUNT(ID) FROM dbo.tblNotificationRule WHERE NotificationType = 2 GROUP BY CategoryID HAVING COUNT(ID) > 1")
                If dtrRead.Read Then blnExceeded = True
                dtrRead.Close()
            End If

            objDAC.Dispose()
            objDAC = Nothing
            dtrRead = Nothing

            Return blnExceeded
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

#End Region

#Region "LDAP Connections"

    ''' <summary>
    ''' Uses the configured service account and decrypts its stored password on each call.
    ''' </summary>
    Public Shared Function GetLdapConnection() As LdapConnection
        Return GetLdapConnection(TELLERASettings.LDAP_LDAPDomainAndUser, TELLERA.Common.Functions.Decrypt(TELLERASettings.LDAP_LDAPPassword))
    End Function

    ''' <summary>
    ''' The connection is only configured here; nothing is sent until the caller binds.
    ''' ProtocolVersion is left at the library default when the setting is 0 or less, and every
    ''' server certificate goes through verifyServerCertificate.
    ''' </summary>
    Public Shared Function GetLdapConnection(strUserName As String, strPassword As String) As LdapConnection
        Dim connection As New LdapConnection(TELLERASettings.LDAPRoot)

        connection.Credential = New NetworkCredential(strUserName, strPassword)
        connection.AuthType = TELLERASettings.LDAP_ProtocolAuthenticationType
        connection.SessionOptions.SecureSocketLayer = TELLERASettings.LDAPUseSSL

        If TELLERASettings.LDAPProtocolVersion > 0 Then
            connection.SessionOptions.ProtocolVersion = TELLERASettings.LDAPProtocolVersion
        End If

        connection.SessionOptions.VerifyServerCertificate = New VerifyServerCertificateCallback(AddressOf verifyServerCertificate)
        Return connection
    End Function

    ''' <summary>
    ''' Without a configured file, the server certificate is accepted only if X509Chain can build a
    ''' chain for it under its default policy and the machine's stores; a missing certificate is
    ''' refused. With a file, the server's certificate must equal the one loaded from that path.
    ''' X509Certificate.Equals compares issuer and serial number.
    ''' </summary>
    Private Shared Function verifyServerCertificate(connection As LdapConnection, certificate As X509Certificate) As Boolean
        'If no certificate file was specified, the certificate must be trusted by the system.
        If String.IsNullOrEmpty(TELLERASettings.LDAPCertificatePath) Then
            If certificate Is Nothing Then Return False
            Using chnCertificate As New X509Chain()
                Return chnCertificate.Build(New X509Certificate2(certificate))
            End Using
        Else
            Dim chkCert As X509Certificate
            'Get the certificate from the file path.
            chkCert = X509Certificate.CreateFromCertFile(TELLERASettings.LDAPCertificatePath)
            ' Check to see that the certificate matches what we have in the file
            If chkCert.Equals(certificate) Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' A DataView filter that the column holds the typed text. Quotes are doubled, [ and ] are
    ''' bracketed, and a typed * or % splits the text into parts that must each appear, as a view
    ''' takes wildcards only at a pattern's ends: "Description" and "desk*2" give
    ''' "Description LIKE '%desk%' AND Description LIKE '%2%'".
    ''' </summary>
    Public Shared Function LikeFilter(ByVal strColumn As String, ByVal strText As String) As String
        Return strColumn & " LIKE '%" & System.Text.RegularExpressions.Regex.Replace(strText, "[\[\]]", "[$0]").Replace("'", "''").Replace("*", "%").Replace("%", "%' AND " & strColumn & " LIKE '%") & "%'"
    End Function

    ''' <summary>
    ''' Replaces each of * ( ) / \ with a backslash and its two hex digits, so these characters are
    ''' read as literals inside the filter. Other characters pass unchanged, and each input
    ''' character is handled once, so the added backslashes are not escaped again. Example: "a*(b)"
    ''' becomes "a\2a\28b\29".
    ''' </summary>
    Public Shared Function EscapeLdapSearchFilter(ByVal searchFilter As String) As String
        Dim escape As New StringBuilder()

        For Each current As Char In searchFilter
            Select Case current
                Case "*"c
                    escape.Append("\2a")
                    Continue For
                Case "("c
                    escape.Append("\28")
                    Continue For
                Case ")"c
                    escape.Append("\29")
                    Continue For
                Case "/"c
                    escape.Append("\2f")
                    Continue For
                Case "\"c
                    escape.Append("\5c")
                    Continue For
                Case Else
                    escape.Append(current)
                    Continue For
            End Select
        Next

        Return escape.ToString()
    End Function

    ''' <summary>
    ''' Writes each byte as two uppercase hex digits after the literal text \\ (Visual Basic does
    ''' not treat backslash as an escape character in strings). So the bytes &amp;H0A and &amp;HFF
    ''' become "\\0A\\FF".
    ''' </summary>
    Public Shared Function BuildOctetString(bytes As Byte()) As String
        Dim escape As New StringBuilder()

        For i As Integer = 0 To bytes.Length - 1
            escape.AppendFormat("\\{0}", bytes(i).ToString("X2"))
        Next

        Return escape.ToString()
    End Function

    ''' <summary>
    ''' Strings and Uris are returned as text; anything else is taken as a byte array and decoded as
    ''' UTF-8. A Nothing value reaches GetString as a null array, whose ArgumentNullException is an
    ''' ArgumentException, so the function returns an empty string.
    ''' </summary>
    Public Shared Function GetAttributeValue(o As Object) As String
        If TypeOf o Is String OrElse TypeOf o Is Uri Then
            Return o.ToString()
        End If

        Try
            Return ConvertByteToString(DirectCast(o, Byte()))
        Catch ex As ArgumentException
            Return String.Empty
        End Try
    End Function

    Private Shared Function ConvertByteToString(bytes As Byte()) As String
        Return (New UTF8Encoding()).GetString(bytes)
    End Function

#End Region

#Region "LDAP - Translate AD data..."

	''' <summary>
	''' Searches without showing a message box on failure.
	''' </summary>
	Public Shared Function LDAPGroups(strSearch As String) As DataView
		Return LDAPGroups(strSearch, False)
	End Function

	''' <summary>
	''' Lists directory groups as rows of Description, LDAPID (a GUID as text) and Selected (always
	''' 0), sorted by Description and read-only. Nothing is queried when LDAP is used neither for
	''' authentication nor for template assignment, or when an earlier failure set
	''' LDAPNotConnecting; the view is then empty. strSearch fills the {0} placeholder of
	''' LDAPGroupQuery.
	''' </summary>
	Public Shared Function LDAPGroups(strSearch As String, blnShowError As Boolean) As DataView
        Dim dtbLDAPGroups As New DataTable("Data")
        Dim drwEntry As DataRow
        Dim dvwLDAPGroups As New DataView

        dtbLDAPGroups.Columns.Add("Description", System.Type.GetType("System.String"))
        dtbLDAPGroups.Columns.Add("LDAPID", System.Type.GetType("System.String"))
        dtbLDAPGroups.Columns.Add("Selected", System.Type.GetType("System.Int32"))

		' Attempting to get LDAP groups when configured for only direct authentication.  Groups have no meaning (or no guarantees thereof), and connecting takes longer.
		If Not TELLERASettings.LDAP_Authenticate AndAlso Not TELLERASettings.LDAP_UseForTemplateAssignment Then
			dvwLDAPGroups.Table = dtbLDAPGroups
			dvwLDAPGroups.RowFilter = "LDAPID IS NOT NULL AND LDAPID <> ''"
			dvwLDAPGroups.Sort = "Description"
			dvwLDAPGroups.AllowNew = False
			dvwLDAPGroups.AllowDelete = False
			Return dvwLDAPGroups
		End If

		If Not TELLERASettings.LDAPNotConnecting Then
			Try
				' Two query routes: the protocol-level LdapConnection when
				' LDAPUseAdvancedCommOptions is set, otherwise DirectorySearcher over a
				' DirectoryEntry.
				If TELLERASettings.LDAPUseAdvancedCommOptions Then
					Using connection As LdapConnection = GetLdapConnection()
					' On this route strSearch goes into the filter as given, while the
					' DirectorySearcher route adds a leading *.
					Dim groupFilter As String = String.Format(TELLERASettings.LDAPGroupQuery, strSearch)
					Dim request As New SearchRequest(TELLERASettings.LDAPProtocolSearchRoot, groupFilter, System.DirectoryServices.Protocols.SearchScope.Subtree, TELLERASettings.LDAPCN, TELLERASettings.LDAPOBJECTGUID)
					' Bind authenticates with the credentials set by GetLdapConnection and throws
					' on failure; the outer Catch turns that failure into LDAPNotConnecting.
					connection.Bind()
					Dim response As SearchResponse = DirectCast(connection.SendRequest(request), SearchResponse)
					Dim attributes As SearchResultAttributeCollection
					For Each entry As SearchResultEntry In response.Entries
						attributes = entry.Attributes
						Try
							drwEntry = dtbLDAPGroups.NewRow
							For Each groupAttribute As DirectoryAttribute In attributes.Values
								For Each o As Object In groupAttribute
									' Attribute names are compared without regard to case, so a
									' server returning "CN" still matches a setting of "cn". An
									' entry lacking the GUID attribute leaves LDAPID empty, and
									' the view's RowFilter later hides it.
									If groupAttribute.Name.ToLower() = TELLERASettings.LDAPCN.ToLower() Then
										drwEntry(0) = GetAttributeValue(o)
									ElseIf groupAttribute.Name.ToLower() = TELLERASettings.LDAPOBJECTGUID.ToLower() Then
										' A GUID value that is not exactly 16 bytes becomes
										' Guid.Empty through BytesToGUID instead of failing.
										drwEntry(1) = BytesToGUID(DirectCast(o, Byte()))
									End If
								Next
							Next
							drwEntry(2) = 0
							dtbLDAPGroups.Rows.Add(drwEntry)
						Catch exEntry As Exception
							' Ignore entries that we cannot interpret. For example, the access control
							' entries for DS_Replication_Get_Changes and for
							' DS_Replication_Get_Changes_All do not store LDAPCN names but extended rights. 
						End Try
					Next
					End Using
				Else
					Dim rootEntry As DirectoryEntry
					Dim searcher As DirectorySearcher

					If TELLERASettings.LDAPUseAD Then
						' Use the AD Object Model to retrieve groups
						Dim groupsEntry As DirectoryEntry

						' With no root configured, or the literal rootdse, the default naming
						' context read from rootdse becomes the search base. The AD branch binds
						' with the current Windows credentials, unlike the non-AD branch, which
						' uses the stored service account.
						If TELLERASettings.LDAPRoot = String.Empty OrElse TELLERASettings.LDAPRoot = "LDAP://rootdse" Then
							rootEntry = New DirectoryEntry("LDAP://rootdse")
							Dim strDefaultNamingContext As String = rootEntry.Properties("defaultNamingContext")(0).ToString()
							rootEntry.Dispose()

							groupsEntry = New DirectoryEntry("LDAP://" & strDefaultNamingContext)
						Else
							groupsEntry = New DirectoryEntry(TELLERASettings.LDAPRoot)
						End If

						searcher = New DirectorySearcher(groupsEntry)
					Else
						rootEntry = New DirectoryEntry(TELLERASettings.LDAPRoot, TELLERASettings.LDAP_LDAPDomainAndUser, TELLERA.Common.Functions.Decrypt(TELLERASettings.LDAP_LDAPPassword), TELLERASettings.LDAP_AuthenticationType)
						searcher = New DirectorySearcher(rootEntry)
					End If

					Dim properties As ResultPropertyCollection

					' A non-empty search text gets a leading *, so "sales" becomes "*sales" before
					' it is placed in LDAPGroupQuery.
					If strSearch <> String.Empty Then
						strSearch = "*" & strSearch
					End If

					' The filter is formatted with the invariant culture, so the user's culture
					' settings do not alter the text substituted into the query.
					searcher.Filter = String.Format(CultureInfo.InvariantCulture, TELLERASettings.LDAPGroupQuery, strSearch)

					searcher.PropertiesToLoad.Add(TELLERASettings.LDAPCN)
					searcher.PropertiesToLoad.Add(TELLERASettings.LDAPOBJECTGUID)
					Dim results As SearchResultCollection = searcher.FindAll()
					For Each result As SearchResult In results
						properties = result.Properties
						Try
							drwEntry = dtbLDAPGroups.NewRow
							drwEntry(0) = properties(TELLERASettings.LDAPCN)(0)

							If TELLERASettings.LDAPUseAD Then
								' Only the AD route reads a real GUID. Other directories get a
								' GUID derived from the group name by GetGUIDFromGroupName, so the
								' same name always yields the same ID.
								drwEntry(1) = BytesToGUID(DirectCast(properties(TELLERASettings.LDAPOBJECTGUID)(0), Byte()))
							Else
								drwEntry(1) = GetGUIDFromGroupName(CStr(properties(TELLERASettings.LDAPCN)(0)))
							End If

							drwEntry(2) = 0
							dtbLDAPGroups.Rows.Add(drwEntry)
						Catch e As Exception
							' Ignore entries that we cannot interpret. For example, the access control
							' entries for DS_Replication_Get_Changes and for
							' DS_Replication_Get_Changes_All do not store LDAPCN names but extended rights. 
						End Try
					Next
					' Disposing SearchRoot releases the entry the searcher was created over, which
					' is not disposed anywhere else on this route.
					results.Dispose()
					searcher.SearchRoot.Dispose()
					searcher.Dispose()
				End If
			Catch ex As Exception
				ErrorHandler(ex, blnShowError)
				' Once set, LDAPNotConnecting makes this function and LDAPGroupsForUser skip the
				' directory and return empty views until something resets it.
				TELLERASettings.LDAPNotConnecting = True
			End Try
		End If

		' The RowFilter hides rows without an LDAPID, so entries whose GUID could not be read do
		' not appear.
		dvwLDAPGroups.Table = dtbLDAPGroups
		dvwLDAPGroups.RowFilter = "LDAPID IS NOT NULL AND LDAPID <> ''"
		dvwLDAPGroups.Sort = "Description"
		dvwLDAPGroups.AllowNew = False
		dvwLDAPGroups.AllowDelete = False

		Return dvwLDAPGroups
	End Function

	''' <summary>
	''' Returns the names of the groups a user is a direct member of, read from the user's memberOf
	''' values. They come back in a single Description column, sorted and read-only, with no row
	''' filter. A domain prefix is removed from the name first, and the name is escaped with
	''' EscapeLdapSearchFilter before it fills LDAPProtocolUserSearchFilter.
	''' </summary>
	Public Overloads Shared Function LDAPGroupsForUser(strSearch As String, blnShowError As Boolean, UserName As String) As DataView
		Dim dtbLDAPGroups As New DataTable("Data")
		Dim drwEntry As DataRow
		Dim dvwLDAPGroups As New DataView

		dtbLDAPGroups.Columns.Add("Description", System.Type.GetType("System.String"))

        If TELLERASettings.LDAP_Authenticate OrElse TELLERASettings.LDAP_UseForTemplateAssignment Then
            If Not TELLERASettings.LDAPNotConnecting Then
                Try
                    If Not TELLERASettings.LDAPUseAdvancedCommOptions Then
                        If Not String.IsNullOrEmpty(UserName) Then
                            ' Use the AD Object Model to retrieve groups

                            Dim rootEntry As DirectoryEntry
                            Dim userEntry As DirectoryEntry
                            Dim searcher As DirectorySearcher
                            If TELLERASettings.LDAPUseAD Then
                                If TELLERASettings.LDAPRoot = String.Empty OrElse TELLERASettings.LDAPRoot = "LDAP://rootdse" Then
                                    rootEntry = New DirectoryEntry("LDAP://rootdse")
                                    Dim strDefaultNamingContext As String = rootEntry.Properties("defaultNamingContext")(0).ToString()
                                    rootEntry.Dispose()

                                    userEntry = New DirectoryEntry("LDAP://" & strDefaultNamingContext)
                                Else
                                    Dim strLDAPRoot As String = TELLERASettings.LDAPRoot
                                    If Not strLDAPRoot.Contains("LDAP://") Then strLDAPRoot = "LDAP://" & TELLERASettings.LDAPRoot
                                    userEntry = New DirectoryEntry(strLDAPRoot)
                                End If
                                searcher = New DirectorySearcher(userEntry)

                            Else
                                rootEntry = New DirectoryEntry(TELLERASettings.LDAPRoot, TELLERASettings.LDAP_LDAPDomainAndUser, TELLERA.Common.Functions.Decrypt(TELLERASettings.LDAP_LDAPPassword), TELLERASettings.LDAP_AuthenticationType)
                                searcher = New DirectorySearcher(rootEntry)
                            End If

                            Dim properties As ResultPropertyCollection
                            Dim lGroup As Integer

                            If strSearch <> String.Empty Then
                                strSearch = "*" & strSearch
                            End If

                            ' Strips a DOMAIN\ prefix, so "CORP\jsmith" becomes "jsmith"; a name
                            ' ending in \ is kept whole.
                            If UserName.Contains("\") AndAlso Not UserName.EndsWith("\") Then
                                UserName = UserName.Substring(UserName.IndexOf("\") + 1)
                            End If

                            If UserName <> String.Empty Then
                                Dim filter As String = String.Format(TELLERASettings.LDAPProtocolUserSearchFilter, EscapeLdapSearchFilter(UserName))
                                searcher.Filter = String.Format(CultureInfo.InvariantCulture, filter, strSearch)

                                searcher.PropertiesToLoad.Add(TELLERASettings.LDAPCN)
                                searcher.PropertiesToLoad.Add(TELLERASettings.LDAPOBJECTGUID)
                                searcher.PropertiesToLoad.Add("memberOf")

                                Dim results As SearchResultCollection = searcher.FindAll()
                                For Each result As SearchResult In results
                                    properties = result.Properties
                                    Try
                                        lGroup = 0

                                        ' Errors while reading one result's groups are swallowed
                                        ' by the empty Catch, so the remaining results are still
                                        ' read; rows added before the error stay in the table.
                                        Do Until lGroup >= properties("memberOf").Count
                                            drwEntry = dtbLDAPGroups.NewRow
                                            Dim user As String = properties("memberOf")(lGroup).ToString()
                                            ' Takes the text from the fourth character up to the
                                            ' first comma of the distinguished name, so "CN=Sales
                                            ' Team,OU=Groups,DC=example,DC=com" yields "Sales
                                            ' Team". A value without a comma makes Substring
                                            ' throw, which the surrounding Catch absorbs.
                                            drwEntry(0) = user.Substring(3, user.IndexOf(",") - 3)
                                            dtbLDAPGroups.Rows.Add(drwEntry)
                                            lGroup = lGroup + 1
                                        Loop
                                    Catch
                                    End Try
                                Next
                                results.Dispose()
                            End If
                            searcher.SearchRoot.Dispose()
                            searcher.Dispose()
                        End If
					Else ' Use the LdapConnection object to retrieve groups
						If Not String.IsNullOrEmpty(UserName) Then
							Using connection As LdapConnection = GetLdapConnection()
							Dim userFilter As String = String.Format(TELLERASettings.LDAPProtocolUserSearchFilter, EscapeLdapSearchFilter(UserName))
							' Requests CN, objectGUID and memberOf, but only memberOf values
							' become rows.
							Dim request As New SearchRequest(TELLERASettings.LDAPProtocolSearchRoot, userFilter, System.DirectoryServices.Protocols.SearchScope.Subtree, TELLERASettings.LDAPCN, TELLERASettings.LDAPOBJECTGUID, "memberOf")
							connection.Bind()
							Dim response As SearchResponse = DirectCast(connection.SendRequest(request), SearchResponse)
							Dim attributes As SearchResultAttributeCollection

							For Each entry As SearchResultEntry In response.Entries
								attributes = entry.Attributes
								Try
									drwEntry = dtbLDAPGroups.NewRow
									For Each groupAttribute As DirectoryAttribute In attributes.Values
										For Each o As Object In groupAttribute
											' Each memberOf value is parsed the same way as on the
											' DirectorySearcher route. The row created before the
											' attribute loop is replaced for every value and is
											' never added itself.
											If groupAttribute.Name = "memberOf" Then
												Dim user As String = GetAttributeValue(o)
												drwEntry = dtbLDAPGroups.NewRow
												drwEntry(0) = user.Substring(3, user.IndexOf(",") - 3)
												dtbLDAPGroups.Rows.Add(drwEntry)
											End If
										Next
									Next
								Catch exEntry As Exception
									' Ignore entries that we cannot interpret. For example, the access control
									' entries for DS_Replication_Get_Changes and for
									' DS_Replication_Get_Changes_All do not store LDAPCN names but extended rights. 
								End Try
							Next
							End Using
						End If
					End If
				Catch ex As Exception
                    ' Unlike LDAPGroups, a failure here always shows a message box saying the
                    ' template list may be incomplete, then logs the error without a second box.
                    MessageBox.Show("The list of web process templates is not complete because the system was unable to connect to LDAP. You can still complete your reservation by selecting one of the available web process templates." & vbCrLf & _
                                    "Please contact your system administrator and provide the error message below." & vbCrLf & vbCrLf & _
                                    ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
					ErrorHandler(ex, False)
					TELLERASettings.LDAPNotConnecting = True
                End Try
            End If
        End If

		dvwLDAPGroups.Table = dtbLDAPGroups
		dvwLDAPGroups.Sort = "Description"
		dvwLDAPGroups.AllowNew = False
		dvwLDAPGroups.AllowDelete = False

		Return dvwLDAPGroups
	End Function

	''' <summary>
	''' Only a 16-byte array is turned into a GUID; any other length, such as a malformed
	''' objectGUID, gives Guid.Empty.
	''' </summary>
	Public Shared Function BytesToGUID(bytSearch As Byte()) As Guid
		If bytSearch.Length <> 16 Then Return Guid.Empty
		Return New Guid(bytSearch)
	End Function

    ''' <summary>
    ''' Gives directories without objectGUID a stable ID for each group name. The SHA-1 hash of the
    ''' name is cut to its first 16 bytes and used as a GUID, so equal names always map to the same
    ''' value.
    ''' </summary>
    Private Shared Function GetGUIDFromGroupName(strGroupName As String) As Guid
        ' The group name is hashed as UTF8 so that ASCII and non-ASCII names are handled alike.
        Dim bytes() As Byte = Encoding.UTF8.GetBytes(strGroupName)

        Dim hasher As SHA1Managed = New SHA1Managed()
        Dim hash() As Byte = hasher.ComputeHash(bytes)

        '16 bytes required for a GUID. Hash is 20 bytes long.
        Dim shortHash(15) As Byte

        For index As Integer = 0 To 15
            shortHash(index) = hash(index)
        Next

        Return New Guid(shortHash)
    End Function
#End Region

	''' <summary>
	''' Stored files arrive as Base64 text when data goes through the app facade, and as byte arrays
	''' otherwise. On the facade path, a value that CStr or FromBase64String cannot handle, such as
	''' a byte array, falls back to a direct cast, so either form works.
	''' </summary>
	Public Shared Function GetStoredFile(storedFile As Object) As Byte()
		If DataAccessComponent.UseAppFacadeUrl Then
			Try
				Return Convert.FromBase64String(CStr(storedFile))
			Catch ex As Exception
				Return DirectCast(storedFile, Byte())
			End Try
		End If

		Return DirectCast(storedFile, Byte())
	End Function

	''' <summary>
	''' On the app facade path, an empty string means no file. Otherwise Nz maps DBNull and Nothing
	''' to Nothing, and either counts as no file.
	''' </summary>
	Public Shared Function FileIsNothing(file As Object) As Boolean
		If DataAccessComponent.UseAppFacadeUrl Then
			Return (file.ToString = String.Empty)
		End If

		Return (Nz(file, Nothing) Is Nothing)
	End Function

End Class
