' Event handlers for the room edit form, covering images, attachments, drawings, setup types,
' pricing, user-defined fields, building choice and check-in. Most handlers edit the bound
' DataView tables or grid rows, set DataChanged, flag each touched row with Edited = 1 and then
' call a Fill method to rebuild the grid. Removing an image or drawing keeps its row and only
' blanks its Image or File Location value. New rows get negative IDs taken from form-level
' counters. Exceptions go to ErrorHandler, and handlers that show the wait cursor restore it in
' Finally.
#Region " Imports "

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports System.IO

#End Region

Partial Public Class frmRoomEdit
  Inherits Common.BaseObjects.EditForm

#Region " Class Level Declarations "

  ' Tracker Variables

#End Region

#Region " Controls "

#End Region

#Region " Event Handlers "

#Region " Images "

  ''' <summary>
  ''' Each chosen file except a PDF is loaded once as a bitmap to test it. Files that fail are
  ''' skipped and reported together at the end. Every accepted file becomes a new row holding its
  ''' bytes, stored as Base64 text when the Image column is a string and as raw bytes otherwise.
  ''' When every file was valid, the first new row is selected.
  ''' </summary>
  Private Sub btnNewImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewImage.Click

    Try

      Me.Cursor = Cursors.WaitCursor

      If opnImage.ShowDialog(Me) = DialogResult.OK Then
        DataChanged = True
        ' The row count before anything is added is the index of the first new row, as long as the
        ' view is unsorted. For example, with 4 existing rows the first added file lands at index
        ' 4.
        Dim intRowCount As Integer = dvwImages.Count
        Dim blnInvalidFileFound As Boolean = False
        Dim imgLoaded As Image = Nothing
        ' Clearing the sort keeps the view in table order, so the rows added below follow the
        ' existing ones.
        dvwImages.Sort = Nothing
        For Each strFile As String In opnImage.FileNames
          Dim blnNotImageFile As Boolean = False
          ' Mid from the last "." gives the extension with its dot. The comparison ignores
          ' case, so ".pdf" in any case skips the bitmap check.
          If Not String.Equals(Mid(strFile, InStrRev(strFile, ".")), ".pdf", StringComparison.OrdinalIgnoreCase) Then
            Try
              ' Each valid picture replaces the preview, and the one shown before it is disposed,
              ' so after the loop the preview holds the last valid file.
              Dim imgNew As Image = Bitmap.FromFile(strFile)
              picImage.Image = imgNew
              If imgLoaded IsNot Nothing Then imgLoaded.Dispose()
              imgLoaded = imgNew
            Catch
              ' Any failure to load the file as a bitmap counts as "not an image". PDFs never
              ' reach this test, so they are always accepted.
              blnNotImageFile = True
              blnInvalidFileFound = True
            End Try
          End If

          If Not blnNotImageFile Then
            Dim drwImage As DataRow
            Dim intDescriptionSize As Integer
            ' The Description width comes from the room's image column definitions. If no row is
            ' named Description, the size stays 0 and Strings.Left yields an empty description.
            For Each drw As DataRow In CType(TELLERAObject, Room).ImageColumnDefinition.Rows
              If drw("ColumnName") = "Description" Then
                intDescriptionSize = CInt(drw("ColumnSize"))
                Exit For
              End If
            Next
            drwImage = dvwImages.Table.NewRow
            ' The ID is the negated counter, and the counter then goes up by one. With a counter
            ' of 3, two files get IDs -3 and -4.
            drwImage("ID") = -intImageCounter
            ' The description is the file name with its folder and extension removed, then cut
            ' to the Description column size. For example, "C:\Pics\lobby.jpg" gives "lobby".
            drwImage("Description") = Strings.Left(Path.GetFileNameWithoutExtension(strFile), intDescriptionSize)
            drwImage("PreExisting") = 0
            drwImage("Edited") = 1
            If blnImageColumnIsString Then
              drwImage("Image") = System.Convert.ToBase64String(My.Computer.FileSystem.ReadAllBytes(strFile))
            Else
              drwImage("Image") = My.Computer.FileSystem.ReadAllBytes(strFile)
            End If
            ' The stored extension keeps its dot, for example ".jpg".
            drwImage("FileExtension") = Mid(strFile, InStrRev(strFile, "."))
            intImageCounter += 1
            dvwImages.Table.Rows.Add(drwImage)
          End If
        Next
        ' AcceptChanges marks the new rows as unchanged in the DataTable, so the Edited column,
        ' not the row state, records what needs saving.
        dvwImages.Table.AcceptChanges()
        FillImages()
        If blnInvalidFileFound Then
          MessageBox.Show("Some files could not be attached because they were not valid image files.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
          ' This index is only valid when rows were added. The else branch guarantees at least one
          ' valid file, and so at least one new row.
          dgvImages.CurrentCell = dgvImages.Rows(intRowCount).Cells(0)
        End If
      End If

    Catch ex As Exception
      ErrorHandler(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

  ''' <summary>
  ''' Selected images stay in the table with their Image value emptied and Edited set to 1, so the
  ''' row still exists but carries no picture. An empty selection raises an error before the cursor
  ''' or DataChanged change.
  ''' </summary>
  Private Sub btnDeleteImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteImage.Click

    Dim lst As List(Of DataGridViewRow)
    Try
      If dgvImages.SelectedRows.Count = 0 Then
        Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
      End If
      Me.Cursor = Cursors.WaitCursor
      DataChanged = True
      ' The selection is copied into a list first, so the loop below works on a fixed set of rows
      ' while their cells change.
      lst = New List(Of DataGridViewRow)
      For Each drw As DataGridViewRow In dgvImages.SelectedRows
        lst.Add(drw)
      Next
      For Each row As DataGridViewRow In lst
        row.Cells("Edited").Value = 1
        If blnImageColumnIsString Then
          ' The empty value matches the column type: an empty string for a text Image column,
          ' DBNull for a binary one.
          row.Cells("Image").Value = String.Empty
        Else
          row.Cells("Image").Value = DBNull.Value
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

  Private Sub dgvImages_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellEnter

    DisplayImage()

  End Sub

  Private Sub dgvImages_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellValueChanged

    Try
      ' The check on Edited stops the handler from feeding itself. Setting Edited to 1 raises
      ' CellValueChanged again, and that second call finds 1 and does nothing. A negative row
      ' index is a header row and is ignored.
      If e.RowIndex >= 0 AndAlso dgvImages.Rows(e.RowIndex).Cells("Edited").Value <> 1 Then
        DataChanged = True
        dgvImages.Rows(e.RowIndex).Cells("Edited").Value = 1
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " Attachments "

  ''' <summary>
  ''' Each selected attachment is written to the user's temp folder under its stored file name and
  ''' opened with the program associated with its type. The first failure goes to the outer handler
  ''' and stops the remaining rows.
  ''' </summary>
  Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click

    Dim drw As DataGridViewRow
    Dim strFileName As String
    Dim abytArray() As Byte

    Try
      If dgvAttachments.SelectedRows.Count = 0 Then
        Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
      End If
      Me.Cursor = Cursors.WaitCursor
      For Each drw In dgvAttachments.SelectedRows
        Try
          strFileName = TELLERAUser.TempFilePath & drw.Cells("File Name").Value.ToString
          ' The old copy must go first, because FileMode.CreateNew throws when the file already
          ' exists.
          If File.Exists(strFileName) Then File.Delete(strFileName)

          ' The stored value is turned into bytes and validated before anything is written to
          ' disk.
          abytArray = GetStoredFile(drw.Cells("StoredFile").Value)
          ValidateFileAttachment(abytArray)

          Dim fs As New IO.FileStream(strFileName, IO.FileMode.CreateNew)
          fs.Write(abytArray, 0, abytArray.Length)
          fs.Close()

          If File.Exists(strFileName) Then

            Process.Start(New ProcessStartInfo(strFileName) With {.WindowStyle = ProcessWindowStyle.Normal})

          End If
        Catch ex As Exception
          Throw ex
        Finally
        End Try

      Next
    Catch ex As Exception
      ErrorHandler(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

#End Region

#Region " Drawings "

  Private Sub btnCreateDrawing_Click(ByVal sender As Object, _
  ByVal e As System.EventArgs) _
  Handles btnCreateDrawing.Click

    Try
      ' Starts the user's configured drawing program without passing it a file.
      Process.Start(TELLERAUser.DefaultDrawingApplication)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Private Sub btnOpenDrawing_Click(ByVal sender As System.Object, _
  ByVal e As System.EventArgs) _
  Handles btnOpenDrawing.Click

    Dim strFileName As String

    Try
      If dgvDrawings.SelectedRows.Count = 0 Then _
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

      For Each drw As DataGridViewRow In dgvDrawings.SelectedRows
        Try
          ' Drawings hold a path on disk rather than file content. Paths that no longer exist are
          ' skipped without a message.
          strFileName = CStr(drw.Cells("File Location").Value)
          If File.Exists(strFileName) Then Process.Start(strFileName)
        Catch ex As Exception
          Throw ex
        Finally

        End Try
      Next
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Works like image removal: rows stay in the table, File Location is blanked and Edited is set
  ''' to 1.
  ''' </summary>
  Private Sub btnDetachDrawing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetachDrawing.Click

    Dim lst As List(Of DataGridViewRow)
    Try
      If dgvDrawings.SelectedRows.Count = 0 Then
        Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
      End If
      Me.Cursor = Cursors.WaitCursor
      DataChanged = True
      lst = New List(Of DataGridViewRow)
      For Each drw As DataGridViewRow In dgvDrawings.SelectedRows
        lst.Add(drw)
      Next
      For Each row As DataGridViewRow In lst
        row.Cells("Edited").Value = 1
        row.Cells("File Location").Value = String.Empty
      Next
      dvwDrawings.Table.AcceptChanges()
      FillDrawings()

    Catch ex As Exception
      ErrorHandler(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

  ''' <summary>
  ''' Each chosen file becomes a drawing row that holds only its path, with a description cut to the
  ''' Description column size. The first new row is then selected.
  ''' </summary>
  Private Sub btnAttachDrawing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttachDrawing.Click

    Dim drwDrawing As DataRow
    Dim intRowCount, intDescriptionSize As Integer

    Try

      Me.Cursor = Cursors.WaitCursor

      If opnDrawing.ShowDialog(Me) = DialogResult.OK Then

        intRowCount = dvwDrawings.Count
        For Each drw As DataRow In CType(TELLERAObject, Room).DrawingColumnDefinition.Rows
          If drw("ColumnName") = "Description" Then
            intDescriptionSize = CInt(drw("ColumnSize"))
            Exit For
          End If
        Next
        For Each strFile As String In opnDrawing.FileNames
          ' The counter is decreased before use. Starting from 0, two files get IDs -1 and -2.
          intDrawingCounter -= 1
          drwDrawing = dvwDrawings.Table.NewRow
          drwDrawing("ID") = intDrawingCounter
          drwDrawing("Description") = Strings.Left(Path.GetFileNameWithoutExtension(strFile), intDescriptionSize)
          drwDrawing("File Location") = strFile
          drwDrawing("PreExisting") = 0
          drwDrawing("Edited") = 1
          dvwDrawings.Table.Rows.Add(drwDrawing)
        Next
        FillDrawings()
        ' The row count taken before the loop is the index of the first added row.
        dgvDrawings.CurrentCell = dgvDrawings.Rows(intRowCount).Cells(0)
      End If

    Catch ex As Exception
      ErrorHandler(ex)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

#End Region

#Region "Setup Types"

  ''' <summary>
  ''' Turning "In Use" off zeroes both capacities and refreshes which cells are editable. Both
  ''' capacities are then clamped to 0 through 999999, with a null counting as 0. For example, -5
  ''' becomes 0 and 1500000 becomes 999999. Writing a clamped value raises this event again, and the
  ''' already valid value passes through unchanged.
  ''' </summary>
  Private Sub dgvSetupTypes_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSetupTypes.CellValueChanged

    Try
      If e.RowIndex >= 0 Then
        If e.ColumnIndex = dgvSetupTypes.Columns("In Use").Index Then
          If Not dgvSetupTypes.Rows(e.RowIndex).Cells("In Use").Value Then
            dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value = 0
            dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value = 0
          End If
          SetReadOnlySetupCells()
        End If
        If IsNull(dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value) OrElse dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value < 0 Then
          dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value = 0
        ElseIf dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value > 999999 Then
          dgvSetupTypes.Rows(e.RowIndex).Cells("Min Capacity").Value = 999999
        End If
        If IsNull(dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value) OrElse dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value < 0 Then
          dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value = 0
        ElseIf dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value > 999999 Then
          dgvSetupTypes.Rows(e.RowIndex).Cells("Max Capacity").Value = 999999
        End If
        dgvSetupTypes.Rows(e.RowIndex).Cells("Edited").Value = 1
      End If
      ' This runs after every change, header rows included.
      UpdateDefaultSetupTypeList()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region "Pricing"

  Private Sub dgvPricing_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvPricing.Sorted

    Try
      ' Read-only state is reapplied to every row after a sort only when the grid has 250 rows or
      ' fewer.
      If dgvPricing.Rows.Count <= 250 Then
        For Each drw As DataGridViewRow In dgvPricing.Rows
          SetReadOnlyPricingCells(drw.Index)
        Next
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Private Sub dgvPricing_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPricing.RowEnter

    Try
      ' With no current cell, entering a row does nothing. Otherwise the timer is started and the
      ' entered row's read-only cells are refreshed.
      If dgvPricing.CurrentCell IsNot Nothing Then
        tmrEditNextCell.Enabled = True
        SetReadOnlyPricingCells(e.RowIndex)
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region "Other"

  Private Sub dgvSetupTypes_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSetupTypes.Sorted

    Try
      ' Unlike pricing, this applies to every row with no row limit.
      For Each drw As DataGridViewRow In dgvSetupTypes.Rows
        SetReadOnlySetupCells(drw.Index)
      Next
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Private Sub dgvAttachments_Sorted(sender As Object, e As EventArgs) Handles dgvAttachments.Sorted

    Try
      For Each drw As DataGridViewRow In dgvAttachments.Rows
        SetReadOnlyAttachmentCells(drw.Index)
      Next
    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

#End Region

#Region "UDFs"

  ''' <summary>
  ''' A double-click on the UDF grid does the same as the Set button.
  ''' </summary>
  Private Sub btnSetUDFValue_Click(ByVal sender As System.Object, _
  ByVal e As System.EventArgs) Handles btnSetUDFValue.Click, _
  dgvUDFs.DoubleClick

    SetUDFValue()

  End Sub

  Private Sub btnClearUDFValue_Click(ByVal sender As System.Object, _
  ByVal e As System.EventArgs) Handles btnClearUDFValue.Click

    ClearUDFValue()

  End Sub


#End Region

#End Region

#Region " Control Event Handlers "

  Private Sub chkInactive_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInactive.CheckedChanged

    Try
      If chkInactive.Checked AndAlso CType(TELLERAObject, Room).IsComponent Then
        ' Only a component room asks for confirmation, and No is the default button. Answering No
        ' unchecks the box. That raises CheckedChanged again with Checked False, so the prompt
        ' does not repeat.
        If MessageBox.Show("Inactivating this " & TELLERASettings.RoomTitleSingular & " will permanently remove it from its " & TELLERASettings.RoomTitleSingular & " Combinations. Is it OK to proceed?", "Inactivate " & TELLERASettings.RoomTitleSingular & " Component", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
          chkInactive.Checked = False
        End If
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try


  End Sub

  Private Sub grdImages_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    DisplayImage()

  End Sub

  Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRoomCode.TextChanged, txtDescription.TextChanged

    Try
      ' The title joins code and description, for example "101 - Lobby".
      Me.Text = txtRoomCode.Text & " - " & txtDescription.Text
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  Private Sub txtSize_ValueValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSize.ValueValidated

    SetCostPerHour()

  End Sub

#End Region



#Region "Buildings"

  ''' <summary>
  ''' If the combo reports the EMSIDNothing value, the first item is selected instead. A real change
  ''' of building whose currency differs from the current one asks first whenever pricing was
  ''' edited. A No answer restores the old building and returns early. Otherwise the new currency ID
  ''' is stored before SetRoomPricing runs, then the building ID, categories and the pricing-changed
  ''' flag are updated.
  ''' </summary>
  Private Sub cboBuilding_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated

    Try
      If cboBuilding.CheckValueSelected = Common.Constants.EMSIDNothing Then
        cboBuilding.SelectedIndex = 0
      End If
      If cboBuilding.SelectedValue <> intBuildingID Then
        Dim drwView As DataRowView = CType(cboBuilding.SelectedItem, DataRowView)
        If intCurrencySymbolID <> drwView("CurrencySymbolID") Then
          If blnPricingChanged Then
            If MessageBox.Show("Pricing changes will need to be re-made due to the Currency difference on the selected " & TELLERASettings.BuildingTitleSingular & ". Is it OK to continue?", "Pricing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
              ' Setting SelectedValue in code does not raise SelectionChangeCommitted, which fires
              ' only for user choices.
              cboBuilding.SelectedValue = intBuildingID
              Return
            End If
          End If
          intCurrencySymbolID = drwView("CurrencySymbolID")
          SetRoomPricing()
        End If
        intBuildingID = CType(cboBuilding.SelectedValue, Integer)
        SetCategories()
        blnPricingChanged = False
      End If
      CheckCalendaringTBDRoom()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region "RoomInfo Report"

  Private Sub btnViewPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewPDF.Click

    ViewPDF()

  End Sub

#End Region

  ''' <summary>
  ''' Unchecking sets the minutes to 0 before disabling the box, so no value is kept for a room that
  ''' does not require check-in.
  ''' </summary>
  Private Sub chkRequiresCheckIn_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequiresCheckIn.CheckedChanged
    Try
      If chkRequiresCheckIn.Checked Then
        numCheckInMinutes.Enabled = True
      Else
        numCheckInMinutes.Value = 0
        numCheckInMinutes.Enabled = False
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub
End Class
