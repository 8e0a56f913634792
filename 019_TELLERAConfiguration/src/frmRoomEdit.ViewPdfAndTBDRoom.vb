' Holds helper routines for the room edit form. They clear user-defined field values in the UDF
' grid, with the clear passed on to child fields. They show a cost per hour worked out from the
' room size and building figures. They let the user pick a feature resource, and they open stored
' PDF attachments by writing them to temporary files. They also build the default setup type list
' and manage the calendaring TBD room checkbox and its description. The methods share the edited
' `Room` (cast from `TELLERAObject`), `dvwUDFs`, `intFeatureResourceID` and the `DataChanged`
' flag. Most failures are passed to `ErrorHandler` rather than thrown to the caller.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common

Partial Public Class frmRoomEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' Clears the highlighted UDF row and marks it Edited. For a parent row (IsChild = 0), every
    ''' child row in dvwUDFs whose ParentUDFID matches this row's UDFTypeID is also cleared, marked
    ''' Edited and hidden. A child row instead hides only itself.
    ''' </summary>
    Private Sub ClearUDFValue()
        Try
            If Me.dgvUDFs.RowSelected Is Nothing Then
                ' This is thrown into the method's own Catch, so the selection message goes
                ' through ErrorHandler like any other failure.
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                With Me.dgvUDFs.RowSelected

                    .Cells("Edited").Value = 1
                    .Cells("ActualValue").Value = String.Empty
                    .Cells("Value").Value = String.Empty

                    If .Cells("IsChild").Value = 0 Then
                        For Each dvrUDF As DataRowView In dvwUDFs
                            If dvrUDF("ParentUDFID") = .Cells("UDFTypeID").Value AndAlso dvrUDF("IsChild") = 1 Then
                                dvrUDF("Edited") = 1
                                dvrUDF("Hidden") = 1
                                dvrUDF("ActualValue") = String.Empty
                                dvrUDF("Value") = String.Empty
                            End If
                        Next
                    Else
                        .Cells("Hidden").Value = 1
                    End If

                End With

                ' AcceptChanges resets every row to the Unchanged state, so from here on only the
                ' Edited column shows which rows were cleared.
                dvwUDFs.Table.AcceptChanges()
                dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)

                ' Marks the form dirty so the cleared values count as an unsaved change.
                Me.DataChanged = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Cost per hour is room size × building cost per square foot per year ÷ building annual
    ''' operating hours. For example, 500 × 20 ÷ 2000 = 5.00. If either building figure is zero, a
    ''' formatted 0 is shown, which also avoids dividing by zero.
    ''' </summary>
    Private Sub SetCostPerHour()
        Try
            If DirectCast(Me.TELLERAObject, Room).BuildingAnnualOperatingHours = 0.0 OrElse DirectCast(Me.TELLERAObject, Room).BuildingCostPerSquareFootPerYear = 0.0 Then
                Me.lblCostPerHour.Text = "Cost Per Hour: " & Format(0, CurrencyFormat(DirectCast(Me.TELLERAObject, Room).CurrencySymbol, DirectCast(Me.TELLERAObject, Room).TrailingSymbol))
            Else
                Me.lblCostPerHour.Text = "Cost Per Hour: " & Format(txtSize.Value * DirectCast(Me.TELLERAObject, Room).BuildingCostPerSquareFootPerYear / DirectCast(Me.TELLERAObject, Room).BuildingAnnualOperatingHours, CurrencyFormat(DirectCast(Me.TELLERAObject, Room).CurrencySymbol, DirectCast(Me.TELLERAObject, Room).TrailingSymbol))
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the feature resource picker for the given feature. On OK, the picked ID is stored in
    ''' intFeatureResourceID and returned. On cancel, 0 is returned and the stored ID is left
    ''' unchanged.
    ''' </summary>
    Public Function GetResourceID(ByVal strFeature As String) As Integer

        Try

            Dim intExisting As Integer
            Dim intSelectedBuilding As Integer

            ' For an Integer, comparing with Nothing means comparing with 0. The current resource
            ' is loaded only to pass its category to the picker as the existing selection.
            If intFeatureResourceID <> Nothing Then
                Dim objResource As New Resource
                Call objResource.Load(intFeatureResourceID)
                intExisting = objResource.CategoryID
            End If

            ' When no building is selected, -1 is passed to the picker in place of a building ID.
            If Me.cboBuilding.CheckValueSelected = Common.Constants.EMSIDNothing Then
                intSelectedBuilding = -1
            Else
                intSelectedBuilding = Me.cboBuilding.SelectedValue
            End If

            Dim frmPicker As New frmFeatureResourcePicker(strFeature, intSelectedBuilding, intExisting)
            If frmPicker.ShowDialog(Me) = DialogResult.OK Then
                Me.intFeatureResourceID = frmPicker.ResourceID
                GetResourceID = intFeatureResourceID
            Else
                GetResourceID = 0
            End If
            frmPicker.Dispose()
            frmPicker = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function


    ''' <summary>
    ''' Returns "Category - Description" for the resource. If loading fails, the error is reported
    ''' and the empty string set above is returned.
    ''' </summary>
    Public Function GetResourceDescription(ByVal intResourceID As Integer) As String

        GetResourceDescription = String.Empty

        Try
            Dim rssTemp As New Resource
            Call rssTemp.Load(intResourceID)
            GetResourceDescription = rssTemp.Category & " - " & rssTemp.Description
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function


    ''' <summary>
    ''' Each selected image row whose FileExtension is ".pdf" is written to the user's temp folder,
    ''' named after its cleaned Description, and then opened with the application associated with
    ''' the file. Selected rows with other extensions are skipped without a message.
    ''' </summary>
    Private Sub ViewPDF()

        Try

            If Me.dgvImages.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Cursor = Cursors.WaitCursor

            For Each row As DataGridViewRow In Me.dgvImages.SelectedRows

                If row.Cells("FileExtension").Value = ".pdf" Then

                    Try

                        Dim strFilename As String = RemoveFileNameSpecialCharacters(row.Cells("Description").Value)

                        ' Falls back to a fixed name when removing special characters leaves
                        ' nothing, so the path never becomes just ".pdf".
                        If strFilename = String.Empty Then strFilename = "allspecialcharacters"

                        Dim strPath As String = TELLERAUser.TempFilePath & strFilename & ".pdf"
                        ' An earlier copy must be removed first, because FileMode.CreateNew below
                        ' throws if the file already exists.
                        If IO.File.Exists(strPath) Then
                            IO.File.Delete(strPath)
                        End If

                        With row.Cells("Image")
                            Dim byt() As Byte = .Value
                            ' The bytes are passed through ValidateFileAttachment and written back
                            ' to the cell before they are saved to disk. A validation failure ends
                            ' the loop through the rethrow below.
                            ValidateFileAttachment(byt)
                            .Value = byt
                        End With

                        Dim fs As New IO.FileStream(strPath, IO.FileMode.CreateNew)

                        fs.Write(row.Cells("Image").Value, 0, CType(row.Cells("Image").Value, Byte()).Length)
                        fs.Close()
                        If IO.File.Exists(strPath) Then
                            ' Starting a ProcessStartInfo built from a file path opens that file
                            ' with whatever program is registered for PDF files.
                            Call Process.Start(New ProcessStartInfo(strPath) With {.WindowStyle = ProcessWindowStyle.Normal})
                        End If

                    Catch ex As Exception
                        ' Rethrowing sends the error to the outer handler, so no later selected
                        ' rows are opened. The Finally block still restores the cursor.
                        Throw ex
                    End Try

                End If
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Builds the default setup type combo from a copy of dvwSetupTypes, so the added "(none)" row
    ''' (ID 0) never reaches the original view. Only rows with In Use = 1 are shown, sorted by
    ''' Description. The room's default is selected only when it is greater than 0.
    ''' </summary>
    Private Sub UpdateDefaultSetupTypeList()
        Try
            Dim dvwDefaultSetupTypes As DataView = dvwSetupTypes.ToTable.DefaultView
            dvwDefaultSetupTypes.RowFilter = "[In Use] = 1"
            Dim dr As DataRow = dvwDefaultSetupTypes.Table.NewRow
            dr("Description") = "(none)"
            dr("In Use") = True
            dr("SetupTypeID") = 0
            dvwDefaultSetupTypes.Table.Rows.Add(dr)
            dvwDefaultSetupTypes.Sort = "Description"
            cboDefaultSetupType.DataSource = dvwDefaultSetupTypes
            If DirectCast(Me.TELLERAObject, Room).DefaultSetupTypeID > 0 Then
                cboDefaultSetupType.SelectedValue = DirectCast(Me.TELLERAObject, Room).DefaultSetupTypeID
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The TBD checkbox can be used only when the room classification value is 3. For any other
    ''' value, the flag is unchecked and its description is cleared and disabled. Enabling the
    ''' checkbox alone does not enable the description.
    ''' </summary>
    Private Sub SetCalendaringTBDRoom()
        If CInt(cboRoomClassification.CheckValueSelected) = 3 Then
            chkCalendaringTBDRoom.Enabled = True
        Else
            chkCalendaringTBDRoom.Checked = False
            chkCalendaringTBDRoom.Enabled = False
            lblCalendaringTBDDescription.Enabled = False
            txtCalendaringTBDRoomDescription.Text = String.Empty
            txtCalendaringTBDRoomDescription.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs only when DataAccessComponent.PatchNumber is at least 201801260; otherwise nothing
    ''' changes. When the box is checked, it looks for another room in the same building that
    ''' already has the TBD flag.
    ''' </summary>
    Private Sub CheckCalendaringTBDRoom()

        If TELLERA.Common.DataAccessComponent.PatchNumber >= 201801260 Then

            If chkCalendaringTBDRoom.Checked Then

                Dim dac As New TELLERA.Common.DataAccessComponent

                ' Only the first row returned is examined. It counts as a conflict only when its
                ' ID differs from the room being edited.
                Dim dtr As DataTableReader = dac.ExecuteReader("SELECT ID, Description FROM dbo.tblRoom WHERE BuildingID = " & CInt(cboBuilding.CheckValueSelected) & " AND CalendaringTBDRoom <> 0")

                Dim blnResult As Boolean
                Dim strRoomDesc As String = String.Empty

                ' AndAlso keeps the ID from being read when the reader returned no rows.
                If dtr.Read AndAlso dtr("ID") <> TELLERAObject.ID Then
                    blnResult = True
                    strRoomDesc = dtr("Description")
                End If

                dtr.Close()
                dtr = Nothing

                dac.Dispose()

                If blnResult Then

                    ' The vendor name in the prompt is Outlook if that license is present,
                    ' otherwise Google Calendar, or empty when neither license is held.
                    Dim strVendor As String = String.Empty
                    If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Outlook2007) Then
                        strVendor = "Outlook"
                    ElseIf TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleCalendar) Then
                        strVendor = "Google Calendar"
                    End If

                    ' Answering No undoes the check. Answering Yes enables the description with a
                    ' default of "TBD". The other room's flag is not changed here.
                    If MessageBox.Show("Another " & TELLERASettings.RoomTitleSingular & " (" & strRoomDesc & ") is set as the " & strVendor & " TBD " & TELLERASettings.RoomTitleSingular & " for this " & TELLERASettings.BuildingTitleSingular & ". Are you sure you want to change it to this " & TELLERASettings.RoomTitleSingular & " instead?", "Existing Outlook TBD " & TELLERASettings.RoomTitleSingular, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        chkCalendaringTBDRoom.Checked = False
                        lblCalendaringTBDDescription.Enabled = False
                        txtCalendaringTBDRoomDescription.Text = String.Empty
                        txtCalendaringTBDRoomDescription.Enabled = False
                    Else
                        lblCalendaringTBDDescription.Enabled = True
                        txtCalendaringTBDRoomDescription.Enabled = True
                        If Nz(txtCalendaringTBDRoomDescription.Text, String.Empty) = String.Empty Then
                            txtCalendaringTBDRoomDescription.Text = "TBD"
                        End If
                    End If
                Else
                    lblCalendaringTBDDescription.Enabled = True
                    txtCalendaringTBDRoomDescription.Enabled = True
                    If Nz(txtCalendaringTBDRoomDescription.Text, String.Empty) = String.Empty Then
                        txtCalendaringTBDRoomDescription.Text = "TBD"
                    End If
                End If
            Else
                ' Unchecking the box clears and disables the description so no stale text is left.
                lblCalendaringTBDDescription.Enabled = False
                txtCalendaringTBDRoomDescription.Text = String.Empty
                txtCalendaringTBDRoomDescription.Enabled = False
            End If
        End If

    End Sub

End Class
