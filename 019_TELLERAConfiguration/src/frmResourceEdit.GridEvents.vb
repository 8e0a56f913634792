' Event handlers for a resource edit form: they keep the pricing, production-item and image grids
' consistent as the user edits them, and tie a few checkboxes and the description box to related
' controls. Each user change sets the form's DataChanged flag and marks the affected grid row with
' Edited = 1. A pair of one-shot timers moves editing to a chosen cell once the grid has finished
' its own event. Percent input in the pricing grid is handed from CellParsing to DataError through
' blnUsePercent and intPercent. New and deleted images go into dvwImages' table, and FillImages
' then refreshes the image grid.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmResourceEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Private WithEvents dtbImages As DataTable

#Region " Events "

#Region " dgvPricing "
    Private Sub dgvPricing_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellEndEdit
        Try
            ' Records the column just edited so the timer tick can reopen that column on the
            ' selected row. Column 0 doubles as "nothing pending", so an edit in the first column
            ' is never resumed.
            intPricingColumn = e.ColumnIndex
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tmrEditNextCell_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrEditNextCell.Tick
        Try
            ' Disabling first makes each Enable a single tick, so the jump to the next cell
            ' happens only once.
            tmrEditNextCell.Enabled = False

            If intPricingColumn <> 0 Then
                dgvPricing.CurrentCell = dgvPricing.RowSelected.Cells(intPricingColumn)
                dgvPricing.BeginEdit(True)
            End If
            ' Clearing the column means a later tick does nothing unless another edit is recorded
            ' first.
            intPricingColumn = 0
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " dgvProductionItems "
    Private Sub tmrItemEditNextCell_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrItemEditNextCell.Tick
        Try
            ' The move runs from a timer rather than inside RowEnter because setting CurrentCell
            ' while the grid is still changing rows is a reentrant call the DataGridView rejects.
            tmrItemEditNextCell.Enabled = False

            If dgvProductionItems.RowSelected IsNot Nothing Then
                ' Editing always resumes in column index 2 of the selected row.
                dgvProductionItems.CurrentCell = dgvProductionItems.RowSelected.Cells(2)
                dgvProductionItems.BeginEdit(True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Form "

    Private Sub chkMaintainInventory_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMaintainInventory.CheckedChanged
        Try
            If chkMaintainInventory.Checked Then
                lblQuantityAvailable.Enabled = True
                txtQuantityAvailable.Enabled = True
            Else
                ' The quantity is zeroed before the box is disabled, so a resource that no longer
                ' keeps inventory does not keep a hidden stock value.
                txtQuantityAvailable.Value = 0
                lblQuantityAvailable.Enabled = False
                txtQuantityAvailable.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnNewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewImage.Click
        Dim intOriginalCount As Integer
        Dim strFile As String
        Dim blnError As Boolean
        Dim blnOneError As Boolean
        Dim intDescriptionMaxLength As Integer
        Dim drwColumn As DataRow
        Dim drwNewRow As DataRow
        Dim imgPrevious As System.Drawing.Image

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Several files can be picked at once, and each is handled on its own in the loop
            ' below.
            If opnImage.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                DataChanged = True
                ' The count before adding is the view index of the first new row, which is
                ' selected at the end when every file loaded.
                intOriginalCount = dvwImages.Count
                ' Clearing the sort keeps new rows at the end of the view in the order added, so
                ' that index stays correct.
                dvwImages.Sort = Nothing
                For Each strFile In opnImage.FileNames
                    blnError = False
                    Try
                        ' Loading each file into picImage is the test for a valid image. A file
                        ' that throws is skipped and reported after the loop, and the other files
                        ' still go through.
                        imgPrevious = picImage.Image
                        picImage.Image = System.Drawing.Image.FromFile(strFile)
                        ' The old image is disposed only after the new one is assigned, so the
                        ' picture box never points at a disposed image.
                        If imgPrevious IsNot Nothing Then imgPrevious.Dispose()
                    Catch
                        blnError = True
                        blnOneError = True
                    End Try

                    If Not blnError Then
                        ' The Description column size is read from the resource's column
                        ' definitions. If no row there is named Description, the length stays 0
                        ' and the description becomes empty.
                        For Each drwColumn In CType(TELLERAObject, Resource).ImageColumnDefinition.Rows
                            If drwColumn("ColumnName") = "Description" Then
                                intDescriptionMaxLength = CInt(drwColumn("ColumnSize"))
                                Exit For
                            End If
                        Next
                        drwNewRow = dvwImages.Table.NewRow
                        ' New rows take the negated counter as their ID, and the counter then
                        ' rises by one. A counter of 3 gives ID -3, and the next image gets -4.
                        drwNewRow("ID") = -intImageCounter
                        ' The description comes from the file name, with the path and the
                        ' extension removed, and is cut to the column size. Example:
                        ' "C:\pics\stage.jpg" gives "stage".
                        drwNewRow("Description") = Strings.Left(IO.Path.GetFileNameWithoutExtension(strFile), intDescriptionMaxLength)
                        ' PreExisting = 0 and Edited = 1 mark the row as a new image that needs
                        ' saving.
                        drwNewRow("PreExisting") = 0
                        drwNewRow("Edited") = 1
                        ' The image is stored as a Base64 string or as raw bytes, to match the
                        ' type of the Image column.
                        If blnImageColumnIsString Then
                            drwNewRow("Image") = Convert.ToBase64String(My.Computer.FileSystem.ReadAllBytes(strFile))
                        Else
                            drwNewRow("Image") = My.Computer.FileSystem.ReadAllBytes(strFile)
                        End If
                        ' The extension is taken from the last dot onward, dot included.
                        ' "C:\pics\stage.jpg" gives ".jpg".
                        drwNewRow("FileExtension") = Mid(strFile, InStrRev(strFile, "."))
                        intImageCounter += 1
                        dvwImages.Table.Rows.Add(drwNewRow)
                    End If
                Next
                ' AcceptChanges sets every row's state to unchanged, so pending work is tracked
                ' through the Edited column and not through the DataTable's row states.
                dvwImages.Table.AcceptChanges()
                FillImages()
                If blnOneError Then
                    MessageBox.Show("Some files could not be attached because they were not valid image files.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' The first newly added row is selected only when no file failed.
                    dgvImages.CurrentCell = dgvImages.Rows(intOriginalCount).Cells(0)
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnDeleteImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteImage.Click
        Dim lstDeleteRows As List(Of DataGridViewRow)
        Dim drwRow As DataGridViewRow

        Try
            Me.Cursor = Cursors.WaitCursor

            DataChanged = True
            lstDeleteRows = New List(Of DataGridViewRow)

            ' The selected rows are copied into a list first, so the edits below run over a fixed
            ' set of rows even if the selection changes.
            For Each drwRow In dgvImages.SelectedRows
                lstDeleteRows.Add(drwRow)
            Next

            For Each drwRow In lstDeleteRows
                ' Deletion is recorded by flagging the row as edited and clearing its image value
                ' (an empty string or DBNull, to match the column type). The row itself is not
                ' removed.
                drwRow.Cells("Edited").Value = 1
                If blnImageColumnIsString Then
                    drwRow.Cells("Image").Value = String.Empty
                Else
                    drwRow.Cells("Image").Value = DBNull.Value
                End If
            Next

            dvwImages.Table.AcceptChanges()
            FillImages()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region " dgvImages "
    Private Sub dgvImages_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellEnter
        ' Entering any cell shows that row's image in the preview.
        DisplayImage()
    End Sub

    Private Sub dgvImages_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellValueChanged
        Try
            ' The header row (index -1) is ignored. The Edited check also stops recursion: setting
            ' Edited raises this event again, but by then the value is already 1.
            If Not e.RowIndex < 0 AndAlso dgvImages.Rows(e.RowIndex).Cells("Edited").Value <> 1 Then
                DataChanged = True
                dgvImages.Rows(e.RowIndex).Cells("Edited").Value = 1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " dgvProductionItems "

    Private Sub dgvProductionItems_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProductionItems.CellValueChanged
        Try
            If e.RowIndex >= 0 Then
                ' Any change marks the row edited before the value is checked.
                dgvProductionItems.Rows(e.RowIndex).Cells("Edited").Value = 1
                ' An emptied cell becomes 0. A value below 0 or above 999999 (for example 1000000)
                ' is reset to 0 and the user is told the allowed range.
                If IsNull(dgvProductionItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    dgvProductionItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                ElseIf dgvProductionItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse dgvProductionItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999 Then
                    dgvProductionItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    MessageBox.Show("Value must be a numeric value between 0 and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' SetProductionItem runs after every accepted or corrected change.
                SetProductionItem()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvProductionItems_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvProductionItems.DataError
        Try
            ' Format and argument errors from combo-box columns are dropped silently, so a bad
            ' combo value shows no message.
            If (TypeOf e.Exception Is FormatException OrElse TypeOf e.Exception Is ArgumentException) AndAlso TypeOf dgvProductionItems.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                Exit Sub
            ElseIf TypeOf e.Exception Is FormatException Then
                ' A bad number is logged quietly, then replaced by a range message that the Catch
                ' below reports through ErrorHandler. Any other error is rethrown to the same
                ' Catch.
                ErrorHandler(e.Exception, False)
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvProductionItems_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProductionItems.RowEnter
        Try
            If dgvProductionItems.CurrentCell IsNot Nothing Then
                ' A row change only starts the timer, and its tick moves editing into column 2
                ' after the grid has finished entering the row.
                tmrItemEditNextCell.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " dgvPricing "

    Private Sub dgvPricing_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.CellValueChanged
        Try
            ' Header-row changes are ignored.
            If e.RowIndex < 0 Then Exit Sub

            ' Choosing a pricing method sets the matching PricingMethodID and zeroes the amounts
            ' that method does not use. For example, "Hourly (Specific)" keeps Price, Discount,
            ' Min. Charge, Max. Charge and Hours, and clears Flat Price, Half Day Price and Full
            ' Day Price.
            If e.ColumnIndex = dgvPricing.Columns("Pricing Method").Index Then
                ' A null method becomes an empty string, which matches no case, so PricingMethodID
                ' is left unchanged while the read-only cells are still refreshed.
                Select Case Nz(dgvPricing.Rows(e.RowIndex).Cells("Pricing Method").Value, String.Empty).ToString
                    Case "Unit"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Unit
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                    Case "Hourly (Reserved Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyReserved
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                    Case "Hourly (Event Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlyEvent
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                    Case "Hourly (Service Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HourlySetupTeardown
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                    Case "Hourly (Specific)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Hourly
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0

                    Case "Half Day/Full Day (Reserved Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Daily
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                    Case "Half Day/Full Day (Event Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.Halfday
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                    Case "Half Day/Full Day (Service Time)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.HalfdaySetupTeardown
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0

                    Case "(none)"
                        dgvPricing.Rows(e.RowIndex).Cells("PricingMethodID").Value = PricingMethod.None
                        dgvPricing.Rows(e.RowIndex).Cells("Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Discount").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Min. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Max. Charge").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Flat Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Half Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Full Day Price").Value = 0
                        dgvPricing.Rows(e.RowIndex).Cells("Hours").Value = 0

                End Select

                ' Read-only cells are refreshed after the unused amounts are zeroed, so the locked
                ' cells show 0.
                SetReadOnlyPricingCells()
            End If

            ' Every change, including a method change, flags the row as edited.
            dgvPricing.Rows(e.RowIndex).Cells("Edited").Value = 1

            If IsNull(dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
            ElseIf e.ColumnIndex <> dgvPricing.Columns("Pricing Method").Index AndAlso (dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999) Then
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                MessageBox.Show("Value must be a numeric value between 0 and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvPricing_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvPricing.DataError
        Try
            If (TypeOf e.Exception Is FormatException OrElse TypeOf e.Exception Is ArgumentException) AndAlso TypeOf dgvPricing.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                Exit Sub
            ElseIf dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso blnUsePercent Then
                blnUsePercent = False
                dgvPricing.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = intPercent
                e.Cancel = False
            ElseIf TypeOf e.Exception Is FormatException Then
                ErrorHandler(e.Exception, False)
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvPricing_CellParsing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles dgvPricing.CellParsing
        Try
            ' Input is treated as a percent only in a percent column and only when it contains "%"
            ' and is numeric once the sign is removed. "12.5%" qualifies, but "abc%" does not and
            ' goes through normal parsing.
            If dgvPricing.PercentColumns.Contains(e.ColumnIndex) AndAlso e.Value.ToString.Contains("%") AndAlso IsNumeric(e.Value.ToString.Replace("%", String.Empty)) Then
                intPercent = CSng(e.Value.ToString.Replace("%", String.Empty))
                blnUsePercent = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Discount "

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            ' The window title follows the description as it is typed.
            Me.Text = txtDescription.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Images Tab "

    Private Sub chkAvailableOnWeb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAvailableOnWeb.CheckedChanged
        SetExpressCheckout()
    End Sub
    Private Sub chkOverrideDescription_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOverrideDescription.CheckedChanged
        SetOverrideDescription()
    End Sub

#End Region

#Region " Tab Item "

    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged
        ' A Static local keeps its value between calls for this form instance, so the pricing
        ' setup below runs only the first time the Pricing tab is shown.
        Static blnPricingGridFilled As Boolean

        Try
            If tabItem.SelectedTab Is tabPricing AndAlso Not blnPricingGridFilled Then
                ' The flag is set before the row-count check, so a grid with more than 250 rows is
                ' never set up here, even on later visits.
                blnPricingGridFilled = True
                ' Read-only cells are set row by row only for grids of 250 rows or fewer.
                If dgvPricing.Rows.Count <= 250 Then
                    For Each drw As DataGridViewRow In dgvPricing.Rows
                        SetReadOnlyPricingCells(drw.Index)
                    Next
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
