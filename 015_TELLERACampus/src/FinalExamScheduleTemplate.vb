''' <summary>
''' Keeps one final exam schedule template, made of a description and a view of its day rows, and
''' moves it between the object and the database through stored procedures. Load reads the header
''' row and the column schema, and GetDays then refreshes the day rows. Save validates against that
''' schema, adds or updates the header with a change counter check, and SaveDays then writes each
''' changed day row under the resulting ID. Delete removes a template after the user confirms. Load,
''' Save and Delete create the dac field on entry and dispose of it on their normal exits, while
''' GetDays and SaveDays use a local component of their own.
''' </summary>
Public Class FinalExamScheduleTemplate
	Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Variables "
    ''' <summary>
    ''' Holds the template's values; the Description and Days properties read and write this field
    ''' directly.
    ''' </summary>
    Private stcCurrentTemplate As New stcTemplate
    Private dac As Common.DataAccessComponent

    Private Structure stcTemplate
        Dim Description As String
        Dim Days As DataView
    End Structure

    Public Property Description() As String
        Get
            Return stcCurrentTemplate.Description
        End Get
        Set(ByVal value As String)
            stcCurrentTemplate.Description = value
        End Set
    End Property

    ''' <summary>
    ''' Normally the view GetDays returns, sorted and filtered to non-deleted rows; SaveDays changes
    ''' its Sort and RowFilter during a save and restores them afterwards.
    ''' </summary>
    Public Property Days() As DataView
        Get
            Return stcCurrentTemplate.Days
        End Get
        Set(ByVal value As DataView)
            stcCurrentTemplate.Days = value
        End Set
    End Property
#End Region

    '**********************************************************************************
    '	Name:	New()
    '
    ' Initializes the class.
    '**********************************************************************************
    Public Sub New()
        MyBase.New("Final Exam Schedule Template", "tellera_CAM_FinalExamScheduleTemplate_Edit")
        ' Fills Days straight away, so a new template has a day view to edit before any Load; the
        ' lookup uses whatever ID is held at this point.
        GetDays()
    End Sub

    '**********************************************************************************
    '	Name:	Load()
    '
    ' This method populates this class with data from the database.
    '**********************************************************************************
    Public Overrides Sub Load(ByVal intFinalExamScheduleTemplateID As Integer)
        dac = New Common.DataAccessComponent
        Dim Parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim drdRecord As DataTableReader

        Parameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
        Parameters.Add("@ID", SqlDbType.Int).Value = intFinalExamScheduleTemplateID

        Common.DataAccessComponent.PersistConnection = True
        drdRecord = dac.ExecuteReader(StoredProcedure, Parameters)
        ' The result's schema is kept in Columns, which Validated reads later for each column's
        ' nullability and size.
        Me.Columns = dac.GetSchemaTable(StoredProcedure, Parameters)

        ' If no row matches, the header values are left as they were, and GetDays below still
        ' reloads days for the unchanged ID.
        If drdRecord.Read() Then
            ID = drdRecord("ID")
            stcCurrentTemplate.Description = drdRecord("Description")
            ' The dates are formatted to text with the user's short date-time format before being
            ' assigned.
            DateAdded = Format(drdRecord("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = drdRecord("AddedBy")
            DateChanged = Format(drdRecord("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = drdRecord("ChangedBy")
            ' Save sends this counter back so the procedure can tell whether the record changed
            ' since it was read.
            ChangeCounter = drdRecord("ChangeCounter")
        End If
        drdRecord.Close()
        ' Runs after ID is set, so the day rows belong to the loaded template.
        GetDays()

        ' Dispose of temporary object(s)
        dac.Dispose() : dac = Nothing
        Parameters = Nothing
    End Sub


    '**********************************************************************************
    '	Name:	Save()
    '
    ' This method saves changes and also adds new Final Exam Schedule Templates.
    '**********************************************************************************
    Public Overrides Function Save() As Boolean
        dac = New Common.DataAccessComponent
        Dim Parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim intEditType As Common.Constants.EditType
        Dim drdResults As DataTableReader
        Dim intResults As Integer

        ' Indicate that changes will go through one connection,
        ' so we can run them within a transaction.
        Common.DataAccessComponent.PersistConnection = True

        ' When validation fails, the function reaches its end without a Return and so yields
        ' False, the Boolean default.
        If Validated() Then
            ' Specify whether the stored procedure should be adding or updating.
            If ID = 0 Then
                intEditType = Common.Constants.EditType.Add
            Else
                intEditType = Common.Constants.EditType.Update
            End If

            ' Save data to the datastore.
            Parameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            Parameters.Add("@ID", SqlDbType.Int).Value = ID
            Parameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentTemplate.Description
            Parameters.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            Parameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            drdResults = dac.ExecuteReader(StoredProcedure, Parameters)
            If intEditType = Common.Constants.EditType.Add Then
                ' If adding an item, we expect it to return the next ID.
                If drdResults.Read() Then
                    ID = drdResults("NextCounter")
                    drdResults.Close()
                    ' In VB, True converts to -1, so negating the comparison gives 1 for a
                    ' positive ID and 0 otherwise: NextCounter 42 gives -(True) = 1, while 0 gives
                    ' 0 and leads to the exception below.
                    intResults = -(ID > 0)
                End If
            Else
                ' If updating an item, we expect it to return 1
                ' if the update was successfully performed.
                If drdResults.Read() Then
                    intResults = drdResults("Success")
                    drdResults.Close()
                End If
            End If

            ' Determine if the update failed (if someone else changed the data before we did).
            If intResults = 0 Then
                ' intResults also stays 0 when the procedure returns no row, so an empty result is
                ' reported as the same conflict.
                Me.Invalid = True
                dac.Dispose() : dac = Nothing
                Throw New Exception("Changes could not be saved. " & _
                                    "Another user has made changes " & _
                                    "to this record.", _
                                    Common.Globals.Variables.TELLERAException)
            End If

            ' Update Days
            SaveDays()

            ' Dispose of temporary object(s)
            dac.Dispose() : dac = Nothing
            Parameters = Nothing

            Return True
        Else
            dac.Dispose() : dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Writes only the rows flagged Changed, with one stored procedure call per row, sending each
    ''' row's original and current days and times along with its exam values.
    ''' </summary>
    Private Sub SaveDays()
        ' There is nothing to write when the day view was never loaded.
        If stcCurrentTemplate.Days Is Nothing Then Return

        ' This local component shadows the dac field, so the component Save disposes afterwards is
        ' not touched here.
        Dim dac As New Common.DataAccessComponent
        Dim Parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' Sort Days DataView by "Deleted".
        stcCurrentTemplate.Days.Sort = "Deleted DESC"
        ' This filter replaces the "Deleted = 0" filter set in GetDays, which exposes deleted rows
        ' for this pass. The sort and filter from GetDays are put back after the loop.
        stcCurrentTemplate.Days.RowFilter = "Changed <> 0"
        ' Because of the descending sort, rows flagged Deleted are sent before the other changed
        ' rows, so deletions reach the database first.
        For Each oRow As DataRowView In stcCurrentTemplate.Days
            ' The collection is reused for every row, so it must be emptied or the previous row's
            ' parameters would remain.
            Parameters.Clear()

            ' Specify whether the stored procedure should be adding, updating, or deleting.
            If oRow("Deleted") = 0 Then
                Parameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
            Else
                Parameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            End If

            ' ID is the value Save has just set, so the days of a newly added template are written
            ' under its new ID.
            Parameters.Add("@TemplateID", SqlDbType.Int).Value = ID
            Parameters.Add("@OriginalSunday", SqlDbType.Bit).Value = oRow("OriginalSunday")
            Parameters.Add("@OriginalMonday", SqlDbType.Bit).Value = oRow("OriginalMonday")
            Parameters.Add("@OriginalTuesday", SqlDbType.Bit).Value = oRow("OriginalTuesday")
            Parameters.Add("@OriginalWednesday", SqlDbType.Bit).Value = oRow("OriginalWednesday")
            Parameters.Add("@OriginalThursday", SqlDbType.Bit).Value = oRow("OriginalThursday")
            Parameters.Add("@OriginalFriday", SqlDbType.Bit).Value = oRow("OriginalFriday")
            Parameters.Add("@OriginalSaturday", SqlDbType.Bit).Value = oRow("OriginalSaturday")
            Parameters.Add("@OriginalStartTime", SqlDbType.DateTime).Value = oRow("OriginalStartTime")
            Parameters.Add("@OriginalEndTime", SqlDbType.DateTime).Value = oRow("OriginalEndTime")
            Parameters.Add("@Sunday", SqlDbType.Bit).Value = oRow("Sunday")
            Parameters.Add("@Monday", SqlDbType.Bit).Value = oRow("Monday")
            Parameters.Add("@Tuesday", SqlDbType.Bit).Value = oRow("Tuesday")
            Parameters.Add("@Wednesday", SqlDbType.Bit).Value = oRow("Wednesday")
            Parameters.Add("@Thursday", SqlDbType.Bit).Value = oRow("Thursday")
            Parameters.Add("@Friday", SqlDbType.Bit).Value = oRow("Friday")
            Parameters.Add("@Saturday", SqlDbType.Bit).Value = oRow("Saturday")
            Parameters.Add("@StartTime", SqlDbType.DateTime).Value = oRow("Start Time")
            Parameters.Add("@EndTime", SqlDbType.DateTime).Value = oRow("End Time")

            ' Nz maps a null day of week to -9999, and in that case the parameter is left out of
            ' the call.
            If Common.Globals.Functions.Nz(oRow("FinalExamDayOfWeek"), -9999) <> -9999 Then Parameters.Add("@FinalExamDayOfWeek", SqlDbType.Int).Value = oRow("FinalExamDayOfWeek")
            Parameters.Add("@SecondWeek", SqlDbType.Bit).Value = oRow("SecondWeek")

            ' In the same way, the exam start and end times are passed only when Nz yields
            ' something other than Nothing.
            If Common.Globals.Functions.Nz(oRow("Final Exam Start"), Nothing) <> Nothing Then Parameters.Add("@FinalExamStartTime", SqlDbType.DateTime).Value = oRow("Final Exam Start")
            If Common.Globals.Functions.Nz(oRow("Final Exam End"), Nothing) <> Nothing Then Parameters.Add("@FinalExamEndTime", SqlDbType.DateTime).Value = oRow("Final Exam End")

            dac.Execute("tellera_CAM_FinalExamScheduleTemplate_Days", Parameters)
        Next
        ' Restores the sort and filter GetDays applied, so the view again shows only non-deleted
        ' rows.
        stcCurrentTemplate.Days.Sort = "Days, [Start Time], [End Time]"
        stcCurrentTemplate.Days.RowFilter = "Deleted = 0"

        ' Dispose of temporary object(s)
        dac.Dispose() : dac = Nothing
        Parameters = Nothing
    End Sub

    Private Sub GetDays()
        ' Any failure goes to the shared error handler and is not rethrown, so Days keeps its
        ' earlier value, which may be Nothing.
        Try
            Dim dac As New Common.DataAccessComponent
            Dim Parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

            Parameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
            Parameters.Add("@TemplateID", SqlDbType.Int).Value = ID

            ' Retrieve applies the sort and filter separately, so rows the user marks Deleted stay
            ' in the table, hidden, until SaveDays exposes them.
            stcCurrentTemplate.Days = dac.Retrieve("tellera_CAM_FinalExamScheduleTemplate_Days", "Days, [Start Time], [End Time]", "Deleted = 0", Parameters)
            dac.Dispose() : dac = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    '**********************************************************************************
    '	Name:	Delete
    '
    ' This method removes a Final Exam Schedule Template from the database.
    '**********************************************************************************
    Public Overrides Function Delete(ByVal intFinalExamScheduleTemplateID As Integer) As Boolean
        dac = New Common.DataAccessComponent
        Dim Parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' Errors collected during this call are reported as delete errors.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.Delete

        ' Confirm that the user wants to delete the Final Exam Schedule Template.
        If Common.Globals.Messages.VerifyDelete(Name) Then
            Parameters.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            Parameters.Add("@ID", SqlDbType.Int).Value = intFinalExamScheduleTemplateID

            ' A result of 0 is treated as nothing deleted and raised as an exception rather than
            ' returned as False.
            If dac.Execute(StoredProcedure, Parameters) = 0 Then
                dac.Dispose() : dac = Nothing
                Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            End If

            ' Dispose of temporary object(s)
            dac.Dispose() : dac = Nothing
            Parameters = Nothing

            Return True
        Else
            dac.Dispose() : dac = Nothing
        End If
    End Function

    '**********************************************************************************
    '	Name:	Validated()
    '
    ' This method validates the properties of this class and displays a list of
    ' validation errors if they exist.
    '**********************************************************************************
    Public Overrides Function Validated() As Boolean
        ' The base result is ignored here; whether validation passes depends only on ErrorList.
        MyBase.Validated()

        ' Columns holds the schema Load read, so each rule follows the database column:
        ' Description is required when the column disallows nulls and is limited to its
        ' ColumnSize.
        For Each drRow As DataRow In Columns.Rows
            Select Case drRow("ColumnName").ToString
                Case "Description"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentTemplate.Description, "Description", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                    ' This template's ID is passed along with the description, so the check can
                    ' tell the template's own row apart from a real duplicate.
                    Common.Globals.Functions.CheckForDuplicates("tblCampusFinalExamScheduleTemplate", "Description", stcCurrentTemplate.Description, "ID", ID, ErrorList)
            End Select

            SetSelectedField(drRow("ColumnName"))
        Next

        ' Display a list of any validation errors.
        If ErrorList.ErrorsExist Then
            ' After the errors are shown, the function ends without a Return and gives False.
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

End Class
