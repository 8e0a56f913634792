' Edits a final exam schedule template: a description plus a grid of day patterns (weekday flags
' with start and end times), each of which can be mapped to a final exam day, start, end and
' second-week flag. FillForm binds the template's Days view to dgvDays. Every action here writes
' straight into the DataTable behind that view: add, single or multi edit, delete, clear, and
' import from a tab-delimited file or from a term. Rows are never removed; they carry Changed and
' Deleted flags, and each action that changes data sets DataChanged. GetFieldValues commits the
' table and hands the same view back to the template.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' Works on the FinalExamScheduleTemplate that the base form holds as TELLERAObject. Until
''' GetFieldValues runs, the DataView bound to dgvDays is the only place day rows are kept, so every
''' method below reads and writes through it.
''' </summary>
Public Class frmFinalExamScheduleTemplateEdit
    Inherits EditForm

#Region "Events"

#Region "Button Events"

    ''' <summary>
    ''' Deletes the selected rows after a Yes/No confirmation; DeleteDays with no argument always
    ''' takes the selection path, never the all-rows path used by the imports.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        DeleteDays()

    End Sub

    ''' <summary>
    ''' Double-clicking the grid takes the same path as the Edit button, and EditDays then chooses
    ''' single or multi edit from how many rows are selected.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvDays.DoubleClick

        EditDays()

    End Sub

    ''' <summary>
    ''' Opens the day dialog on a blank day object and, on OK, appends a new row to the grid's
    ''' table.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        AddDays()

    End Sub

    ''' <summary>
    ''' Removes only the final exam assignments and the second-week flag from every row; the day
    ''' patterns themselves stay.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ClearDays()

    End Sub

    ''' <summary>
    ''' Import from a tab-delimited text file chosen through opnImport; existing rows are marked
    ''' deleted first.
    ''' </summary>
    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

        ImportDaysFromExcel()

    End Sub

    ''' <summary>
    ''' Import from a term chosen in frmTermPicker; existing rows are marked deleted first.
    ''' </summary>
    Private Sub TermToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TermToolStripMenuItem.Click

        ImportDaysFromTerm()

    End Sub

    ''' <summary>
    ''' The point is given in pnlControls coordinates, taken from the button's Left and its bottom
    ''' edge (Top + Height), so the menu opens directly under the Import button.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        ctxImport.Show(pnlControls, New System.Drawing.Point(btnImport.Left, btnImport.Top + btnImport.Height))

    End Sub

#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The template is passed to the base form. FillForm and GetFieldValues cast TELLERAObject back
    ''' to FinalExamScheduleTemplate.
    ''' </summary>
    Public Sub New(ByVal objCampusFinalExamScheduleTemplate As FinalExamScheduleTemplate)

        ' MyBase.New has to be the first statement in the constructor. The grid and text box exist
        ' only after InitializeComponent, so nothing placed before that call may touch them.
        MyBase.New(objCampusFinalExamScheduleTemplate)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Only the selection changes; no data is modified and DataChanged is left alone.
    ''' </summary>
    Private Sub btnUnselectAll_Click(sender As Object, e As EventArgs) Handles btnUnselectAll.Click
        dgvDays.ClearSelection()
    End Sub

    ''' <summary>
    ''' With more than one row selected, Edit goes to EditMultipleDays and Delete marks every
    ''' selected row.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        dgvDays.SelectAll()
    End Sub

    ''' <summary>
    ''' The base FillForm runs first and the grid's time format is set before any data is bound.
    ''' Days is then assigned as the DataSource, so every later grid edit writes into the table
    ''' behind the view that Days returned.
    ''' </summary>
    Protected Overrides Sub FillForm()

        MyBase.FillForm()

        'Set Default Time Format

        dgvDays.TimeFormat = TELLERAUser.FormatTime

        'Fill Values

        Me.txtDescription.Text = _
            DirectCast(Me.TELLERAObject, FinalExamScheduleTemplate).Description

        'Fill Days Grid

        Me.dgvDays.DataSource = _
            DirectCast(Me.TELLERAObject, FinalExamScheduleTemplate).Days

    End Sub

    ''' <summary>
    ''' AcceptChanges turns every row's RowState back to Unchanged, so after this call only the
    ''' Changed and Deleted columns show what was edited. The same DataView is then assigned back to
    ''' the template's Days.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        'Get Days DataTable Changes

        DirectCast(Me.dgvDays.DataSource, DataView).Table.AcceptChanges()

        'Get Values

        DirectCast(Me.TELLERAObject, FinalExamScheduleTemplate).Description = _
            Me.txtDescription.Text

        'Set Days

        DirectCast(Me.TELLERAObject, FinalExamScheduleTemplate).Days = _
            DirectCast(Me.dgvDays.DataSource, DataView)

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' The blank day object is built over the grid's view, and passing True makes EditSchedule
    ''' insert a new row rather than update matching ones.
    ''' </summary>
    Private Sub AddDays()

        Try

            EditSchedule( _
                New FinalExamScheduleTemplateDay(DirectCast(Me.dgvDays.DataSource, DataView)), True)

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    ''' <summary>
    ''' Copies every pattern and exam value of the one selected row into a day object, so the dialog
    ''' opens pre-filled with that row.
    ''' </summary>
    Private Sub EditSingleDay()

        Try

            Dim objDays As _
                New FinalExamScheduleTemplateDay(DirectCast(Me.dgvDays.DataSource, DataView))

            With Me.dgvDays.RowSelected

                objDays.Sunday = CBool(.Cells("Sunday").Value)
                objDays.OriginalSunday = CBool(.Cells("OriginalSunday").Value)
                objDays.Monday = CBool(.Cells("Monday").Value)
                objDays.OriginalMonday = CBool(.Cells("OriginalMonday").Value)
                objDays.Tuesday = CBool(.Cells("Tuesday").Value)
                objDays.OriginalTuesday = CBool(.Cells("OriginalTuesday").Value)
                objDays.Wednesday = CBool(.Cells("Wednesday").Value)
                objDays.OriginalWednesday = CBool(.Cells("OriginalWednesday").Value)
                objDays.Thursday = CBool(.Cells("Thursday").Value)
                objDays.OriginalThursday = CBool(.Cells("OriginalThursday").Value)
                objDays.Friday = CBool(.Cells("Friday").Value)
                objDays.OriginalFriday = CBool(.Cells("OriginalFriday").Value)
                objDays.Saturday = CBool(.Cells("Saturday").Value)
                objDays.OriginalSaturday = CBool(.Cells("OriginalSaturday").Value)
                ' Start and end times go into both the current and the Original properties, so the
                ' dialog starts with no pending time change.
                objDays.StartTime = CDate(.Cells("Start Time").Value)
                objDays.OriginalStartTime = CDate(.Cells("Start Time").Value)
                objDays.EndTime = CDate(.Cells("End Time").Value)
                objDays.OriginalEndTime = CDate(.Cells("End Time").Value)
                ' The exam day cell is converted with CInt and then cast to CampusDayOfWeek; if
                ' the cell does not convert, the exception ends up in ErrorHandler below.
                objDays.FinalExamDayOfWeek = CType(CInt(Nz(.Cells("FinalExamDayOfWeek").Value, CampusDayOfWeek.Sunday)), CampusDayOfWeek)
                ' EditSchedule treats an exam start or end equal to #12:00:00 AM# (the default
                ' Date) as "not set" and does not write it back.
                objDays.FinalExamStartTime = CDate(Nz(.Cells("Final Exam Start").Value, Nothing))
                objDays.FinalExamEndTime = CDate(Nz(.Cells("Final Exam End").Value, Nothing))
                objDays.SecondWeek = CBool(.Cells("SecondWeek").Value)

            End With

            ' No blnNew flag is passed, so EditSchedule updates existing rows: each grid row whose
            ' weekdays and times match a selected row.
            EditSchedule(objDays)

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    ''' <summary>
    ''' An empty selection is reported by throwing a TELLERAException. It is caught just below and,
    ''' like every other failure in this form, goes to ErrorHandler.
    ''' </summary>
    Private Sub EditDays()

        Try

            ' Check if the user selected a record
            If Me.dgvDays.RowSelected Is Nothing Then Throw New Exception( _
                "Select (highlight) an item from the list.", Variables.TELLERAException)

            ' A single row gets the full edit, including weekdays and times. Several rows get only
            ' the exam fields they share, and MultiEdit then keeps each row's own pattern.
            If dgvDays.SelectedRows.Count = 1 Then
                EditSingleDay()
            Else
                EditMultipleDays()
            End If

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    ''' <summary>
    ''' Builds one day object that pre-fills the dialog with the exam values that all selected rows
    ''' share, and leaves out any value on which they differ.
    ''' </summary>
    Private Sub EditMultipleDays()

        Try

            Dim objDays As _
                New FinalExamScheduleTemplateDay(DirectCast(Me.dgvDays.DataSource, DataView))

            Dim finalExamDayOfWeek As _
                CampusDayOfWeek = CampusDayOfWeek.Sunday

            ' Both stay at #12:00:00 AM# until a row with a non-midnight exam time is met; that
            ' first such value becomes the reference every row is compared against.
            Dim finalExamStart As Date
            Dim finalExamEnd As Date

            Dim blnDifferentExamStart As Boolean
            Dim blnDifferentExamEnd As Boolean
            Dim blnDifferentExamDay As Boolean

            Dim blnSecondWeek As Boolean
            Dim blnDifferentWeek As Boolean
            ' The second-week reference is always taken from the first selected row in
            ' SelectedRows order; this flag makes sure it is captured only once.
            Dim blnWeekCaptured As Boolean

            For Each objDay As DataGridViewRow In dgvDays.SelectedRows

                ' The exam day is captured together with the exam start, so the reference day
                ' comes from the same row that supplied the reference start time.
                If finalExamStart = #12:00:00 AM# Then
                    finalExamStart = CDate(Nz(objDay.Cells("Final Exam Start").Value, Nothing))
                    finalExamDayOfWeek = CType(CInt(Nz(objDay.Cells("FinalExamDayOfWeek").Value, CampusDayOfWeek.Sunday)), CampusDayOfWeek)
                End If
                If finalExamEnd = #12:00:00 AM# Then finalExamEnd = CDate(Nz(objDay.Cells("Final Exam End").Value, Nothing))
                If Not blnWeekCaptured Then
                    blnSecondWeek = CBool(objDay.Cells("SecondWeek").Value)
                    blnWeekCaptured = True
                End If

                ' Any row whose value differs from the reference sets its flag. Example: two rows
                ' with exam starts of 9:00 and 9:00 and ends of 11:00 and 12:00 leave
                ' blnDifferentExamStart False and set blnDifferentExamEnd, so only 9:00 is
                ' pre-filled.
                If Nz(objDay.Cells("FinalExamDayOfWeek").Value, CampusDayOfWeek.Sunday) <> finalExamDayOfWeek Then blnDifferentExamDay = True
                If Nz(objDay.Cells("Final Exam Start").Value, Nothing) <> finalExamStart Then blnDifferentExamStart = True
                If Nz(objDay.Cells("Final Exam End").Value, Nothing) <> finalExamEnd Then blnDifferentExamEnd = True
                If objDay.Cells("SecondWeek").Value <> blnSecondWeek Then blnDifferentWeek = True

            Next

            ' When the selected rows disagree on the exam day, the dialog opens on Sunday, the
            ' same fallback used when the day cell is empty.
            If Not blnDifferentExamDay Then objDays.FinalExamDayOfWeek = finalExamDayOfWeek Else _
                objDays.FinalExamDayOfWeek = CampusDayOfWeek.Sunday
            ' A time that differs between rows is not assigned, so the dialog shows whatever the
            ' new day object holds for it.
            If Not blnDifferentExamStart Then objDays.FinalExamStartTime = finalExamStart
            If Not blnDifferentExamEnd Then objDays.FinalExamEndTime = finalExamEnd
            If Not blnDifferentWeek Then objDays.SecondWeek = blnSecondWeek

            ' With MultiEdit set, EditSchedule leaves the Days text, weekday flags and times of
            ' matched rows untouched and writes only the exam fields, SecondWeek and Changed.
            objDays.MultiEdit = True
            EditSchedule(objDays)

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    Private Sub DeleteDays()

        DeleteDays(False)

    End Sub

    ''' <summary>
    ''' blnAll True skips both the selection check and the confirmation and marks every grid row;
    ''' the two import methods call it that way before loading new rows.
    ''' </summary>
    Private Sub DeleteDays(ByVal blnAll As Boolean)

        Try

            ' Check if the user selected a record
            If Not blnAll AndAlso Me.dgvDays.RowSelected Is Nothing Then Throw New Exception( _
                "Select (highlight) an item from the list.", Variables.TELLERAException)

            ' Confirm Delete
            If Not blnAll AndAlso MessageBox.Show( _
                "Is it OK to delete the selected Days?", _
                "Verify Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.No Then _
                Exit Sub

            ' Gather all items to be deleted
            Dim objRows As New List(Of DataGridViewRow)

            ' Use All Rows
            If blnAll Then

                For Each objRow As DataGridViewRow In Me.dgvDays.Rows

                    objRows.Add(objRow)

                Next

            Else

                ' Use Selected Rows
                For Each objRow As DataGridViewRow In dgvDays.SelectedRows

                    objRows.Add(objRow)

                Next

            End If

            ' Mark For Deletion
            For Each objRow As DataGridViewRow In objRows

                ' Set Changed Flag
                objRow.Cells("Changed").Value = 1

                ' Set Deleted Flag
                objRow.Cells("Deleted").Value = 1

            Next

            ' Send DataView changes to DataTable
            DirectCast( _
                Me.dgvDays.DataSource, DataView).Table.AcceptChanges()

            ' Indicate that items have been changed
            Me.DataChanged = True

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    Private Sub ClearDays()

        ClearDays(False)

    End Sub

    ''' <summary>
    ''' blnIgnoreMessage skips the confirmation; the only caller shown passes False, so the user is
    ''' always asked.
    ''' </summary>
    Private Sub ClearDays(ByVal blnIgnoreMessage As Boolean)

        Try

            ' Confirm
            If Not blnIgnoreMessage AndAlso MessageBox.Show( _
                "You are about to clear ALL Days for this Template. Is it OK to continue?", _
                "Clear Days", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.No Then _
                Exit Sub

            ' With no rows in the grid nothing is changed and DataChanged stays as it was.
            If Me.dgvDays.Rows.Count > 0 Then

                Dim objDataView As _
                    DataView = DirectCast(Me.dgvDays.DataSource, DataView)

                ' Suspend filter
                objDataView.RowFilter = String.Empty

                ' Clear records
                For Each objRow As DataRowView In objDataView

                    ' Changed = 1 marks each row as edited. Both the numeric exam day and its
                    ' display text are set to DBNull, so neither is left behind.
                    objRow("Changed") = 1
                    objRow("FinalExamDayOfWeek") = DBNull.Value
                    objRow("Final Exam Day Of Week") = DBNull.Value
                    objRow("Final Exam Start") = DBNull.Value
                    objRow("Final Exam End") = DBNull.Value
                    ' SecondWeek is reset to 0 rather than DBNull, so later CBool reads of the
                    ' cell still succeed.
                    objRow("SecondWeek") = 0

                Next

                ' Send DataView changes to DataTable
                objDataView.Table.AcceptChanges()

                ' Restore filter
                objDataView.RowFilter = "Deleted = 0"

                ' Indicate that items have been changed
                Me.DataChanged = True

            End If

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    ''' <summary>
    ''' Reads a tab-delimited text file with one day pattern per line. Fields 0-6 are the weekday
    ''' flags (Sunday first), 7 and 8 are the start and end times as HHMM, 9 is an exam day label,
    ''' and 10 and 11 are optional exam start and end times; any further fields are ignored. Lines
    ''' are checked into a staging table first, and the grid gets rows only after every line has
    ''' passed.
    ''' </summary>
    Private Sub ImportDaysFromExcel()

        Dim objInFile As System.IO.StreamReader = Nothing

        Try

            ' Confirm
            If Me.dgvDays.Rows.Count > 0 AndAlso MessageBox.Show( _
                "Importing will replace ALL Days for this Template. Is it OK to continue?", _
                "Clear Days", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.No Then _
                Exit Sub

            If Me.opnImport.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                ' Clear
                DeleteDays(True)

                ' objData is a staging table whose columns mirror the file fields. Times are kept
                ' as HHMM strings until they are turned into dates.
                Dim objDataSet As New DataSet("Days")

                Dim objData As DataTable = objDataSet.Tables.Add("Data")
                ' Times are built on this fixed date. "0930" becomes 1/1/1900 plus 9 hours plus 30
                ' minutes, that is 1/1/1900 09:30, which is the form the grid's time columns are
                ' compared in below.
                Dim dtmDate As Date = #1/1/1900#

                ' The copy is taken after DeleteDays(True), so every existing row in it already
                ' has Deleted = 1. Its "Deleted = 0" filter therefore matches only rows added to
                ' the copy from earlier lines of this file, and duplicates are found within the
                ' file itself.
                Dim objDaysCursor As DataView =
                    New DataView(DirectCast(Me.dgvDays.DataSource, DataView).Table.Copy)

                objData.Columns.Add("Sunday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("Monday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("Tuesday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("Wednesday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("Thursday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("Friday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("Saturday", Type.GetType("System.Boolean")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("StartTime", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("EndTime", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("DayOfWeek", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("FinalExamDayOfWeek", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("FinalExamStartTime", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objData.Columns.Add("FinalExamEndTime", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                objInFile = My.Computer.FileSystem.OpenTextFileReader(Me.opnImport.FileName)

                Dim objRow As DataRow

                Dim strLineRead As String = objInFile.ReadLine

                While Not strLineRead Is Nothing

                    ' New row
                    objRow = objData.NewRow

                    Dim intColumn As Integer = 0

                    ' Fields are matched by position through intColumn, so a missing tab shifts
                    ' every later field into the wrong column.
                    For Each strData As String In strLineRead.Split(Microsoft.VisualBasic.ControlChars.Tab)

                        ' Strip quotes
                        strData = strData.Trim(""""c).Replace("""""", """")

                        Select Case intColumn

                            Case 0, 1, 2, 3, 4, 5, 6

                                Dim blnDaySet As Boolean

                                ' Only "true" in any letter case, or "1", sets the day. Any other
                                ' text, including an empty field, gives False.
                                If strData.Length <> 0 AndAlso (strData.ToLower = "true" OrElse strData = "1") Then
                                    blnDaySet = True
                                Else
                                    blnDaySet = False
                                End If

                                Select Case intColumn

                                    Case 0

                                        objRow("Sunday") = blnDaySet

                                    Case 1

                                        objRow("Monday") = blnDaySet

                                    Case 2

                                        objRow("Tuesday") = blnDaySet

                                    Case 3

                                        objRow("Wednesday") = blnDaySet

                                    Case 4

                                        objRow("Thursday") = blnDaySet

                                    Case 5

                                        objRow("Friday") = blnDaySet

                                    Case 6

                                        objRow("Saturday") = blnDaySet

                                End Select

                            Case 7

                                ' Start Time
                                If strData.Length = 0 Then

                                    Throw New Exception( _
                                        "One or more records has no Start Time. Verify import file data.", _
                                        Variables.TELLERAException)

                                ElseIf Not IsNumeric(strData) OrElse strData.Length <> 4 OrElse CInt(strData) > 2400 Then

                                    Throw New Exception( _
                                        "One or more records has an invalid Start Time. Verify import file data.", _
                                        Variables.TELLERAException)

                                Else

                                    objRow("StartTime") = strData

                                End If

                            Case 8

                                ' End Time
                                If strData.Length = 0 Then

                                    Throw New Exception( _
                                        "One or more records has no End Time. Verify import file data.", _
                                        Variables.TELLERAException)

                                ElseIf Not IsNumeric(strData) OrElse strData.Length <> 4 OrElse CInt(strData) > 2400 Then

                                    Throw New Exception( _
                                        "One or more records has an invalid End Time. Verify import file data.", _
                                        Variables.TELLERAException)

                                Else

                                    objRow("EndTime") = strData

                                End If

                            Case 9

                                ' The label must equal one of the seven campus day labels from
                                ' TELLERASettings exactly, or be empty; anything else stops the
                                ' import.
                                If strData.Length <> 0 AndAlso _
                                    strData <> TELLERASettings.CampusSundayLabel AndAlso _
                                    strData <> TELLERASettings.CampusMondayLabel AndAlso _
                                    strData <> TELLERASettings.CampusTuesdayLabel AndAlso _
                                    strData <> TELLERASettings.CampusWednesdayLabel AndAlso _
                                    strData <> TELLERASettings.CampusThursdayLabel AndAlso _
                                    strData <> TELLERASettings.CampusFridayLabel AndAlso _
                                    strData <> TELLERASettings.CampusSaturdayLabel Then

                                    Throw New Exception("Day of Week is invalid.", Variables.TELLERAException)

                                Else

                                    objRow("DayOfWeek") = strData
                                    ' The label is turned into a day value by GetCampusDayOfWeek
                                    ' and stored in the Int32 FinalExamDayOfWeek column, while the
                                    ' label text itself is kept in DayOfWeek for display.
                                    objRow("FinalExamDayOfWeek") =
                                        GetCampusDayOfWeek(objRow("DayOfWeek").ToString)

                                End If

                            Case 10

                                ' Final Exam Start Time
                                If strData.Length <> 0 AndAlso
                                    (Not IsNumeric(strData) OrElse strData.Length <> 4 OrElse CInt(strData) > 2400) Then

                                    Throw New Exception(
                                        "One or more records has an invalid Final Exam Start Time. Verify import file data.",
                                        Variables.TELLERAException)

                                Else

                                    objRow("FinalExamStartTime") = strData

                                End If

                            Case 11

                                ' Final Exam End Time
                                If strData.Length <> 0 AndAlso
                                    (Not IsNumeric(strData) OrElse strData.Length <> 4 OrElse CInt(strData) > 2400) Then

                                    Throw New Exception(
                                        "One or more records has an invalid Final Exam End Time. Verify import file data.",
                                        Variables.TELLERAException)

                                Else

                                    objRow("FinalExamEndTime") = strData

                                End If

                        End Select

                        intColumn += 1

                    Next

                    ' Send to cursor for validation
                    objDaysCursor.RowFilter =
                        "Deleted = 0 AND " &
                            "Sunday = " & objRow("Sunday") & " AND " &
                            "Monday = " & objRow("Monday") & " AND " &
                            "Tuesday = " & objRow("Tuesday") & " AND " &
                            "Wednesday = " & objRow("Wednesday") & " AND " &
                            "Thursday = " & objRow("Thursday") & " AND " &
                            "Friday = " & objRow("Friday") & " AND " &
                            "Saturday = " & objRow("Saturday") & " AND " &
                            "[Start Time] = '" & dtmDate.AddHours(objRow("StartTime").ToString.Substring(0, 2)).AddMinutes(objRow("StartTime").ToString.Substring(2, 2)) & "' AND " &
                            "[End Time] = '" & dtmDate.AddHours(objRow("EndTime").ToString.Substring(0, 2)).AddMinutes(objRow("EndTime").ToString.Substring(2, 2)) & "'"

                    ' Check for duplicates
                    If objDaysCursor.Count > 0 Then

                        Throw New Exception( _
                            "One or more records already exist or is duplicated in the Import file. Verify import file data.", _
                            Variables.TELLERAException)

                    Else

                        ' Remove filter
                        objDaysCursor.RowFilter = String.Empty

                        ' Validate Day Pattern Exists
                        If objRow("Sunday") OrElse objRow("Monday") OrElse objRow("Tuesday") _
                            OrElse objRow("Wednesday") OrElse objRow("Thursday") OrElse objRow("Friday") _
                            OrElse objRow("Saturday") Then

                            ' The row goes into the copy so that later lines are checked against
                            ' it, and into objData so that it is loaded into the grid once every
                            ' line has passed.
                            Dim objNewRow As DataRow =
                                objDaysCursor.Table.NewRow

                            objNewRow("Sunday") = objRow("Sunday")
                            objNewRow("OriginalSunday") = objRow("Sunday")
                            objNewRow("Monday") = objRow("Monday")
                            objNewRow("OriginalMonday") = objRow("Monday")
                            objNewRow("Tuesday") = objRow("Tuesday")
                            objNewRow("OriginalTuesday") = objRow("Tuesday")
                            objNewRow("Wednesday") = objRow("Wednesday")
                            objNewRow("OriginalWednesday") = objRow("Wednesday")
                            objNewRow("Thursday") = objRow("Thursday")
                            objNewRow("OriginalThursday") = objRow("Thursday")
                            objNewRow("Friday") = objRow("Friday")
                            objNewRow("OriginalFriday") = objRow("Friday")
                            objNewRow("Saturday") = objRow("Saturday")
                            objNewRow("OriginalSaturday") = objRow("Saturday")
                            objNewRow("Days") = GetCampusDaysOfWeek(objNewRow("Sunday"), objNewRow("Monday"), objNewRow("Tuesday"), objNewRow("Wednesday"), objNewRow("Thursday"), objNewRow("Friday"), objNewRow("Saturday"))
                            objNewRow("Start Time") = dtmDate.AddHours(objRow("StartTime").ToString.Substring(0, 2)).AddMinutes(objRow("StartTime").ToString.Substring(2, 2))
                            objNewRow("End Time") = dtmDate.AddHours(objRow("EndTime").ToString.Substring(0, 2)).AddMinutes(objRow("EndTime").ToString.Substring(2, 2))
                            objNewRow("Final Exam Day Of Week") = objRow("DayOfWeek")
                            objNewRow("FinalExamDayOfWeek") = objRow("FinalExamDayOfWeek")
                            If objRow("FinalExamStartTime").ToString <> String.Empty Then objNewRow("Final Exam Start") =
                                dtmDate.AddHours(objRow("FinalExamStartTime").ToString.Substring(0, 2)).AddMinutes(objRow("FinalExamStartTime").ToString.Substring(2, 2))
                            If objRow("FinalExamEndTime").ToString <> String.Empty Then objNewRow("Final Exam End") =
                                dtmDate.AddHours(objRow("FinalExamEndTime").ToString.Substring(0, 2)).AddMinutes(objRow("FinalExamEndTime").ToString.Substring(2, 2))
                            objNewRow("Deleted") = 0
                            objNewRow("Changed") = 0
                            objDaysCursor.Table.Rows.Add(objNewRow)
                            objData.Rows.Add(objRow)
                        Else

                            Throw New Exception( _
                                "Day Pattern is missing from one or more records.", _
                                Variables.TELLERAException)

                        End If

                    End If

                    strLineRead = objInFile.ReadLine

                End While

                ' Send DataView changes to DataTable
                objData.AcceptChanges()

                ' Update Grid Data Table
                For Each objRow In objData.Rows

                    Dim objNewRow = _
                        DirectCast(Me.dgvDays.DataSource, DataView).Table.NewRow

                    objNewRow("Sunday") = objRow("Sunday")
                    objNewRow("OriginalSunday") = objRow("Sunday")
                    objNewRow("Monday") = objRow("Monday")
                    objNewRow("OriginalMonday") = objRow("Monday")
                    objNewRow("Tuesday") = objRow("Tuesday")
                    objNewRow("OriginalTuesday") = objRow("Tuesday")
                    objNewRow("Wednesday") = objRow("Wednesday")
                    objNewRow("OriginalWednesday") = objRow("Wednesday")
                    objNewRow("Thursday") = objRow("Thursday")
                    objNewRow("OriginalThursday") = objRow("Thursday")
                    objNewRow("Friday") = objRow("Friday")
                    objNewRow("OriginalFriday") = objRow("Friday")
                    objNewRow("Saturday") = objRow("Saturday")
                    objNewRow("OriginalSaturday") = objRow("Saturday")
                    objNewRow("Days") = GetCampusDaysOfWeek(objNewRow("Sunday"), objNewRow("Monday"), objNewRow("Tuesday"), objNewRow("Wednesday"), objNewRow("Thursday"), objNewRow("Friday"), objNewRow("Saturday"))
                    objNewRow("Start Time") = dtmDate.AddHours(objRow("StartTime").ToString.Substring(0, 2)).AddMinutes(objRow("StartTime").ToString.Substring(2, 2))
                    objNewRow("End Time") = dtmDate.AddHours(objRow("EndTime").ToString.Substring(0, 2)).AddMinutes(objRow("EndTime").ToString.Substring(2, 2))
                    objNewRow("Final Exam Day Of Week") = objRow("DayOfWeek")
                    ' An empty exam time in the file leaves the grid cell at its default.
                    ' EditSchedule and the multi-edit code treat #12:00:00 AM# as "not set".
                    If objRow("FinalExamStartTime").ToString <> String.Empty Then objNewRow("Final Exam Start") =
                        dtmDate.AddHours(objRow("FinalExamStartTime").ToString.Substring(0, 2)).AddMinutes(objRow("FinalExamStartTime").ToString.Substring(2, 2))
                    If objRow("FinalExamEndTime").ToString <> String.Empty Then objNewRow("Final Exam End") =
                        dtmDate.AddHours(objRow("FinalExamEndTime").ToString.Substring(0, 2)).AddMinutes(objRow("FinalExamEndTime").ToString.Substring(2, 2))
                    objNewRow("Changed") = 1
                    objNewRow("Deleted") = 0
                    objNewRow("OriginalStartTime") = dtmDate.AddHours(objRow("StartTime").ToString.Substring(0, 2)).AddMinutes(objRow("StartTime").ToString.Substring(2, 2))
                    objNewRow("OriginalEndTime") = dtmDate.AddHours(objRow("EndTime").ToString.Substring(0, 2)).AddMinutes(objRow("EndTime").ToString.Substring(2, 2))

                    objNewRow("FinalExamDayOfWeek") = objRow("FinalExamDayOfWeek")
                    objNewRow("SecondWeek") = False

                    DirectCast(Me.dgvDays.DataSource, DataView).Table.Rows.Add(objNewRow)

                Next

                ' Reached only when every line has passed validation and every staged row has been
                ' added to the grid.
                MessageBox.Show( _
                    "Import successful!", "Import", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch objException As Exception

            ErrorHandler(objException)

        Finally

            ' Release text file reader
            If Not objInFile Is Nothing Then

                objInFile.Close()
                objInFile.Dispose()

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Loads day patterns for a term picked in frmTermPicker from the
    ''' tellera_CAM_FinalExamPatterns_Import stored procedure. As with the file import, existing
    ''' rows are marked deleted first.
    ''' </summary>
    Private Sub ImportDaysFromTerm()

        Try

            ' Confirm
            If Me.dgvDays.Rows.Count > 0 AndAlso MessageBox.Show( _
                "Importing will replace ALL Days for this Template. Is it OK to continue?", _
                "Clear Days", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.No Then _
                Exit Sub

            Dim objTermPicker As New frmTermPicker

            If objTermPicker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' Clear
                DeleteDays(True)

                ' Pull Data from Database
                Dim objDataAccess As New DataAccessComponent
                Dim objParams As SqlClient.SqlParameterCollection = objDataAccess.ParameterCollection
                ' The picker's DomainTermID is the only parameter the procedure gets.
                objParams.Add("@DomainTermID", SqlDbType.Int).Value = objTermPicker.DomainTermID

                Dim objDataView As DataView =
                    objDataAccess.Retrieve( _
                        "tellera_CAM_FinalExamPatterns_Import", "Days, StartTime", "Days <> ''",
                        objParams)

                Dim objNewRow As DataRow

                For Each objRow As DataRowView In objDataView

                    ' Import 
                    objNewRow =
                        DirectCast(Me.dgvDays.DataSource, DataView).Table.NewRow

                    ' Only the weekday flags, Days text and times are copied, so rows imported
                    ' from a term start with no exam day or exam times.
                    objNewRow("Days") = objRow("Days")
                    objNewRow("Start Time") = objRow("StartTime")
                    objNewRow("End Time") = objRow("EndTime")
                    ' Changed = 1 and Deleted = 0 mark each row as a new row to save. The Original
                    ' columns equal the imported values, and SecondWeek is False.
                    objNewRow("Changed") = 1
                    objNewRow("Deleted") = 0
                    objNewRow("Sunday") = objRow("Sunday")
                    objNewRow("Monday") = objRow("Monday")
                    objNewRow("Tuesday") = objRow("Tuesday")
                    objNewRow("Wednesday") = objRow("Wednesday")
                    objNewRow("Thursday") = objRow("Thursday")
                    objNewRow("Friday") = objRow("Friday")
                    objNewRow("Saturday") = objRow("Saturday")
                    objNewRow("OriginalSunday") = objRow("Sunday")
                    objNewRow("OriginalMonday") = objRow("Monday")
                    objNewRow("OriginalTuesday") = objRow("Tuesday")
                    objNewRow("OriginalWednesday") = objRow("Wednesday")
                    objNewRow("OriginalThursday") = objRow("Thursday")
                    objNewRow("OriginalFriday") = objRow("Friday")
                    objNewRow("OriginalSaturday") = objRow("Saturday")
                    objNewRow("OriginalStartTime") = objRow("StartTime")
                    objNewRow("OriginalEndTime") = objRow("EndTime")
                    objNewRow("SecondWeek") = False

                    ' No duplicate check is made here, unlike the file import; each row the
                    ' procedure returns is added as it is.
                    DirectCast(Me.dgvDays.DataSource, DataView).Table.Rows.Add(objNewRow)

                Next

                MessageBox.Show( _
                    "Import successful!", "Import", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The view and data access object are released only on the OK path, where they
                ' were created.
                objDataView.Dispose()
                objDataView = Nothing
                objDataAccess.Dispose()
                objDataAccess = Nothing
                objParams = Nothing

            End If

            ' The picker is disposed whether the user chose a term or cancelled.
            objTermPicker.Dispose()
            objTermPicker = Nothing

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

    ''' <summary>
    ''' A value key of one row's weekday flags and start and end times. EditSchedule uses it to find
    ''' rows by their contents, both to update them and to select them again afterwards.
    ''' </summary>
    Private Structure DayPattern

        Dim StartTime As Date
        Dim EndTime As Date
        Dim Sunday As Boolean
        Dim Monday As Boolean
        Dim Tuesday As Boolean
        Dim Wednesday As Boolean
        Dim Thursday As Boolean
        Dim Friday As Boolean
        Dim Saturday As Boolean

    End Structure

    Private Sub EditSchedule(ByVal objDays As FinalExamScheduleTemplateDay)
        EditSchedule(objDays, False)
    End Sub

    ''' <summary>
    ''' Opens the day dialog on objDays and, on OK, reads the results back from that same object.
    ''' blnNew True appends one row; False updates every grid row whose pattern matches one of the
    ''' selected rows.
    ''' </summary>
    Private Sub EditSchedule(ByVal objDays As FinalExamScheduleTemplateDay, ByVal blnNew As Boolean)

        Try

            ' Open Days Dialog
            Dim frm As New frmFinalExamScheduleTemplateDay(objDays)

            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                Dim objNewRow As DataRow
                Dim objDayPatterns As List(Of DayPattern)

                If blnNew Then

                    objNewRow =
                        DirectCast(Me.dgvDays.DataSource, DataView).Table.NewRow

                    ' The Days column holds the display text that GetCampusDaysOfWeek builds from
                    ' the seven weekday flags.
                    objNewRow("Days") =
                        GetCampusDaysOfWeek(objDays.Sunday,
                            objDays.Monday, objDays.Tuesday,
                            objDays.Wednesday, objDays.Thursday,
                            objDays.Friday, objDays.Saturday)

                    objNewRow("Sunday") = objDays.Sunday
                    objNewRow("Monday") = objDays.Monday
                    objNewRow("Tuesday") = objDays.Tuesday
                    objNewRow("Wednesday") = objDays.Wednesday
                    objNewRow("Thursday") = objDays.Thursday
                    objNewRow("Friday") = objDays.Friday
                    objNewRow("Saturday") = objDays.Saturday
                    objNewRow("Start Time") = objDays.StartTime
                    objNewRow("End Time") = objDays.EndTime

                    ' Exam fields are written only when an exam start is set. With SecondWeek set,
                    ' a day label L is stored as "2nd L", while the numeric day goes into
                    ' FinalExamDayOfWeek unchanged.
                    If objDays.FinalExamStartTime <> #12:00:00 AM# Then

                        objNewRow("Final Exam Start") = objDays.FinalExamStartTime
                        If objDays.SecondWeek Then
                            objNewRow("Final Exam Day Of Week") =
                                "2nd " & GetCampusDayOfWeek(objDays.FinalExamDayOfWeek)
                        Else
                            objNewRow("Final Exam Day Of Week") =
                                GetCampusDayOfWeek(objDays.FinalExamDayOfWeek)
                        End If
                        objNewRow("FinalExamDayOfWeek") = objDays.FinalExamDayOfWeek
                        ' An exam end is written only together with an exam start, and only if it
                        ' is not midnight.
                        If objDays.FinalExamEndTime <> #12:00:00 AM# Then _
                            objNewRow("Final Exam End") = objDays.FinalExamEndTime

                    End If

                    objNewRow("Changed") = 1
                    objNewRow("Deleted") = 0
                    ' The Original columns are set equal to the current values, so the new row
                    ' starts with no pending pattern change.
                    objNewRow("OriginalSunday") = objDays.Sunday
                    objNewRow("OriginalMonday") = objDays.Monday
                    objNewRow("OriginalTuesday") = objDays.Tuesday
                    objNewRow("OriginalWednesday") = objDays.Wednesday
                    objNewRow("OriginalThursday") = objDays.Thursday
                    objNewRow("OriginalFriday") = objDays.Friday
                    objNewRow("OriginalSaturday") = objDays.Saturday
                    objNewRow("OriginalStartTime") = objDays.StartTime
                    objNewRow("OriginalEndTime") = objDays.EndTime
                    objNewRow("SecondWeek") = objDays.SecondWeek

                    DirectCast(Me.dgvDays.DataSource, DataView).Table.Rows.Add(objNewRow)

                Else

                    ' The selected rows' patterns are saved before anything is written, because
                    ' the update loop can overwrite a row's pattern and the loops below need its
                    ' earlier values.
                    objDayPatterns = New List(Of DayPattern)

                    For Each objDayPattern As DataGridViewRow In Me.dgvDays.SelectedRows

                        objDayPatterns.Add(
                            New DayPattern() With {
                                .StartTime = CDate(objDayPattern.Cells("Start Time").Value),
                                .EndTime = CDate(objDayPattern.Cells("End Time").Value),
                                .Sunday = CBool(objDayPattern.Cells("Sunday").Value),
                                .Monday = CBool(objDayPattern.Cells("Monday").Value),
                                .Tuesday = CBool(objDayPattern.Cells("Tuesday").Value),
                                .Wednesday = CBool(objDayPattern.Cells("Wednesday").Value),
                                .Thursday = CBool(objDayPattern.Cells("Thursday").Value),
                                .Friday = CBool(objDayPattern.Cells("Friday").Value),
                                .Saturday = CBool(objDayPattern.Cells("Saturday").Value)
                            }
                        )

                    Next

                    For Each objDayPattern In objDayPatterns

                        ' Matching is by value, so any grid row with the same weekdays and times
                        ' as a selected row is updated too, not only the selected one.
                        For Each objRow As DataGridViewRow In Me.dgvDays.Rows

                            If objRow.Cells("Start Time").Value = objDayPattern.StartTime AndAlso
                                objRow.Cells("End Time").Value = objDayPattern.EndTime AndAlso
                                objRow.Cells("Sunday").Value = objDayPattern.Sunday AndAlso
                                objRow.Cells("Monday").Value = objDayPattern.Monday AndAlso
                                objRow.Cells("Tuesday").Value = objDayPattern.Tuesday AndAlso
                                objRow.Cells("Wednesday").Value = objDayPattern.Wednesday AndAlso
                                objRow.Cells("Thursday").Value = objDayPattern.Thursday AndAlso
                                objRow.Cells("Friday").Value = objDayPattern.Friday AndAlso
                                objRow.Cells("Saturday").Value = objDayPattern.Saturday Then

                                ' In a single edit the row gets the dialog's new weekdays, Days
                                ' text and times; in a multi edit those cells keep each row's own
                                ' values.
                                If Not objDays.MultiEdit Then

                                    objRow.Cells("Days").Value =
                                        GetCampusDaysOfWeek(objDays.Sunday,
                                            objDays.Monday, objDays.Tuesday,
                                            objDays.Wednesday, objDays.Thursday,
                                            objDays.Friday, objDays.Saturday)

                                    objRow.Cells("Sunday").Value = objDays.Sunday
                                    objRow.Cells("Monday").Value = objDays.Monday
                                    objRow.Cells("Tuesday").Value = objDays.Tuesday
                                    objRow.Cells("Wednesday").Value = objDays.Wednesday
                                    objRow.Cells("Thursday").Value = objDays.Thursday
                                    objRow.Cells("Friday").Value = objDays.Friday
                                    objRow.Cells("Saturday").Value = objDays.Saturday
                                    objRow.Cells("Start Time").Value = objDays.StartTime
                                    objRow.Cells("End Time").Value = objDays.EndTime

                                End If

                                ' A midnight exam start, for example one left unset because the
                                ' rows differed, leaves the row's exam day and times as they were.
                                If objDays.FinalExamStartTime <> #12:00:00 AM# Then

                                    objRow.Cells("Final Exam Start").Value = objDays.FinalExamStartTime
                                    If objDays.SecondWeek Then
                                        objRow.Cells("Final Exam Day Of Week").Value =
                                            "2nd " & GetCampusDayOfWeek(objDays.FinalExamDayOfWeek)
                                    Else
                                        objRow.Cells("Final Exam Day Of Week").Value =
                                            GetCampusDayOfWeek(objDays.FinalExamDayOfWeek)
                                    End If
                                    objRow.Cells("FinalExamDayOfWeek").Value = objDays.FinalExamDayOfWeek
                                    If objDays.FinalExamEndTime <> #12:00:00 AM# Then _
                                        objRow.Cells("Final Exam End").Value = objDays.FinalExamEndTime

                                End If

                                ' Changed and SecondWeek are written on every matched row whatever
                                ' the mode, so a multi edit applies the dialog's SecondWeek to all
                                ' matched rows.
                                objRow.Cells("Changed").Value = 1
                                objRow.Cells("SecondWeek").Value = objDays.SecondWeek

                            End If

                        Next

                    Next

                    ' Send DataView changes to DataTable
                    DirectCast( _
                        Me.dgvDays.DataSource, DataView).Table.AcceptChanges()

                    ' Clear selected items
                    Me.dgvDays.ClearSelection()

                    ' Selects again each row that still matches a saved pattern. A row whose
                    ' weekdays or times were just changed no longer matches its saved pattern and
                    ' stays unselected.
                    For Each objDayPattern In objDayPatterns

                        For Each objRow As DataGridViewRow In Me.dgvDays.Rows

                            If objRow.Cells("Start Time").Value = objDayPattern.StartTime AndAlso
                                objRow.Cells("End Time").Value = objDayPattern.EndTime AndAlso
                                objRow.Cells("Sunday").Value = objDayPattern.Sunday AndAlso
                                objRow.Cells("Monday").Value = objDayPattern.Monday AndAlso
                                objRow.Cells("Tuesday").Value = objDayPattern.Tuesday AndAlso
                                objRow.Cells("Wednesday").Value = objDayPattern.Wednesday AndAlso
                                objRow.Cells("Thursday").Value = objDayPattern.Thursday AndAlso
                                objRow.Cells("Friday").Value = objDayPattern.Friday AndAlso
                                objRow.Cells("Saturday").Value = objDayPattern.Saturday Then _
                                    objRow.Selected = True

                        Next

                    Next

                End If

                ' Set Changed to indicate that the inserts need to be made
                Me.DataChanged = True

            End If

            ' The dialog is disposed whether it returned OK or not; an exception thrown before
            ' this point skips the call.
            frm.Dispose()
            frm = Nothing

        Catch objException As Exception

            ErrorHandler(objException)

        End Try

    End Sub

#End Region

End Class
