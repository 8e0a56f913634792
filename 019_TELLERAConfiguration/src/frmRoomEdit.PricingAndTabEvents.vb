' Handles the room edit form's pricing grid editing, per-tab grid setup, and its attachment and
' drawing grids. A typed percentage flows from CellParsing, which stores the number, to DataError,
' which writes it back when the grid's own parse fails. CellValueChanged then maps a chosen
' pricing method to its ID, zeros the amounts that method does not use, range-checks the value and
' flags the row as edited. CellEndEdit records a column that the timer tick later reopens for
' editing. Tab changes swap the form's AcceptButton and run each grid's read-only pass on the
' first visit only. Attachments are added as new rows holding the file contents and cleared by
' emptying their stored file, and every change sets DataChanged and the row's Edited cell.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.SqlDtos.DtoModels.Configuration

Partial Public Class frmRoomEdit
    Inherits Common.BaseObjects.EditForm

    ''' <summary>
    ''' Each of these once-only flags is set True the first time its branch in
    ''' tabItem_SelectedIndexChanged runs, so the per-row pass for that grid is not repeated while
    ''' the form is open.
    ''' </summary>
    Private blnUDFsSet As Boolean
    Private blnSetupTypesSet As Boolean
    Private blnAttachmentsSet As Boolean
    Private blnDrawingsSet As Boolean

    ''' <summary>
    ''' Plain pass-through to intFeatureResourceID; setting it has no side effects here.
    ''' </summary>
    Public Property FeatureResourceID() As Integer
        Get
            Return intFeatureResourceID
        End Get
        Set(ByVal Value As Integer)
            intFeatureResourceID = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain pass-through to _Recovery; setting it has no side effects here.
    ''' </summary>
    Public Property Recovery() As Boolean
        Get
            Return _Recovery
        End Get
        Set(ByVal Value As Boolean)
            _Recovery = Value
        End Set
    End Property

    'Beginning of code to handle editing capabilities of pricing grid
    Private Sub dgvPricing_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPricing.CellEndEdit
        Try
            ' Saved for tmrEditNextCell_Tick, which moves back into this column on the selected
            ' row.
            intPricingColumn = e.ColumnIndex

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub tmrEditNextCell_Tick(sender As Object, e As EventArgs) Handles tmrEditNextCell.Tick
        Try
            ' Disabling first makes each enable of the timer produce a single tick.
            tmrEditNextCell.Enabled = False
            ' The Integer is tested as a Boolean, so any nonzero column qualifies, and column 0 is
            ' never reopened because 0 also means nothing pending.
            If intPricingColumn Then
                ' DataGridView refuses a re-entrant change of the current cell from within its
                ' end-edit handling, so the move runs from the timer tick instead.
                dgvPricing.CurrentCell = dgvPricing.RowSelected.Cells(intPricingColumn)
                ' Passing True selects the cell's whole contents when editing starts.
                dgvPricing.BeginEdit(True)
            End If
            ' Clearing the column stops a later tick from reopening the same cell.
            intPricingColumn = 0

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub cboRoomClassification_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboRoomClassification.SelectionChangeCommitted, cboRoomClassification.SelectedValueValidated
        Try
            If Not blnSkipComponentsCheck Then
                ' The selected value is captured before SetComponentsTab and written back after
                ' it, so the combo still shows the user's choice whatever that call does to it.
                intRoomClassification = cboRoomClassification.SelectedValue
                SetComponentsTab()
                cboRoomClassification.SelectedValue = intRoomClassification
                cboRoomClassification.Focus()

            End If
            ' This runs even when blnSkipComponentsCheck skips the components refresh.
            SetCalendaringTBDRoom()
        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub dgvPricing_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellValueChanged
        Try
            ' A negative row index means a header cell, which holds no pricing data.
            If e.RowIndex < 0 Then Exit Sub
            If e.ColumnIndex = dgvPricing.Columns("Pricing Method").Index Then
                ' Nz turns a null choice into an empty string, which matches no Case, so nothing
                ' is zeroed but the read-only pass below still runs.
                Select Case Nz(dgvPricing.Rows(e.RowIndex).Cells("Pricing Method").Value, String.Empty).ToString()
                    Case "Unit"
                        'unit: 0 min charge, 0 max charge
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Unit
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    ' The three hourly methods keep Price, Discount, Min. Charge, Max. Charge and
                    ' Flat Price, and zero only the half day, full day and Hours columns.
                    Case "Hourly (Reserved Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyReservedTime
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    Case "Hourly (Event Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyEventTime
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    Case "Hourly (Service Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyServiceTime
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                    ' Hourly (Specific) is the only hourly method that keeps Hours; it zeros Flat
                    ' Price and the two day prices instead.
                    Case "Hourly (Specific)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlySpecific
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                    ' The half day/full day methods keep Discount, Half Day Price, Full Day Price
                    ' and Hours, and zero Price, both charge limits and Flat Price.
                    Case "Half Day/Full Day (Reserved Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfDayFullDayReservedTime
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                    Case "Half Day/Full Day (Event Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfDayFullDayEventTime
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                    Case "Half Day/Full Day (Service Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfDayFullDayServiceTime
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                    Case "(none)"
                        'no pricing method: 0 price, 0 discount, 0 min charge, 0 max charge
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.NA
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Discount").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0
                End Select
                ' Called with no row index after the method changes, so the read-only state
                ' follows the newly chosen method.
                SetReadOnlyPricingCells()

            End If
            DataChanged = True
            dgvPricing.Rows(e.RowIndex).Cells("Edited").Value = 1

            ' An emptied cell becomes 0 instead of staying null.
            If IsNull(dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
            ElseIf e.ColumnIndex <> dgvPricing.Columns("Pricing Method").Index AndAlso (dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                MessageBox.Show("Value must be a numeric value between 0 and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

            blnPricingChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub dgvSetupTypes_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvSetupTypes.DataError
        Try
            ' Only format failures are turned into the numeric-range message; the handler reports
            ' no other exception types.
            If TypeOf e.Exception Is FormatException Then
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves three grids, and the branches below apply to the pricing grid only;
    ''' errors from the attachment and drawing grids fall through to the rethrow.
    ''' </summary>
    Private Sub dgvPricing_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPricing.DataError, dgvAttachments.DataError, dgvDrawings.DataError
        Try
            ' Format or argument errors in the pricing grid's combo-box columns are ignored with
            ' no message.
            If sender Is dgvPricing AndAlso (TypeOf e.Exception Is FormatException OrElse TypeOf e.Exception Is ArgumentException) AndAlso TypeOf dgvPricing.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                Exit Sub
            End If

            ' A percentage staged by dgvPricing_CellParsing is written in here. Typing "15%" makes
            ' the grid's own parse fail, and this branch puts 15 into the cell and clears the flag
            ' so the next error is handled normally.
            If sender Is dgvPricing AndAlso dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso blnUsePercent = True Then
                blnUsePercent = False
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = intPercent
                e.Cancel = False
                Exit Sub
            End If

            If sender Is dgvPricing AndAlso TypeOf e.Exception Is FormatException Then
                ' The original format error goes to ErrorHandler with False first, and the user
                ' then sees the range message through the Catch below.
                ErrorHandler(e.Exception, False)
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub dgvPricing_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles dgvPricing.CellParsing
        Try
            ' Text such as "15%" qualifies only in percent columns, and only when the rest of the
            ' text is numeric. ParsingApplied is left unset, so the grid still parses the raw text
            ' and the failure reaches dgvPricing_DataError.
            If dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso e.Value.ToString().Contains("%") AndAlso IsNumeric(e.Value.ToString().Replace("%", String.Empty)) Then
                intPercent = e.Value.ToString().Replace("%", String.Empty)
                blnUsePercent = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    'End of code to handle editing capabilities of pricing grid

    'Beginning of code to handle ordering of tab index
    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The branch is chosen by the tab's caption text, so renaming a tab changes which
            ' branch runs.
            Select Case tabItem.SelectedTab.Text
                Case "Components"
                    ' On Components, Enter presses OK; the grid tabs clear AcceptButton so Enter
                    ' stays with grid editing.
                    AcceptButton = btnOK
                Case "Pricing", "Setup Types", "Attachments"
                    AcceptButton = Nothing

                    If tabItem.SelectedTab Is tabPricing AndAlso blnPricingSet = False Then
                        blnPricingSet = True
                        ' Grids with more than 250 rows skip the per-row read-only pass, and
                        ' because the flag is already True that pass is never retried for this
                        ' form.
                        If dgvPricing.Rows.Count <= 250 Then
                            For Each row As DataGridViewRow In dgvPricing.Rows
                                SetReadOnlyPricingCells(row.Index)

                            Next

                        End If

                    End If

                    ' The setup-type rows get their read-only state on the first visit to the tab.
                    If tabItem.SelectedTab Is tabSetupTypes AndAlso blnSetupTypesSet = False Then
                        blnSetupTypesSet = True
                        For Each row As DataGridViewRow In dgvSetupTypes.Rows
                            SetReadOnlySetupCells(row.Index)

                        Next

                    End If

                    ' The attachment rows get their read-only state on the first visit to the tab.
                    If tabItem.SelectedTab Is tabAttachments AndAlso blnAttachmentsSet = False Then
                        blnAttachmentsSet = True
                        For Each row As DataGridViewRow In dgvAttachments.Rows
                            SetReadOnlyAttachmentCells(row.Index)

                        Next

                    End If

                    ' The drawings grid uses the same once-only pattern, guarded by
                    ' blnDrawingsSet.
                    If tabItem.SelectedTab Is tabDrawings AndAlso blnDrawingsSet = False Then
                        blnDrawingsSet = True
                        For Each row As DataGridViewRow In dgvDrawings.Rows
                            SetReadOnlyDrawingCells(row.Index)

                        Next

                    End If

                Case Else
                    AcceptButton = btnOK
            End Select

            ' This check sits outside the Select, so the rows are sized to their contents on the
            ' first UDF visit whatever the tab's caption.
            If tabItem.SelectedTab Is tabUDFs AndAlso blnUDFsSet = False Then
                blnUDFsSet = True
                dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    'end of code to handle ordering of tab index

    'beginning of code to handle attachments
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Try
            Cursor = Cursors.WaitCursor

            If opnAttachment.ShowDialog(Me) = DialogResult.OK Then
                DataChanged = True
                ' The row count is taken before adding, so it becomes the index of the first new
                ' row; with 3 existing rows, the cursor lands on row 3 after FillAttachments.
                Dim intLastIndex As Integer = dvwAttachments.Count
                Dim intLimit As Integer
                Dim row As DataRow
                ' With the sort cleared, the view shows rows in table order, so the new rows come
                ' after the existing ones and match intLastIndex.
                dvwAttachments.Sort = vbNullString

                For Each strFileName As String In opnAttachment.FileNames

                    ' Retrieve the maximum Length for Description. No assumptions

                    For Each drRow As DataRow In CType(TELLERAObject, Room).AttachmentColumnDefinition.Rows
                        If drRow("ColumnName") = "Description" Then
                            intLimit = drRow("ColumnSize")
                            Exit For
                        End If
                    Next

                    row = dvwAttachments.Table.NewRow

                    ' Each new row gets the negated counter, which then advances, so rows added in
                    ' one session get distinct IDs.
                    row("ID") = -intAttachmentCounter
                    ' Description is the name after the last backslash without its extension.
                    ' File Name keeps it. For "C:\docs\plan.pdf" this gives "plan" and
                    ' "plan.pdf". Both are cut to the Description column size.
                    row("Description") = Strings.Left(IO.Path.GetFileNameWithoutExtension(strFileName), intLimit)
                    row("File Name") = Strings.Left(Mid(strFileName, InStrRev(strFileName, "\") + 1, strFileName.Length - InStrRev(strFileName, "\")), intLimit)
                    ' PreExisting 0 together with Edited 1 marks the row as new and unsaved.
                    row("PreExisting") = 0
                    row("Edited") = 1
                    intAttachmentCounter += 1

                    ' The whole file is read into memory and stored as Base64 text when the column
                    ' is a string, or as raw bytes otherwise.
                    If blnAttachmentColumnIsString Then
                        row("StoredFile") = Convert.ToBase64String(My.Computer.FileSystem.ReadAllBytes(strFileName))
                    Else
                        row("StoredFile") = My.Computer.FileSystem.ReadAllBytes(strFileName)

                    End If
                    dvwAttachments.Table.Rows.Add(row)

                Next

                FillAttachments()

                ' This moves to the first file added, which follows from the index taken before
                ' the loop.
                dgvAttachments.CurrentCell = dgvAttachments.Rows(intLastIndex).Cells(0)

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            Cursor = Cursors.Default

        End Try
    End Sub


    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Throwing the message with TELLERAException lets ErrorHandler show it and stops
            ' before any row is touched.
            If dgvAttachments.SelectedRows.Count = 0 Then
                'make sure they selected an item from the list

                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            End If
            Cursor = Cursors.WaitCursor

            DataChanged = True
            ' The selected rows are copied first, so the edits and FillAttachments below do not
            ' change the collection being looped over.
            Dim lstRows As List(Of DataGridViewRow) = New List(Of DataGridViewRow)()

            For Each drg As DataGridViewRow In dgvAttachments.SelectedRows
                lstRows.Add(drg)
            Next

            For Each drgRow As DataGridViewRow In lstRows
                ' Rows are not removed; a cleared StoredFile together with Edited 1 marks the
                ' attachment as deleted.
                drgRow.Cells("Edited").Value = 1

                If blnAttachmentColumnIsString Then
                    drgRow.Cells("StoredFile").Value = String.Empty
                Else
                    drgRow.Cells("StoredFile").Value = DBNull.Value
                End If
            Next

            ' AcceptChanges resets every row's RowState to Unchanged, so the Edited column is the
            ' only record of these changes.
            dvwAttachments.Table.AcceptChanges()

            FillAttachments()

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub dgvAttachments_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvAttachments.CellValueChanged
        Try
            If e.RowIndex < 0 Then
                Exit Sub

            End If

            ' Testing for 1 first stops recursion, because setting Edited raises CellValueChanged
            ' again and that second call then finds 1 and does nothing.
            If dgvAttachments.Rows(e.RowIndex).Cells("Edited").Value <> 1 Then
                DataChanged = True
                dgvAttachments.Rows(e.RowIndex).Cells("Edited").Value = 1

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub
    'end of code to handle attachments

    Private Sub dgvDrawings_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDrawings.CellValueChanged
        Try
            If e.RowIndex < 0 Then
                Exit Sub

            End If

            ' The same guard as the attachment grid: only the first change of a row marks it,
            ' which ends the event raised by setting Edited itself.
            If dgvDrawings.Rows(e.RowIndex).Cells("Edited").Value <> 1 Then
                DataChanged = True
                dgvDrawings.Rows(e.RowIndex).Cells("Edited").Value = 1

            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try
    End Sub

End Class
'End of code to handle linked drawings
