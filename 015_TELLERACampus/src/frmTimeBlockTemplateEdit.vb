' Edits a time block template: its description plus a grid of day patterns bound to a DataView,
' where each row holds seven weekday flags, start and end times, a prime-time flag and matching
' Original values. Rows are never removed from the table here. Instead, the add, edit, delete,
' prime-time and import actions set the Changed and Deleted columns and set DataChanged. Because
' the table is committed with AcceptChanges, these flag columns, rather than ADO.NET row states,
' record what changed. FillForm binds the template's Days view to the grid, and GetFieldValues
' commits the table and writes the description and that same view back. Most button handlers
' forward to private methods that catch their own exceptions and pass them to ErrorHandler.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmTimeBlockTemplateEdit

    ''' <summary>
    ''' The template is handed to the base form; FillForm and GetFieldValues later reach it through
    ''' TELLERAObject and cast it back to TimeBlockTemplate.
    ''' </summary>
    Public Sub New(ByVal objCampusTimeBlockTemplate As TimeBlockTemplate)
        MyBase.New(objCampusTimeBlockTemplate)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteDays()
    End Sub

    ''' <summary>
    ''' Double-clicking the grid takes the same path as the Edit button.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvDays.DoubleClick
        EditDays()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        AddDays()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ImportDaysFromTerm()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        dgvDays.ClearSelection()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        dgvDays.SelectAll()
    End Sub

    Private Sub btnSetPrimeTime_Click(sender As System.Object, e As System.EventArgs) Handles btnSetPrimeTime.Click
        SetPrimeTime()
    End Sub


    Protected Overrides Sub FillForm()
        MyBase.FillForm()

        'Day Patterns
        dgvDays.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
        txtDescription.Text = (CType(MyBase.TELLERAObject, TimeBlockTemplate)).Description
        dgvDays.DataSource = (CType(MyBase.TELLERAObject, TimeBlockTemplate)).Days
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        ' Commits pending edits in the bound table so every row is Unchanged before the view goes
        ' back to the template; edits and deletions survive only as Changed and Deleted column
        ' values.
        CType(dgvDays.DataSource, DataView).Table.AcceptChanges()

        CType(MyBase.TELLERAObject, TimeBlockTemplate).Description = txtDescription.Text
        ' The grid's own view is assigned back, so the template's Days receives every row,
        ' including those flagged Deleted.
        CType(MyBase.TELLERAObject, TimeBlockTemplate).Days = CType(dgvDays.DataSource, DataView)
    End Sub

    Private Sub AddDays()
        Try
            ' A blank day object built over the grid's view; the True argument makes
            ' EditDayPatterns append a new row, and only if the dialog returns OK.
            Dim objCampusTimeBlockTemplateDay As New TimeBlockTemplateDay(CType(dgvDays.DataSource, DataView))
            EditDayPatterns(objCampusTimeBlockTemplateDay, True)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditSingleDay()
        Try
            Dim objCampusTimeBlockTemplateDay As New TimeBlockTemplateDay(CType(dgvDays.DataSource, DataView))
            ' EditDays calls this only when exactly one row is selected, so this row is the one
            ' being edited.
            Dim dgvr As DataGridViewRow = dgvDays.RowSelected


            objCampusTimeBlockTemplateDay.Sunday = dgvr.Cells("Sunday").Value
            objCampusTimeBlockTemplateDay.OriginalSunday = dgvr.Cells("OriginalSunday").Value

            objCampusTimeBlockTemplateDay.Monday = dgvr.Cells("Monday").Value
            objCampusTimeBlockTemplateDay.OriginalMonday = dgvr.Cells("OriginalMonday").Value

            objCampusTimeBlockTemplateDay.Tuesday = dgvr.Cells("Tuesday").Value
            objCampusTimeBlockTemplateDay.OriginalTuesday = dgvr.Cells("OriginalTuesday").Value

            objCampusTimeBlockTemplateDay.Wednesday = dgvr.Cells("Wednesday").Value
            objCampusTimeBlockTemplateDay.OriginalWednesday = dgvr.Cells("OriginalWednesday").Value

            objCampusTimeBlockTemplateDay.Thursday = dgvr.Cells("Thursday").Value
            objCampusTimeBlockTemplateDay.OriginalThursday = dgvr.Cells("OriginalThursday").Value

            objCampusTimeBlockTemplateDay.Friday = dgvr.Cells("Friday").Value
            objCampusTimeBlockTemplateDay.OriginalFriday = dgvr.Cells("OriginalFriday").Value

            objCampusTimeBlockTemplateDay.Saturday = dgvr.Cells("Saturday").Value
            objCampusTimeBlockTemplateDay.OriginalSaturday = dgvr.Cells("OriginalSaturday").Value

            objCampusTimeBlockTemplateDay.StartTime = dgvr.Cells("Start Time").Value
            objCampusTimeBlockTemplateDay.OriginalStartTime = dgvr.Cells("Start Time").Value

            objCampusTimeBlockTemplateDay.EndTime = dgvr.Cells("End Time").Value
            objCampusTimeBlockTemplateDay.OriginalEndTime = dgvr.Cells("End Time").Value

            ' Only the numeric PrimeTime column is read; the Prime Time text column is display
            ' only and is rebuilt from the flag when the dialog is accepted.
            objCampusTimeBlockTemplateDay.PrimeTime = dgvr.Cells("PrimeTime").Value

            ' Uses the edit overload, so on OK the dialog's values overwrite the selected row
            ' instead of adding one.
            EditDayPatterns(objCampusTimeBlockTemplateDay)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditDays()
        Try
            ' Raises the user message when the grid reports no selected row; the Catch below
            ' passes it to ErrorHandler.
            If dgvDays.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            ' With two or more rows selected nothing happens and no message is shown.
            If dgvDays.SelectedRows.Count = 1 Then
                EditSingleDay()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DeleteDays()
        DeleteDays(False)
    End Sub
    ''' <summary>
    ''' With blnAll True, every grid row is flagged without a selection check or prompt;
    ''' ImportDaysFromTerm relies on this after asking its own question. With False, only the
    ''' selected rows are flagged, after a Yes to a prompt whose default button is No.
    ''' </summary>
    Private Sub DeleteDays(ByVal blnAll As Boolean)
        Try
            If blnAll = False Then
                If dgvDays.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
                If MessageBox.Show("Is it OK to delete the selected Days?", "Verify Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            ' Rows are gathered into a list first, so the flagging loop works on a fixed set while
            ' their cell values change.
            Dim lstDataGridViewRows As New List(Of DataGridViewRow)
            If blnAll = True Then
                For Each dgvr As DataGridViewRow In dgvDays.Rows
                    lstDataGridViewRows.Add(dgvr)
                Next dgvr
            Else
                For Each dgvr As DataGridViewRow In dgvDays.SelectedRows
                    lstDataGridViewRows.Add(dgvr)
                Next dgvr
            End If

            For Each dgvr As DataGridViewRow In lstDataGridViewRows
                ' Rows stay in the table; Changed = 1 together with Deleted = 1 is how a removal
                ' is recorded.
                dgvr.Cells("Changed").Value = 1
                dgvr.Cells("Deleted").Value = 1
            Next

            ' Commits the flag edits as current values, the same state GetFieldValues leaves
            ' before the view goes back to the template.
            CType(dgvDays.DataSource, DataView).Table.AcceptChanges()

            DataChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ImportDaysFromTerm()
        Try
            ' The warning appears only if the grid already has rows; an empty grid goes straight
            ' to the term picker. Answering No leaves everything untouched.
            If dgvDays.Rows.Count > 0 AndAlso MessageBox.Show("Importing will replace ALL Days for this Template. Is it OK to continue?", "Clear Days", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            Dim dlgTermPicker As New frmTermPicker
            If dlgTermPicker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' Existing rows are flagged deleted only after a term is chosen with OK;
                ' cancelling the picker changes nothing.
                DeleteDays(True)

                Dim objDAC As New TELLERA.Common.DataAccessComponent
                Try
                Dim spcImportPatterns As SqlClient.SqlParameterCollection = objDAC.ParameterCollection
                ' The chosen term's DomainTermID is the only parameter passed to the import stored
                ' procedure.
                spcImportPatterns.Add("@DomainTermID", SqlDbType.Int).Value = dlgTermPicker.DomainTermID

                Dim dvImportPatterns As DataView = objDAC.Retrieve("tellera_CAM_TimeBlockPatterns_Import", "Days, StartTime", _
                                       "Days <> ''", spcImportPatterns)

                Dim drDay As DataRow
                For Each drImportPattern As DataRowView In dvImportPatterns
                    ' Each imported pattern becomes a new row marked Changed and not Deleted. Its
                    ' Original columns equal the imported values and PrimeTime is 0, so imported
                    ' days start without prime time.
                    drDay = DirectCast(dgvDays.DataSource, DataView).Table.NewRow
                    drDay("Days") = drImportPattern("Days")
                    drDay("Start Time") = drImportPattern("StartTime")
                    drDay("End Time") = drImportPattern("EndTime")
                    drDay("Changed") = 1
                    drDay("Deleted") = 0
                    drDay("Sunday") = drImportPattern("Sunday")
                    drDay("Monday") = drImportPattern("Monday")
                    drDay("Tuesday") = drImportPattern("Tuesday")
                    drDay("Wednesday") = drImportPattern("Wednesday")
                    drDay("Thursday") = drImportPattern("Thursday")
                    drDay("Friday") = drImportPattern("Friday")
                    drDay("Saturday") = drImportPattern("Saturday")

                    drDay("OriginalSunday") = drImportPattern("Sunday")
                    drDay("OriginalMonday") = drImportPattern("Monday")
                    drDay("OriginalTuesday") = drImportPattern("Tuesday")
                    drDay("OriginalWednesday") = drImportPattern("Wednesday")
                    drDay("OriginalThursday") = drImportPattern("Thursday")
                    drDay("OriginalFriday") = drImportPattern("Friday")
                    drDay("OriginalSaturday") = drImportPattern("Saturday")
                    drDay("OriginalStartTime") = drImportPattern("StartTime")
                    drDay("OriginalEndTime") = drImportPattern("EndTime")
                    drDay("PrimeTime") = 0
                    DirectCast(dgvDays.DataSource, DataView).Table.Rows.Add(drDay)
                Next drImportPattern
                ' Shown only after every row has been added; an exception while adding skips it,
                ' runs the Finally, and ends in the outer ErrorHandler.
                MessageBox.Show("Import successful!", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                dvImportPatterns.Dispose() : dvImportPatterns = Nothing
                spcImportPatterns = Nothing
                Finally
                    ' Runs whether or not retrieval or row building throws.
                    objDAC.Dispose()
                End Try
            End If

            dlgTermPicker.Dispose()
            dlgTermPicker = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub EditDayPatterns(ByVal objDays As TimeBlockTemplateDay)
        EditDayPatterns(objDays, False)
    End Sub


    ''' <summary>
    ''' Shows the day dialog over the given object and, on OK, reads that object's properties back.
    ''' When blnNew is True, one row is appended; when False, every selected grid row is overwritten
    ''' with the same values. Cancelling changes nothing and leaves DataChanged as it was.
    ''' </summary>
    Private Sub EditDayPatterns(ByVal objDays As TimeBlockTemplateDay, ByVal blnNew As Boolean)
        Try
            Dim dlgDayPatterns As New frmTimeBlockTemplateDay(objDays)
            If dlgDayPatterns.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim dvRow As DataRow
                If blnNew Then
                    dvRow = DirectCast(dgvDays.DataSource, DataView).Table.NewRow
                    ' Days holds the text GetCampusDaysOfWeek builds from the seven flags; it is
                    ' recomputed here and in the edit branch whenever the flags are written.
                    dvRow("Days") = GetCampusDaysOfWeek(objDays.Sunday, objDays.Monday, objDays.Tuesday, objDays.Wednesday, objDays.Thursday, objDays.Friday, objDays.Saturday)
                    dvRow("Sunday") = objDays.Sunday
                    dvRow("Monday") = objDays.Monday
                    dvRow("Tuesday") = objDays.Tuesday
                    dvRow("Wednesday") = objDays.Wednesday
                    dvRow("Thursday") = objDays.Thursday
                    dvRow("Friday") = objDays.Friday
                    dvRow("Saturday") = objDays.Saturday
                    dvRow("PrimeTime") = objDays.PrimeTime
                    dvRow("Start Time") = objDays.StartTime
                    dvRow("End Time") = objDays.EndTime

                    ' PrimeTime keeps the flag and Prime Time holds the text the grid shows, Yes
                    ' or empty; both are set together.
                    If objDays.PrimeTime Then
                        dvRow("Prime Time") = "Yes"
                    Else
                        dvRow("Prime Time") = String.Empty
                    End If
                    dvRow("Changed") = 1
                    dvRow("Deleted") = 0
                    ' For a new row the Original columns equal the current values, since there is
                    ' no earlier state to compare with.
                    dvRow("OriginalSunday") = objDays.Sunday
                    dvRow("OriginalMonday") = objDays.Monday
                    dvRow("OriginalTuesday") = objDays.Tuesday
                    dvRow("OriginalWednesday") = objDays.Wednesday
                    dvRow("OriginalThursday") = objDays.Thursday
                    dvRow("OriginalFriday") = objDays.Friday
                    dvRow("OriginalSaturday") = objDays.Saturday
                    dvRow("OriginalStartTime") = objDays.StartTime
                    dvRow("OriginalEndTime") = objDays.EndTime
                    DirectCast(dgvDays.DataSource, DataView).Table.Rows.Add(dvRow)
                Else
                    ' The Original columns are not touched in this branch, so they keep their
                    ' earlier values.
                    For Each dgvr As DataGridViewRow In dgvDays.SelectedRows
                        dgvr.Cells("Days").Value = GetCampusDaysOfWeek(objDays.Sunday, objDays.Monday, objDays.Tuesday, objDays.Wednesday, objDays.Thursday, objDays.Friday, objDays.Saturday)
                        dgvr.Cells("Sunday").Value = objDays.Sunday
                        dgvr.Cells("Monday").Value = objDays.Monday
                        dgvr.Cells("Tuesday").Value = objDays.Tuesday
                        dgvr.Cells("Wednesday").Value = objDays.Wednesday
                        dgvr.Cells("Thursday").Value = objDays.Thursday
                        dgvr.Cells("Friday").Value = objDays.Friday
                        dgvr.Cells("Saturday").Value = objDays.Saturday
                        dgvr.Cells("PrimeTime").Value = objDays.PrimeTime
                        dgvr.Cells("Start Time").Value = objDays.StartTime
                        dgvr.Cells("End Time").Value = objDays.EndTime
                        If objDays.PrimeTime Then
                            dgvr.Cells("Prime Time").Value = "Yes"
                        Else
                            dgvr.Cells("Prime Time").Value = String.Empty
                        End If
                        ' Deleted is not touched, so this edit does not change a row's Deleted
                        ' value.
                        dgvr.Cells("Changed").Value = 1
                    Next
                End If
                DataChanged = True
            End If

            dlgDayPatterns.Dispose()
            dlgDayPatterns = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetPrimeTime()
        Try
            If dgvDays.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            ' This path only turns prime time on; turning it off for an existing row goes through
            ' the day dialog.
            If MessageBox.Show("Is it OK to set the selected Days as 'Prime Time'?", "Verify Prime Time", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim lstDataGridViewRows As New List(Of DataGridViewRow)
            For Each dgvr As DataGridViewRow In dgvDays.SelectedRows
                lstDataGridViewRows.Add(dgvr)
            Next dgvr

            For Each dgvr As DataGridViewRow In lstDataGridViewRows
                dgvr.Cells("Changed").Value = 1
                ' Sets the stored flag to 1 and the display column to Yes together, matching what
                ' EditDayPatterns writes.
                dgvr.Cells("PrimeTime").Value = 1
                dgvr.Cells("Prime Time").Value = "Yes"
            Next

            ' Committed in the same way as DeleteDays, so the changes stay as current values with
            ' Changed marking the rows.
            CType(dgvDays.DataSource, DataView).Table.AcceptChanges()

            DataChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
