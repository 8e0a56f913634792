' Gives the room edit form its configurable captions, copies every edited control into the Room
' held in TELLERAObject, locks or unlocks grid cells by the values in each row, and edits one
' user-defined field (UDF) at a time through a dialog. GetFieldValues runs after the base class
' has copied its own fields, and it passes the grid DataViews to the Room as they stand. The
' pricing, setup type, attachment and drawing helpers each take a row index, and each has an
' overload that uses the current cell's row. SetUDFValue shares dvwUDFs with the UDF grid, and it
' changes that view's RowFilter to look up rows, then puts the user's filter back.
Imports System.ComponentModel
Imports System.IO
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums

Partial Public Class frmRoomEdit
    Inherits EditForm

#Region "Private Methods"
#Region "Set Labels"

    ''' <summary>
    ''' The captions are built from the site's singular titles, so the form uses the configured
    ''' words for room, building, group and billing reference. For example, if RoomTitleSingular is
    ''' "Space", the code label reads "Space Code:". Base captions are set first so these overwrite
    ''' them.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        Me.Text = Variables.TELLERASettings.RoomTitleSingular
        Me.tabDescription.Text = Variables.TELLERASettings.RoomTitleSingular
        Me.lblRoomCode.Text = Variables.TELLERASettings.RoomTitleSingular & " Code:"
        Me.lblRoomName.Text = Variables.TELLERASettings.RoomTitleSingular & " Name:"
        Me.lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
        Me.lblRoomCards.Text = "No. " & Variables.TELLERASettings.RoomTitleSingular & " Cards:"
        Me.lblSize.Text = Variables.TELLERASettings.RoomSizeTitle & ":"
        Me.chkHideGroup.Text = "Hide " & Variables.TELLERASettings.GroupTitleSingular & ":"
        Me.chkPromptForBillngReference.Text = "Prompt for " & Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
        ' The Outlook license is checked first, so with both licenses the Outlook caption wins.
        ' With neither license the checkbox keeps the caption it already had.
        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.OutlookSync) Then
            chkCalendaringTBDRoom.Text = "Outlook TBD " & Variables.TELLERASettings.RoomTitleSingular & " For " & Variables.TELLERASettings.BuildingTitleSingular & ":"
        ElseIf Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.GoogleCalendarSync) Then
            chkCalendaringTBDRoom.Text = "Google Calendar TBD " & Variables.TELLERASettings.RoomTitleSingular & " For " & Variables.TELLERASettings.BuildingTitleSingular & ":"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Base fields are copied first. Then each control value goes onto the Room, and CInt turns the
    ''' decimal spinner values into the integer properties.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, Room).Room = Me.txtRoomCode.Text
        CType(TELLERAObject, Room).Description = Me.txtDescription.Text

        ' Each combo's selected value goes through CheckValueSelected and then CInt, so every ID
        ' property is stored as an Integer.
        CType(TELLERAObject, Room).Classification = CInt(Me.cboRoomClassification.CheckValueSelected)
        CType(TELLERAObject, Room).RoomType = CInt(Me.cboRoomType.CheckValueSelected)
        CType(TELLERAObject, Room).BuildingID = CInt(Me.cboBuilding.CheckValueSelected)
        CType(TELLERAObject, Room).FloorID = CInt(Me.cboFloor.CheckValueSelected)
        CType(TELLERAObject, Room).AccountID = CInt(Me.cboAccount.CheckValueSelected)
        CType(TELLERAObject, Room).DefaultSetupTypeID = CInt(Me.cboDefaultSetupType.CheckValueSelected)

        ' CInt rounds to the nearest even integer on .5, so a size of 2.5 is stored as 2.
        ' SetupHours and TeardownHours are assigned without CInt and keep their fractions.
        CType(TELLERAObject, Room).RoomSize = CInt(Me.txtSize.Value)
        CType(TELLERAObject, Room).SetupHours = Me.txtSetupHours.Value
        CType(TELLERAObject, Room).TeardownHours = Me.txtTeardownHours.Value
        CType(TELLERAObject, Room).Phone = Me.txtPhone.Text
        CType(TELLERAObject, Room).HVACZone = Me.txtHVACZone.Text
        CType(TELLERAObject, Room).URL = Me.txtURL.Text
        CType(TELLERAObject, Room).ExternalReference = Me.txtExternalReference.Text
        CType(TELLERAObject, Room).Sequence = CInt(Me.txtSequence.Value)
        CType(TELLERAObject, Room).RoomCards = CInt(Me.txtRoomCards.Value)

        CType(TELLERAObject, Room).Academic = Me.chkAcademicSpace.Checked
        CType(TELLERAObject, Room).RequiresCheckIn = Me.chkRequiresCheckIn.Checked
        CType(TELLERAObject, Room).CheckInMinutes = CInt(Me.numCheckInMinutes.Value)
        CType(TELLERAObject, Room).HideGroup = Me.chkHideGroup.Checked

        CType(TELLERAObject, Room).Notes = Me.txtNotes.Text
        CType(TELLERAObject, Room).ConfirmationNotes = Me.txtConfirmationNotes.Text

        CType(TELLERAObject, Room).Alert = Me.txtAlert.Text
        CType(TELLERAObject, Room).RoomAlertDisplayOnWeb = Me.chkRoomAlertDisplayOnWeb.Checked

        CType(TELLERAObject, Room).DisplayOnWeb = Me.chkDisplayOnWeb.Checked
        CType(TELLERAObject, Room).PromptForBillingReference = Me.chkPromptForBillngReference.Checked

        ' The picker item collections and the DataViews behind the grids are assigned directly, so
        ' the Room gets the rows exactly as they are in the grids when the save runs.
        CType(TELLERAObject, Room).Calculations = Me.pikCalculations.Items
        CType(TELLERAObject, Room).Components = Me.rpRooms.Rooms
        CType(TELLERAObject, Room).Features = Me.pikFeatures.Items
        CType(TELLERAObject, Room).ExcludedResources = Me.pikExcludedResources.Items
        'SetupType collection for tab and DB storage
        CType(TELLERAObject, Room).SetupTypes = Me.dvwSetupTypes
        'Drawing collection for tab and DB storage
        CType(TELLERAObject, Room).Drawings = dvwDrawings
        'UDF collection for tab and DB storage
        CType(TELLERAObject, Room).UDFs = dvwUDFs
        CType(TELLERAObject, Room).WebTemplates = Me.pikWebTemplates.Items

        CType(TELLERAObject, Room).Pricing = dvwPricing

        CType(TELLERAObject, Room).Attachments = dvwAttachments
        CType(TELLERAObject, Room).Images = dvwImages

        CType(TELLERAObject, Room).ExchangeRoomMailbox1 = Me.txtExchangeRoomMailbox1.Text
        CType(TELLERAObject, Room).ExchangeRoomMailbox2 = Me.txtExchangeRoomMailbox2.Text
        CType(TELLERAObject, Room).ExchangeRoomMailbox3 = Me.txtExchangeRoomMailbox3.Text
        CType(TELLERAObject, Room).ExchangeRoomMailbox4 = Me.txtExchangeRoomMailbox4.Text
        CType(TELLERAObject, Room).ExchangeRoomMailbox5 = Me.txtExchangeRoomMailbox5.Text
        'Calendaring
        CType(TELLERAObject, Room).CalendaringTBDRoom = Me.chkCalendaringTBDRoom.Checked
        CType(TELLERAObject, Room).CalendaringTBDRoomDescription = Me.txtCalendaringTBDRoomDescription.Text
    End Sub

#Region "Set Readonly Cells"

    ''' <summary>
    ''' The parameterless overloads act on the row of the grid's current cell, so CurrentCell must
    ''' be set before they are called.
    ''' </summary>
    Private Sub SetReadOnlySetupCells()
        SetReadOnlySetupCells(dgvSetupTypes.CurrentCell.RowIndex)
    End Sub

    Private Sub SetReadOnlySetupCells(ByVal intRowIndex As Integer)
        Try
            ' Min and Max Capacity are editable only while the setup type is marked In Use. A null
            ' In Use value fails the CBool conversion and goes to ErrorHandler.
            If CBool(dgvSetupTypes.Rows(intRowIndex).Cells("In Use").Value) Then
                dgvSetupTypes.EnableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Min Capacity"))
                dgvSetupTypes.EnableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Max Capacity"))
            Else
                dgvSetupTypes.DisableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Min Capacity"))
                dgvSetupTypes.DisableCell(dgvSetupTypes.Rows(intRowIndex).Cells("Max Capacity"))
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetReadOnlyAttachmentCells()
        SetReadOnlyAttachmentCells(dgvAttachments.CurrentCell.RowIndex)
    End Sub

    Private Sub SetReadOnlyAttachmentCells(ByVal intRowIndex As Integer)
        Try
            ' The file name of an attachment is always read-only in the grid, whatever else is in
            ' the row.
            dgvAttachments.DisableCell(dgvAttachments.Rows(intRowIndex).Cells("File Name"))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetReadOnlyDrawingCells()
        SetReadOnlyDrawingCells(dgvDrawings.CurrentCell.RowIndex)
    End Sub

    Private Sub SetReadOnlyDrawingCells(ByVal intRowIndex As Integer)
        Try
            ' The drawing's file location is always read-only in the grid.
            dgvDrawings.DisableCell(dgvDrawings.Rows(intRowIndex).Cells("File Location"))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Set Readonly Cells"

    Private Sub SetReadOnlyPricingCells()
        SetReadOnlyPricingCells(dgvPricing.CurrentCell.RowIndex)
    End Sub

    ''' <summary>
    ''' Each Boolean here is a "disable" flag, and the loop below reads it for a set column. Price
    ''' uses blnAll, Discount uses blnAllHidden, and Min./Max. Charge use blnMinAndMaxCharge. Flat
    ''' Price uses blnHoursOnly, both day prices use blnHalfAndFullDay, and Hours uses blnFlatPrice.
    ''' The flags are paired with columns by that table, not by their names.
    ''' </summary>
    Private Sub SetReadOnlyPricingCells(ByVal intRowIndex As Integer)
        Try
            Dim blnMinAndMaxCharge As Boolean
            Dim blnFlatPrice As Boolean
            Dim blnHoursOnly As Boolean
            Dim blnHalfAndFullDay As Boolean
            Dim blnAll As Boolean
            Dim blnAllHidden As Boolean
            Dim blnHours As Boolean
            ' Nz turns a null method into an empty string. That string, like any method not listed
            ' below, matches no case, so every flag stays False and the listed columns are
            ' enabled.
            Select Case (Functions.Nz(dgvPricing.Rows(intRowIndex).Cells("Pricing Method").Value, String.Empty)).ToString
                ' For Unit, Min./Max. Charge, Flat Price, Hours and both day prices are disabled,
                ' so only Price and Discount stay editable.
                Case "Unit"
                    blnMinAndMaxCharge = True
                    blnFlatPrice = True
                    blnHoursOnly = True
                    blnHalfAndFullDay = True
                ' The three Hourly variants lock Hours and both day prices. Price, Flat Price,
                ' Min./Max. Charge and Discount stay editable.
                Case "Hourly (Reserved Time)", "Hourly (Event Time)", "Hourly (Service Time)"
                    blnFlatPrice = True
                    blnHalfAndFullDay = True
                ' For Hourly (Specific), Flat Price and both day prices are disabled, while Price,
                ' Discount, Hours and Min./Max. Charge stay editable.
                Case "Hourly (Specific)"
                    blnHoursOnly = True
                    blnHalfAndFullDay = True
                ' The Half Day/Full Day methods disable Price, Min./Max. Charge and Flat Price.
                ' Discount, Hours and the two day prices stay editable.
                Case "Half Day/Full Day (Reserved Time)", "Half Day/Full Day (Event Time)", "Half Day/Full Day (Service Time)"
                    blnAll = True
                    blnMinAndMaxCharge = True
                    blnHoursOnly = True
                ' For (none), every listed column is disabled, and it is the only case that also
                ' disables Discount.
                Case "(none)"
                    blnAll = True
                    blnMinAndMaxCharge = True
                    blnFlatPrice = True
                    blnHoursOnly = True
                    blnHalfAndFullDay = True
                    blnAllHidden = True
            End Select
            ' Each column is enabled or disabled on this row according to the flag that the Select
            ' sets for its name.
            For Each col As DataGridViewColumn In dgvPricing.Columns
                Select Case col.Name
                    Case "Price"
                        blnHours = blnAll
                    Case "Discount"
                        blnHours = blnAllHidden
                    Case "Min. Charge"
                        blnHours = blnMinAndMaxCharge
                    Case "Max. Charge"
                        blnHours = blnMinAndMaxCharge
                    Case "Flat Price"
                        blnHours = blnHoursOnly
                    Case "Half Day Price"
                        blnHours = blnHalfAndFullDay
                    Case "Full Day Price"
                        blnHours = blnHalfAndFullDay
                    Case "Hours"
                        blnHours = blnFlatPrice
                End Select
                If blnHours Then
                    dgvPricing.DisableCell(dgvPricing.Rows(intRowIndex).Cells(col.Name))
                Else
                    dgvPricing.EnableCell(dgvPricing.Rows(intRowIndex).Cells(col.Name))
                End If
            Next
            ' The first column is set to read-only for every row after the per-cell pass.
            dgvPricing.Columns(0).ReadOnly = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region


#Region "Control Events"

#Region " Attachments, Pricing, UDF "

    ''' <summary>
    ''' CheckedChanged also fires when code sets Checked, so CheckCalendaringTBDRoom runs on
    ''' programmatic changes as well as on user clicks.
    ''' </summary>
    Private Sub chkCalendaringTBDRoom_CheckedChanged(sender As Object, e As EventArgs) Handles chkCalendaringTBDRoom.CheckedChanged
        CheckCalendaringTBDRoom()
    End Sub

#End Region
#End Region

#Region " Work Area Events "

#Region "SetUDFValue"

    ''' <summary>
    ''' Opens the value dialog for the highlighted UDF row and writes the result back into that row.
    ''' It then hides and clears child UDFs whose parent item was removed, and applies the values
    ''' the dialog worked out for dependent UDFs. All of these changes are made through dvwUDFs, so
    ''' they reach the grid.
    ''' </summary>
    Private Sub SetUDFValue()
        Try
            ' The throw is caught at the end of this method and passed to ErrorHandler, so no
            ' dialog opens without a selected row.
            If Me.dgvUDFs.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If
            Dim row As DataGridViewRow = dgvUDFs.RowSelected
            Dim intUDFTypeID As Integer = CInt(row.Cells("UDFTypeID").Value)
            ' The dialog gets the UDF's type ID, description, field type, raw stored value and
            ' display flags from the selected row.
            Dim form As New frmSetUDFValue(CInt(row.Cells("UDFTypeID").Value), CStr(row.Cells("Description").Value), CType(row.Cells("FieldType").Value, Constants.UDFFieldType), row.Cells("ActualValue").Value, CBool(row.Cells("Multiline").Value), CBool(row.Cells("AllowMultiSelect").Value))
            form.ParentID = Me.TELLERAObject.ID
            form.ParentTypeID = -43
            Dim dependents As New List(Of DependentUDF)
            Dim view As New DataView(dvwUDFs.Table)
            view.RowFilter = "Edited = 1 AND ParentUDFID = " & row.Cells("UDFTypeID").Value
            'If there are already edited dependents, pass those along with the currently selected UDF
            For Each rowView As DataRowView In dvwUDFs
                If rowView("ParentUDFID") = row.Cells("UDFTypeID").Value AndAlso rowView("Edited") = 1 Then
                    dependents.Add(New DependentUDF With {.UDFTypeID = CInt(rowView("UDFTypeID")), _
                                                          .FieldType = CType(CInt(rowView("FieldType")), Constants.UDFFieldType), _
                                                          .Description = rowView("Field").ToString.Trim, _
                                                          .FieldValue = rowView("ActualValue"), _
                                                          .Multiline = CBool(rowView("Multiline")), _
                                                          .AllowMultiSelect = CBool(rowView("AllowMultiSelect"))})
                End If
            Next
            form.EditedDependencies = dependents
            If form.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                ' The user's filter is saved because the steps below reuse RowFilter for lookups,
                ' and it is put back at the end.
                Dim strFilter As String = dvwUDFs.RowFilter
                ' ActualValue holds the raw value, and Value holds the text shown in the grid.
                row.Cells("Edited").Value = 1
                Select Case CType(row.Cells("FieldType").Value, Constants.UDFFieldType)
                    Case Constants.UDFFieldType.DateTime
                        ' An empty date clears both cells. Otherwise the display text uses the
                        ' user's short date plus day format.
                        If form.UDFValue <> Nothing Then
                            row.Cells("ActualValue").Value = form.UDFValue
                            row.Cells("Value").Value = Format(form.UDFValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                        Else
                            row.Cells("ActualValue").Value = String.Empty
                            row.Cells("Value").Value = String.Empty
                        End If
                    Case Constants.UDFFieldType.List
                        ' -9999 is the dialog's marker for no list item. Otherwise ActualValue
                        ' gets the item value and Value gets the item's description.
                        If form.UDFValue <> -9999 Then
                            row.Cells("ActualValue").Value = form.UDFValue
                            row.Cells("Value").Value = form.ItemDescription
                        Else
                            row.Cells("ActualValue").Value = String.Empty
                            row.Cells("Value").Value = String.Empty
                        End If
                    Case Constants.UDFFieldType.Character, Constants.UDFFieldType.Numeric
                        row.Cells("ActualValue").Value = form.UDFValue
                        row.Cells("Value").Value = form.UDFValue
                End Select
                If form.ClearParentItemIDs.Count > 0 Then
                    'Hide any dependent child UDFs from a parent UDF removed.
                    For Each intItemID As Integer In form.ClearParentItemIDs
                        ' For each cleared parent item, its child UDF rows are marked edited and
                        ' hidden, and their values are emptied. The filter narrows dvwUDFs to
                        ' those rows.
                        dvwUDFs.RowFilter = "ParentUDFItemID = " & intItemID & " AND IsChild = 1"
                        For Each rowView As DataRowView In dvwUDFs
                            rowView("Edited") = 1
                            rowView("Hidden") = 1
                            rowView("ActualValue") = String.Empty
                            rowView("Value") = String.Empty
                        Next
                    Next
                End If
                ' AcceptChanges resets the row states, so after it the Edited column is what marks
                ' a row as changed.
                dvwUDFs.Table.AcceptChanges()
                'After all selected UDF values have been set and SetOtherParentCBOUDFs() has been called,
                'set the value of any dependent CBO UDFs that have been defaulted or chosen from its list.
                Dim deps As List(Of DependentUDF) = form.GetDependentUDFs()
                For Each dep As DependentUDF In deps
                    dvwUDFs.RowFilter = "UDFTypeID = " & dep.UDFTypeID
                    ' A dependent is applied only if its UDFTypeID matches exactly one row. With
                    ' no match or duplicate matches it is skipped.
                    If dvwUDFs.Count = 1 Then
                        Dim drv As DataRowView = dvwUDFs(0)
                        drv("Edited") = 1
                        ' A dependent with an empty value is hidden and cleared, and one with a
                        ' value is shown again. This mirrors the formatting used above for the
                        ' selected row.
                        Select Case dep.FieldType
                            Case Constants.UDFFieldType.DateTime
                                If dep.FieldValue = Nothing Then
                                    drv("ActualValue") = String.Empty
                                    drv("Value") = String.Empty
                                    drv("Hidden") = 1
                                Else
                                    drv("ActualValue") = dep.FieldValue
                                    drv("Value") = Format(dep.FieldValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                                    drv("Hidden") = 0
                                End If
                            Case Constants.UDFFieldType.List
                                If dep.FieldValue = -9999 Then
                                    drv("ActualValue") = String.Empty
                                    drv("Value") = String.Empty
                                    drv("Hidden") = 1
                                Else
                                    drv("ActualValue") = dep.FieldValue
                                    drv("Value") = dep.ListDescription
                                    drv("Hidden") = 0
                                End If
                            Case Constants.UDFFieldType.Character, Constants.UDFFieldType.Numeric
                                ' Character and numeric dependents count as empty when their text
                                ' is empty or equals "-9999". For example, a numeric value of
                                ' -9999 becomes ToString "-9999", so the row is hidden.
                                If Not ((dep.FieldValue).ToString = String.Empty OrElse (dep.FieldValue).ToString = (-9999).ToString) Then
                                    drv("ActualValue") = dep.FieldValue
                                    drv("Value") = dep.FieldValue
                                    drv("Hidden") = 0
                                Else
                                    drv("ActualValue") = String.Empty
                                    drv("Value") = String.Empty
                                    drv("Hidden") = 1
                                End If
                        End Select
                    End If
                Next
                'Once all UDFs that have been selected and their dependencies set (in the form), 
                'set the values of any UDFs cleared by this UDF.
                If deps.Count > 0 Then dvwUDFs.Table.AcceptChanges()
                ' Putting the saved filter back returns the grid to what the user was viewing.
                dvwUDFs.RowFilter = strFilter
                ' Rows are resized to fit their cells, so a value that has grown, such as
                ' multiline text, is shown in full.
                Me.dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
                ' The row for the edited UDF is selected again by matching its UDFTypeID after the
                ' filter changes.
                For Each gridRow As DataGridViewRow In Me.dgvUDFs.Rows
                    If gridRow.Cells("UDFTypeID").Value = intUDFTypeID Then
                        gridRow.Selected = True
                    End If
                Next
                ' Marks the form as changed so the new UDF values are part of the next save.
                Me.DataChanged = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
