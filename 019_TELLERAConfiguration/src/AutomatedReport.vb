' Holds one automated report schedule and moves it to and from the database through the stored
' procedure tellera_CFG_AutomatedReport_Edit. The same procedure is called in view, add, update
' and delete modes, chosen by the @EditType parameter. Load fills the properties and the Columns
' schema. Validated checks fields against that schema, so Load normally runs before Save. Save
' validates, clears the schedule and reporting-period values that don't apply to the chosen
' options, writes the record, and only then writes the recipient list with the record's ID.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

Public Class AutomatedReport
    Inherits TELLERAObject

    ''' <summary>
    ''' Shared by Load, Save and Delete. Each of them creates a fresh component, disposes it and
    ''' sets it back to Nothing before returning, so it holds nothing between calls.
    ''' </summary>
    Private dac As DataAccessComponent
    Private _Description As String
    Private _MemorizedReportID As Integer
    Private _ReportID As Integer
    Private _LastExecution As Date
    ''' <summary>
    ''' Chooses which schedule fields matter. ClearUnselectedFrequencyValues resets the fields that
    ''' belong to the other frequency types before each save.
    ''' </summary>
    Private _FrequencyType As ExecutionFrequency
    Private _ExecutionTime As Date
    Private _TimeZoneID As Integer
    Private _WeekdaysOnly As Boolean
    ''' <summary>
    ''' Part of the weekly schedule. It is reset to 1 when the frequency is not Weekly.
    ''' </summary>
    Private _WeekNumber As Integer
    Private _Sunday As Boolean
    Private _Monday As Boolean
    Private _Tuesday As Boolean
    Private _Wednesday As Boolean
    Private _Thursday As Boolean
    Private _Friday As Boolean
    Private _Saturday As Boolean
    ''' <summary>
    ''' Together with _DayOfMonth, it makes up the monthly schedule. True is the default both in the
    ''' constructor and when monthly values are cleared.
    ''' </summary>
    Private _LastDayOfMonth As Boolean
    Private _DayOfMonth As Integer
    ''' <summary>
    ''' Rows expose an "EmailAddress" column. Validated requires at least one row with no
    ''' case-insensitive duplicates, and SaveEmailAddresses serialises these rows.
    ''' </summary>
    Private _EmailAddresses As DataView
    Private _EmailSubjectLine As String
    Private _EmailFrom As String
    Private _ReportingPeriod As Integer
    ''' <summary>
    ''' Only kept when ReportingPeriod is 10 or 11. For any other period it is forced to 1 on save.
    ''' </summary>
    Private _ReportingPeriodDays As Integer
    Private _IncludeReportDate As Boolean
    Private _QueryBuilderID As Integer

#Region "Properties"
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
        End Set
    End Property

    Public Property MemorizedReportID() As Integer
        Get
            Return _MemorizedReportID
        End Get
        Set(value As Integer)
            _MemorizedReportID = value
        End Set
    End Property

    Public Property ReportID() As Integer
        Get
            Return _ReportID
        End Get
        Set(value As Integer)
            _ReportID = value
        End Set
    End Property

    Public Property LastExecution() As Date
        Get
            Return _LastExecution
        End Get
        Set(value As Date)
            _LastExecution = value
        End Set
    End Property

    Public Property FrequencyType() As ExecutionFrequency
        Get
            Return _FrequencyType
        End Get
        Set(value As ExecutionFrequency)
            _FrequencyType = value
        End Set
    End Property

    Public Property ExecutionTime() As Date
        Get
            Return _ExecutionTime
        End Get
        Set(value As Date)
            _ExecutionTime = value
        End Set
    End Property

    Public Property TimeZoneID() As Integer
        Get
            Return _TimeZoneID
        End Get
        Set(value As Integer)
            _TimeZoneID = value
        End Set
    End Property

    Public Property WeekdaysOnly() As Boolean
        Get
            Return _WeekdaysOnly
        End Get
        Set(value As Boolean)
            _WeekdaysOnly = value
        End Set
    End Property

    Public Property WeekNumber() As Integer
        Get
            Return _WeekNumber
        End Get
        Set(value As Integer)
            _WeekNumber = value
        End Set
    End Property

    ''' <summary>
    ''' The seven day flags, Sunday through Saturday, form the weekly schedule. At least one must be
    ''' True when FrequencyType is Weekly, or validation fails.
    ''' </summary>
    Public Property Sunday() As Boolean
        Get
            Return _Sunday
        End Get
        Set(value As Boolean)
            _Sunday = value
        End Set
    End Property

    Public Property Monday() As Boolean
        Get
            Return _Monday
        End Get
        Set(value As Boolean)
            _Monday = value
        End Set
    End Property

    Public Property Tuesday() As Boolean
        Get
            Return _Tuesday
        End Get
        Set(value As Boolean)
            _Tuesday = value
        End Set
    End Property

    Public Property Wednesday() As Boolean
        Get
            Return _Wednesday
        End Get
        Set(value As Boolean)
            _Wednesday = value
        End Set
    End Property

    Public Property Thursday() As Boolean
        Get
            Return _Thursday
        End Get
        Set(value As Boolean)
            _Thursday = value
        End Set
    End Property

    Public Property Friday() As Boolean
        Get
            Return _Friday
        End Get
        Set(value As Boolean)
            _Friday = value
        End Set
    End Property

    Public Property Saturday() As Boolean
        Get
            Return _Saturday
        End Get
        Set(value As Boolean)
            _Saturday = value
        End Set
    End Property

    Public Property LastDayOfMonth() As Boolean
        Get
            Return _LastDayOfMonth
        End Get
        Set(value As Boolean)
            _LastDayOfMonth = value
        End Set
    End Property

    Public Property DayOfMonth() As Integer
        Get
            Return _DayOfMonth
        End Get
        Set(value As Integer)
            _DayOfMonth = value
        End Set
    End Property

    ''' <summary>
    ''' Must be assigned before Validated or Save is called, because both iterate it. Load assigns
    ''' it from the list for the loaded ID.
    ''' </summary>
    Public Property EmailAddresses() As DataView
        Get
            Return _EmailAddresses
        End Get
        Set(value As DataView)
            _EmailAddresses = value
        End Set
    End Property

    Public Property EmailSubjectLine() As String
        Get
            Return _EmailSubjectLine
        End Get
        Set(value As String)
            _EmailSubjectLine = value
        End Set
    End Property

    Public Property EmailFrom() As String
        Get
            Return _EmailFrom
        End Get
        Set(value As String)
            _EmailFrom = value
        End Set
    End Property

    Public Property ReportingPeriod() As Integer
        Get
            Return _ReportingPeriod
        End Get
        Set(value As Integer)
            _ReportingPeriod = value
        End Set
    End Property

    Public Property ReportingPeriodDays() As Integer
        Get
            Return _ReportingPeriodDays
        End Get
        Set(value As Integer)
            _ReportingPeriodDays = value
        End Set
    End Property

    Public Property IncludeReportDate() As Boolean
        Get
            Return _IncludeReportDate
        End Get
        Set(value As Boolean)
            _IncludeReportDate = value
        End Set
    End Property

    Public Property QueryBuilderID() As Integer
        Get
            Return _QueryBuilderID
        End Get
        Set(value As Integer)
            _QueryBuilderID = value
        End Set
    End Property
#End Region

#Region "Constructor"
    ' Create a new instance of the Automated Report object. 
    Public Sub New()
        ' Call the base constructor passing in the name of this object.
        MyBase.New("Automated Report", "tellera_CFG_AutomatedReport_Edit")
        ' New reports start active. LastDayOfMonth defaults to True so that a monthly schedule has
        ' a defined day before the user picks one.
        MyBase.Active = True

        LastDayOfMonth = True
    End Sub

    Public Sub New(intReportSetupID As Integer)
        ' Runs the parameterless constructor first, so the base name, procedure, Active and
        ' LastDayOfMonth defaults are all set before the saved report link is recorded.
        MyClass.New()
        ' The value is stored as MemorizedReportID. The duplicate check in Validated matches that
        ' column against IDs in tblReportSetup.
        MemorizedReportID = intReportSetupID
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Reads one record in view mode. If the reader returns no row, every property keeps its
    ''' previous value. The email list is still fetched for whatever ID the object already holds.
    ''' </summary>
    Public Overrides Sub Load(intAutomatedReportID As Integer)
        ' Populate the object given the values returned from the call to the 
        ' stored procedure used to support editing an automated report.
        dac = New DataAccessComponent
        Dim cmd As SqlParameterCollection = dac.ParameterCollection()
        Dim rst As DataTableReader

        ' Add @EditType parameter used for VIEW = 0
        cmd.Add("@EditType", SqlDbType.Int).Value = EditType.View
        ' Add @ID parameter
        cmd.Add("@ID", SqlDbType.Int).Value = intAutomatedReportID
        ' Create the reader object
        rst = dac.ExecuteReader(StoredProcedure, cmd)
        ' Retrieve basic table information for use with controls
        Columns = dac.GetSchemaTable(StoredProcedure, cmd)

        ' Only the first row is read. Columns that aren't wrapped in Nz are converted directly, so
        ' those database values are expected to be non-null.
        If rst.Read Then
            ' Populate individual class members with values obtained from the recordset
            ID = rst.Item("ID")
            Description = rst.Item("Description")
            MemorizedReportID = rst.Item("MemorizedReportID")
            DateAdded = rst.Item("DateAdded")
            AddedBy = rst.Item("AddedBy")
            DateChanged = rst.Item("DateChanged")
            ChangedBy = rst.Item("ChangedBy")
            Active = rst.Item("Active")
            ChangeCounter = rst.Item("ChangeCounter")
            ReportID = rst.Item("ReportID")
            FrequencyType = rst.Item("FrequencyType")
            ExecutionTime = rst.Item("ExecutionTime")
            TimeZoneID = rst.Item("TimeZoneID")
            WeekdaysOnly = rst.Item("WeekdaysOnly")
            WeekNumber = rst.Item("WeekNumber")
            Sunday = rst.Item("Sunday")
            Monday = rst.Item("Monday")
            Tuesday = rst.Item("Tuesday")
            Wednesday = rst.Item("Wednesday")
            Thursday = rst.Item("Thursday")
            Friday = rst.Item("Friday")
            Saturday = rst.Item("Saturday")
            LastDayOfMonth = rst.Item("LastDayOfMonth")
            DayOfMonth = rst.Item("DayOfMonth")
            EmailSubjectLine = Functions.Nz(rst.Item("EmailSubjectLine"), String.Empty)
            EmailFrom = Functions.Nz(rst.Item("EmailFrom"), String.Empty)
            ReportingPeriod = rst.Item("ReportingPeriod")
            ReportingPeriodDays = rst.Item("ReportingPeriodDays")
            IncludeReportDate = rst.Item("IncludeReportDate")
            ' A null LastExecution is passed to Nz with Nothing as the fallback. Nothing assigned
            ' to a Date holds the default date value.
            LastExecution = Functions.Nz(rst.Item("LastExecution"), Nothing)
            QueryBuilderID = rst.Item("QueryBuilderID")
        End If

        ' Close the Data Reader object to release the connection for other objects use.
        rst.Close()

        ' Called after the reader is closed, and after ID has been set from the row, so the list
        ' belongs to this record.
        EmailAddresses = List.AutomatedReportEmailAddresses(ID)

        ' Dispose of the Data Access Component object
        dac.Dispose()

        ' Clear the references to these objects (so they can be properly "picked up" later
        dac = Nothing
        cmd = Nothing
    End Sub

    ''' <summary>
    ''' Returns True on success. It returns False (Nothing for a Boolean) when validation fails;
    ''' Validated has already shown the errors by then. It throws when the procedure reports no
    ''' success.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        ' Saves the automated report after validating it.
        dac = New DataAccessComponent(True)
        Dim cmd As SqlParameterCollection = dac.ParameterCollection()
        Dim rst As DataTableReader
        Dim intEditType As Integer
        Dim intSuccess As Integer

        ' Validation runs on the values as entered, before any clearing. The connection flag is
        ' turned off and the component disposed on this early exit as well as on the normal path.
        If Not Validated() Then
            DataAccessComponent.PersistConnection = False
            dac.Dispose()
            dac = Nothing
            Return Nothing
        End If

        ' Clear values not used for the selected frequency type
        ClearUnselectedFrequencyValues()
        ' Clear values not used for the selected reporting period
        ClearUnselectedReportingPeriodValues()

        ' Determine whether this is an ADD or UPDATE operation
        If ID = 0 Then
            intEditType = EditType.Add
        Else
            intEditType = EditType.Update
        End If

        ' Add the common parameters needed to support both the ADD and UPDATE operations
        cmd.Add("@EditType", SqlDbType.Int).Value = intEditType
        cmd.Add("@ID", SqlDbType.Int).Value = ID
        cmd.Add("@Description", SqlDbType.NVarChar).Value = Description
        cmd.Add("@MemorizedReportID", SqlDbType.Int).Value = MemorizedReportID

        cmd.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
        cmd.Add("@Active", SqlDbType.Bit).Value = Active
        ' Sent so the procedure can compare it with the stored counter. On an update, a zero
        ' Success result is reported below as another user's change.
        cmd.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

        cmd.Add("@FrequencyType", SqlDbType.Int).Value = FrequencyType
        cmd.Add("@ExecutionTime", SqlDbType.DateTime).Value = ExecutionTime
        cmd.Add("@TimeZoneID", SqlDbType.Int).Value = TimeZoneID
        cmd.Add("@WeekdaysOnly", SqlDbType.Bit).Value = WeekdaysOnly
        cmd.Add("@WeekNumber", SqlDbType.Int).Value = WeekNumber
        cmd.Add("@Sunday", SqlDbType.Bit).Value = Sunday
        cmd.Add("@Monday", SqlDbType.Bit).Value = Monday
        cmd.Add("@Tuesday", SqlDbType.Bit).Value = Tuesday
        cmd.Add("@Wednesday", SqlDbType.Bit).Value = Wednesday
        cmd.Add("@Thursday", SqlDbType.Bit).Value = Thursday
        cmd.Add("@Friday", SqlDbType.Bit).Value = Friday
        cmd.Add("@Saturday", SqlDbType.Bit).Value = Saturday
        cmd.Add("@LastDayOfMonth", SqlDbType.Bit).Value = LastDayOfMonth
        cmd.Add("@DayOfMonth", SqlDbType.Int).Value = DayOfMonth

        cmd.Add("@EmailSubjectLine", SqlDbType.NVarChar).Value = EmailSubjectLine
        cmd.Add("@EmailFrom", SqlDbType.NVarChar).Value = EmailFrom
        cmd.Add("@ReportingPeriod", SqlDbType.Int).Value = ReportingPeriod
        cmd.Add("@ReportingPeriodDays", SqlDbType.Int).Value = ReportingPeriodDays
        cmd.Add("@IncludeReportDate", SqlDbType.Bit).Value = IncludeReportDate

        cmd.Add("@QueryBuilderID", SqlDbType.Int).Value = QueryBuilderID
        ' The same reader call serves both modes. An add returns a "NextCounter" column, and an
        ' update returns a "Success" column.
        rst = dac.ExecuteReader(StoredProcedure, cmd)

        If intEditType = EditType.Add Then
            ' If this was an add operation then get the next counter to be used for this object's primary key from the sproc
            If rst.Read Then
                ' Example: a new report gets NextCounter 57. ID becomes 57, intSuccess becomes 1,
                ' and SaveEmailAddresses then writes the recipients under AutomatedReportID 57. If
                ' the reader returns no row, intSuccess stays 0.
                ID = rst("NextCounter")
                rst.Close()

                intSuccess = IIf(ID > 0, 1, 0)
            End If
        Else
            If rst.Read Then
                intSuccess = rst("Success")
                rst.Close()
            End If
        End If

        If intSuccess <> 0 Then
            ' Must follow the ID assignment above, because the recipient list is keyed by ID. For
            ' an add it would otherwise be written under 0.
            SaveEmailAddresses()
        End If

        DataAccessComponent.PersistConnection = False

        ' Dispose of the Data Access Component object
        dac.Dispose()

        ' Clear the references to these objects (so they can be properly "picked up" later
        dac = Nothing
        cmd = Nothing
        rst = Nothing

        If (intSuccess = 0) Then
            ' Marks the object before throwing so callers can tell the in-memory state was not
            ' persisted.
            Invalid = True
            Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Asks the user for confirmation first. If the user declines, nothing is executed and the
    ''' function returns its default False.
    ''' </summary>
    Public Overrides Function Delete(intAutomatedReportID As Integer) As Boolean
        Dim cmd As SqlParameterCollection
        Dim intRowsAffected As Integer
        dac = New DataAccessComponent
        cmd = dac.ParameterCollection

        ' Set before the confirmation and cleared on both branches once the outcome is known.
        DataAccessComponent.PersistConnection = True

        ' Ask the user if they really want to delete the configuration.
        If Messages.VerifyDelete(Name) Then
            ' Add @EditType parameter used for DELETE = 3
            cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            ' Add @ID parameter
            cmd.Add("@ID", SqlDbType.Int).Value = intAutomatedReportID

            intRowsAffected = dac.Execute(StoredProcedure, cmd)
            DataAccessComponent.PersistConnection = False
            dac.Dispose()
            dac = Nothing

            ' Zero affected rows means the record was not found or not removed. This is reported
            ' as an exception rather than a False return.
            If intRowsAffected = 0 Then
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            End If

            Return True
        Else
            DataAccessComponent.PersistConnection = False
            ' Dispose of the Data Access Component object
            dac.Dispose()

            ' Destroy the references to these objects (so they can be disposed)
            dac = Nothing
            cmd = Nothing
        End If
    End Function

    ''' <summary>
    ''' Loops over the rows of Columns, the schema Load obtained from the procedure, and validates
    ''' each recognised column name. Nullability and length limits therefore come from the database.
    ''' It returns True only when ErrorList is empty; otherwise it shows the list and returns False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        ' Validate the fields belonging to this object.

        ' Call the base object's Validated() method to validate "common" fields such as Name and Description.
        MyBase.Validated()

        ' Validate this object's fields based upon the company's business rules

        For Each cmp_Row As DataRow In Columns.Rows
            Select Case cmp_Row.Item("ColumnName").ToString
                Case "Description"
                    ' "Required" is derived from the schema: a column with AllowDBNull False must
                    ' be filled. ColumnSize caps the text length.
                    Functions.ValidateFieldString(Description, "Description", Not CBool(cmp_Row.Item("AllowDBNull")), CInt(cmp_Row.Item("ColumnSize")), ErrorList)

                    ' Make sure that this list item configuration is not a duplicate.
                    Functions.CheckForDuplicates("tblAutomatedReport", "Description", Description, "ID", ID.ToString, ErrorList, "MemorizedReportID IN (SELECT ID FROM tblReportSetup WHERE PublicRecord = 1 OR UserID = " & Variables.TELLERAUser.ID & ")")
                Case "MemorizedReportID"
                    Functions.ValidateFieldComboBox(MemorizedReportID, "Saved Report", ErrorList)

                Case "QueryBuilderID"
                    Functions.ValidateFieldComboBox(QueryBuilderID, "Query", ErrorList)

                Case "ExecutionTime"
                    ' ExecutionTime is checked as text, so the Date is converted to a string
                    ' first.
                    Functions.ValidateFieldTime(CStr(ExecutionTime), "Send Report At", Not CBool(cmp_Row.Item("AllowDBNull")), ErrorList)

                Case "TimeZoneID"
                    Functions.ValidateFieldComboBox(TimeZoneID, "Time Zone", ErrorList)

                Case "FrequencyType"
                    ' If Frequency Type is weekly, one or more days of the week must be selected.
                    If FrequencyType = ExecutionFrequency.Weekly And (DayOfWeekSelected() = False) Then
                        ErrorList.Add("No days of the week have been selected.")
                    End If

                Case "ReportingPeriod"
                    Functions.ValidateFieldComboBox(ReportingPeriod, "Reporting Period", ErrorList)

                Case "EmailFrom"
                    Functions.ValidateFieldString(EmailFrom, "Email From", Not CBool(cmp_Row.Item("AllowDBNull")), CInt(cmp_Row.Item("ColumnSize")), ErrorList)

                Case "EmailSubjectLine"
                    Functions.ValidateFieldString(EmailSubjectLine, "Email Subject Line", Not CBool(cmp_Row.Item("AllowDBNull")), CInt(cmp_Row.Item("ColumnSize")), ErrorList)

            End Select

            ' Runs for every schema column, whether or not a rule above matched it.
            SetSelectedField(cmp_Row.Item("ColumnName"))
        Next

        ' Make sure there is at least one email address and there are no duplicates
        Dim listEmails As New Collections.Specialized.StringCollection
        ' Recipients are required even though they live outside the schema columns.
        If EmailAddresses.Count = 0 Then
            ErrorList.Add("Email Recipient is required.")
        Else
            For Each recipient As DataRowView In EmailAddresses
                If listEmails.Contains(recipient("EmailAddress").ToString.ToLower) Then
                    ErrorList.Add("Duplicate Email Addresses have been selected.")
                    Exit For
                Else
                    listEmails.Add(recipient("EmailAddress").ToString.ToLower)
                End If
            Next
        End If


        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

    Private Function DayOfWeekSelected() As Boolean
        ' True if at least one of the seven day flags is set.
        Return (Sunday Or Monday Or Tuesday Or Wednesday Or Thursday Or Friday Or Saturday)
    End Function

    ''' <summary>
    ''' Resets the fields of the two frequency types not in use, so stored records carry only the
    ''' active schedule. A FrequencyType outside these three cases leaves every field unchanged.
    ''' </summary>
    Private Sub ClearUnselectedFrequencyValues()
        ' Clear values not used for the selected frequency type
        Select Case FrequencyType
            Case ExecutionFrequency.Daily
                ClearWeeklyFrequency()
                ClearMonthlyFrequency()
            Case ExecutionFrequency.Weekly
                ClearDailyFrequency()
                ClearMonthlyFrequency()
            Case ExecutionFrequency.Monthly
                ClearDailyFrequency()
                ClearWeeklyFrequency()
        End Select
    End Sub

    Private Sub ClearDailyFrequency()
        WeekdaysOnly = False
    End Sub

    Private Sub ClearWeeklyFrequency()
        ' 1 and all-False are the neutral values stored when a schedule is not weekly.
        WeekNumber = 1
        Sunday = False
        Monday = False
        Tuesday = False
        Wednesday = False
        Thursday = False
        Friday = False
        Saturday = False
    End Sub

    Private Sub ClearMonthlyFrequency()
        ' The same defaults the constructor applies, so a cleared monthly schedule matches a new
        ' one.
        DayOfMonth = 1
        LastDayOfMonth = True
    End Sub

    Private Sub ClearUnselectedReportingPeriodValues()
        ' Example: with ReportingPeriod 3, IncludeReportDate becomes False and ReportingPeriodDays
        ' becomes 1. With 10 or 11, both keep the user's values.
        If ReportingPeriod <> 11 And ReportingPeriod <> 10 Then
            IncludeReportDate = False
            ReportingPeriodDays = 1
        End If
    End Sub

    ''' <summary>
    ''' Sends the whole recipient list as one XML parameter. It declares its own local component, so
    ''' it does not touch the dac field that Save is still using.
    ''' </summary>
    Private Sub SaveEmailAddresses()
        Dim dac As DataAccessComponent = New DataAccessComponent

        Dim cmd As SqlParameterCollection = dac.ParameterCollection()
        Dim ds As New DataSet("EmailAddresses")
        Dim dt As DataTable = ds.Tables.Add("Data")
        ' Make EmailAddress an Attribute of Data
        dt.Columns.Add("EmailAddress", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        Dim row As DataRow
        Dim recipient As DataRowView

        ' Copies only the EmailAddress value from each view row, so other columns in the view are
        ' not sent.
        For Each recipient In EmailAddresses
            row = dt.NewRow
            row.Item("EmailAddress") = recipient.Item("EmailAddress")
            dt.Rows.Add(row)
        Next

        ' Always sent in add mode, on both first saves and updates, with the list for the report
        ' identified by ID.
        cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Add
        cmd.Add("@AutomatedReportID", SqlDbType.Int).Value = ID
        cmd.Add("@EmailAddressList", SqlDbType.Xml).Value = ds.GetXml()

        ' The affected-row count is not checked. A failure here shows up only as an exception from
        ' Execute.
        dac.Execute("tellera_CFG_AutomatedReport_Edit_EmailAddresses", cmd)

        ds.Dispose()
        dac.Dispose()

        dac = Nothing
        ds = Nothing
        cmd = Nothing
        row = Nothing
        recipient = Nothing
    End Sub
#End Region
End Class
