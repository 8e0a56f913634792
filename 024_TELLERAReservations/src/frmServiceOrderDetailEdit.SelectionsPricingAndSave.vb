' Builds the Selections tab for the chosen resource, shows the price panels that fit each pricing
' method for resource and room charges, copies form fields into the ServiceOrderDetail and runs
' the save-and-close flow. SetSelections rebuilds one label-and-checkbox-grid panel per selection
' group, then hands off to SetSelectionGrids, which sizes each panel and loads the stored picks
' into the check column. The fields intSelectionsResourceID, gGrids and objSelections carry that
' state between the two methods and SaveAndClose. GetFieldValues reads only the controls for the
' detail's category and pricing method. SaveAndClose checks the selections, copies the fields and
' saves the detail before it saves the selections under the detail's ID.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports System.Runtime.InteropServices

Partial Public Class frmServiceOrderDetailEdit
    Inherits EditForm

    ''' <summary>
    ''' Rebuilds the selection grids only when the resource differs from the one they were last
    ''' built for, so calling it again for the same resource keeps the user's ticks.
    ''' </summary>
    Private Sub SetSelections()
        Try
            If (intResourceID <> intSelectionsResourceID) Then
                intSelectionsResourceID = intResourceID

                ' The tab is inserted at index 1, the second page, and only when it is absent, so
                ' repeated rebuilds never add it twice.
                If Not tabItem.TabPages.Contains(tabSelections) Then
                    tabItem.TabPages.Insert(1, tabSelections)
                End If
                ' The Selections page is current while its grids are created and sized, and the
                ' Resource page is selected again at the end so the user returns to it.
                tabItem.SelectedTab = tabSelections

                ' Disposing each grid's parent panel also disposes the label and grid it holds;
                ' gGrids is then emptied because SetSelectionGrids and SaveAndClose work only with
                ' the current grids.
                For Each dgvOld As TELLERA.Common.Controls.DataGridView In gGrids
                    dgvOld.Parent.Dispose()
                Next
                gGrids.Clear()
                pnlSelections.Controls.Clear()

                ' The detail's ID is set before Load, so the load runs with it in place;
                ' objSelections is the object SaveAndClose later validates and saves.
                objSelections = New Selections(CInt(cboResource.SelectedValue))
                objSelections.ServiceOrderDetailID = CType(TELLERAObject, ServiceOrderDetail).ID
                objSelections.Load()

                ' Each selection group gets its own docked panel holding a caption label and a
                ' checkbox grid bound to that group's items.
                For Each objSelection As Selection In objSelections.Items

                    Dim lblSelection As New TELLERA.Common.Controls.Label

                    lblSelection.AutoSize = False
                    lblSelection.TextAlign = ContentAlignment.MiddleLeft
                    lblSelection.Dock = DockStyle.Top

                    lblSelection.Text = objSelection.Description
                    ' Examples of the caption suffix: MinPick 2, MaxPick 2 gives "(select only
                    ' 2)"; 1 and 3 gives "(select at least 1 and no more than 3)"; 1 and 0 gives
                    ' "(select at least 1)"; 0 and 4 gives "(select up to 4)"; 0 and 0 adds
                    ' nothing. A MaxPick of 0 is therefore shown as no upper limit.
                    If objSelection.MinPick > 0 Then
                        If objSelection.MinPick = objSelection.MaxPick Then
                            lblSelection.Text &= " (select only " & objSelection.MinPick & ")"
                        Else
                            If objSelection.MaxPick > 0 Then
                                lblSelection.Text &= " (select at least " & objSelection.MinPick & " and no more than " & objSelection.MaxPick & ")"
                            Else
                                lblSelection.Text &= " (select at least " & objSelection.MinPick & ")"
                            End If
                        End If
                    Else
                        If objSelection.MaxPick > 0 Then
                            lblSelection.Text &= " (select up to " & objSelection.MaxPick & ")"
                        End If
                    End If

                    ' The grid shows checkboxes and is not set to save its column layout.
                    Dim dgvSelection As New TELLERA.Common.Controls.DataGridView(components)
                    dgvSelection.CheckBoxes = True
                    dgvSelection.ColumnsVisible = 3
                    dgvSelection.Dock = System.Windows.Forms.DockStyle.Fill
                    dgvSelection.SaveColumns = False

                    ' The label docks Top and the grid fills the rest of the panel, so the label
                    ' sits above the grid.
                    Dim pnlSelection As New Panel
                    pnlSelection.Dock = DockStyle.Top
                    pnlSelection.Controls.Add(lblSelection)
                    pnlSelection.Controls.Add(dgvSelection)

                    ' WinForms docks controls from the back of the z-order forward, so bringing
                    ' the Fill grid to the front makes it take only the space left under the
                    ' label.
                    dgvSelection.BringToFront()
                    pnlSelections.Controls.Add(pnlSelection)

                    lblSelection.ForeColor = SystemColors.ControlText
                    dgvSelection.ForeColor = SystemColors.ControlText

                    ' Bringing each new Top-docked panel to the front docks it after the earlier
                    ' ones, so the groups stack top to bottom in the same order as
                    ' objSelections.Items.
                    pnlSelection.BringToFront()

                    dgvSelection.DataSource = objSelection.Items
                    ' Handlers are attached only to the new grids; the old ones were disposed
                    ' above, so none are left bound.
                    gGrids.Add(dgvSelection)

                    AddHandler dgvSelection.CheckChanged, AddressOf dgv_CheckChanged
                    AddHandler dgvSelection.CellMouseMove, AddressOf dgv_CellMouseMove
                    AddHandler dgvSelection.CellLeave, AddressOf dgv_CellLeave

                Next

                ' Sizing waits until every grid has been added and bound, because it needs each
                ' grid's rows and column widths.
                SetSelectionGrids()

                tabItem.SelectedTab = tabResource

                ' Quantity gets the focus once the Resource page is current again.
                txtQuantity.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' For each grid, the panel height is 50 plus the height of every auto-sized row, plus 20 when
    ''' the visible columns are wider than the grid. Example: three rows of 22 px give 50 + 66 =
    ''' 116; visible columns of 400 px in a 350 px grid raise it to 136. The grid fills its panel,
    ''' so the panel's height sets the grid's height.
    ''' </summary>
    Private Sub SetSelectionGrids()
        Try
            For Each dgvSelection As TELLERA.Common.Controls.DataGridView In gGrids
                dgvSelection.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
                Dim intHeight As Integer = 50
                Dim intTotalWidth As Integer = 0

                For Each dgvrSelection As DataGridViewRow In dgvSelection.Rows
                    intHeight += dgvrSelection.Height
                    ' Copies each row's stored Selected value into the Checked checkbox column, so
                    ' the grid opens showing the picks already saved for this detail. Both column
                    ' names must exist; otherwise the exception goes to ErrorHandler and the grids
                    ' after it are left unsized.
                    dgvrSelection.Cells("Checked").Value = dgvrSelection.Cells("Selected").Value
                Next

                For Each dgvcSelection As DataGridViewColumn In dgvSelection.Columns
                    If dgvcSelection.Visible Then
                        intTotalWidth += dgvcSelection.Width
                    End If
                Next

                If intTotalWidth > dgvSelection.Width Then
                    intHeight += 20
                End If

                dgvSelection.Parent.Height = intHeight
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current scroll offset of the selections panel in ptrAutoScrollPosition, for
    ''' SetAutoScrollPosition to restore; it must be called first.
    ''' </summary>
    Private Sub GetAutoScrollPosition()
        ptrAutoScrollPosition = pnlSelections.AutoScrollPosition
    End Sub

    ''' <summary>
    ''' WinForms reports AutoScrollPosition as negative offsets but expects positive ones when it is
    ''' set, so Math.Abs turns a stored (0, -120) into (0, 120) and the same spot comes back.
    ''' </summary>
    Private Sub SetAutoScrollPosition()
        pnlSelections.AutoScrollPosition = New Point(Math.Abs(ptrAutoScrollPosition.X), Math.Abs(ptrAutoScrollPosition.Y))
    End Sub

#Region "Pricing Method Set Functions"

    ''' <summary>
    ''' Every price panel is hidden first and then only those for the selected method are shown, so
    ''' switching methods never leaves an earlier method's panel visible. A method not listed below
    ''' leaves all of them hidden.
    ''' </summary>
    Private Sub SetResourcePricing()

        Try
            pnlUnitPriceResource.Visible = False
            pnlHoursResource.Visible = False
            pnlHourlyPriceResource.Visible = False
            pnlHalfDayFullDayPriceResource.Visible = False
            ' Flat amount and discount are reset to their defaults on each call, because only the
            ' PerInterval branch changes the TabStop.
            txtFlatAmountResource.TabStop = True
            lblDiscountPercent.Visible = True
            txtDiscountPercentResource.Visible = True

            Select Case CType(cboPricingMethodResource.SelectedValue, PricingMethod)

                Case PricingMethod.Undetermined 'unit price
                    pnlUnitPriceResource.Visible = True
                    lblPriceResource.Text = "Unit Price:"

                Case PricingMethod.FacilityDefault, PricingMethod.ResourceDefault, PricingMethod.ItemDefault 'unit price   hourly price, min charge, max charge, flat amount
                    pnlUnitPriceResource.Visible = True
                    pnlHourlyPriceResource.Visible = True
                    lblPriceResource.Text = "Hourly Price:"
                    ' The hourly panel is moved to sit right under the unit price panel.
                    pnlHourlyPriceResource.Top = pnlUnitPriceResource.Top + pnlUnitPriceResource.Height

                Case PricingMethod.PerInterval  'unit price   hourly price, min charge, max charge, flat amount    hours
                    pnlUnitPriceResource.Visible = True
                    pnlHourlyPriceResource.Visible = True
                    pnlHoursResource.Visible = True
                    lblPriceResource.Text = "Hourly Price:"
                    pnlHourlyPriceResource.Top = pnlUnitPriceResource.Top + pnlUnitPriceResource.Height
                    ' The hours panel is bottom-aligned with the hourly panel: hourly Top 40 and
                    ' Height 80 with hours Height 30 gives hours Top 90, so both end at 120.
                    pnlHoursResource.Top = pnlHourlyPriceResource.Top + (pnlHourlyPriceResource.Height - pnlHoursResource.Height)
                    ' GetFieldValues does not read FlatAmount under PerInterval, so the field
                    ' leaves the tab order, and the hours panel is brought to the front over the
                    ' hourly panel.
                    txtFlatAmountResource.TabStop = False
                    pnlHoursResource.BringToFront() 'hourly price, min charge, max charge

                Case PricingMethod.FacilityHalfDayFullDay, PricingMethod.ResourceHalfDayFullDay, PricingMethod.ItemHalfDayFullDay 'hourly, half day, full day, flat amount, hours
                    pnlHalfDayFullDayPriceResource.Visible = True
                    pnlHoursResource.Visible = True
                    ' For half-day or full-day pricing, the hours panel is placed directly under
                    ' the half-day or full-day panel.
                    pnlHoursResource.Top = pnlHalfDayFullDayPriceResource.Top + pnlHalfDayFullDayPriceResource.Height

            End Select

            ' Resource prices are editable only when the line is not internal, the resource is
            ' not -3, and the user has ModifyBookingDetailItemPricing; visibility above is unaffected.
            Dim blnEnable As Boolean = (Not chkInternalResource.Checked AndAlso Not (cboResource.SelectedValue = -3) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetailItemPricing]))

            ' The hourly, hours and half-day or full-day panels are not part of this list, so
            ' their enabled state is not changed here.
            lblPricingMethod.Enabled = blnEnable
            cboPricingMethodResource.Enabled = blnEnable
            lblDiscountPercent.Enabled = blnEnable
            lblPriceResource.Enabled = blnEnable
            txtUnitPriceResource.Enabled = blnEnable
            txtDiscountPercentResource.Enabled = blnEnable
            pnlUnitPriceResource.Enabled = blnEnable

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors SetResourcePricing for the room charge page, with the same reset-then-show pattern
    ''' and the same stacking arithmetic.
    ''' </summary>
    Private Sub SetRoomPricing()

        Try

            pnlUnitPriceRoom.Visible = False
            pnlHoursRoom.Visible = False
            pnlHourlyPriceRoom.Visible = False
            pnlHalfDayFullDayPriceRoom.Visible = False
            txtFlatAmountRoom.TabStop = True
            lblDiscountPercentRoom.Visible = True
            txtDiscountPercentRoom.Visible = True

            Select Case CType(cboPricingMethodRoom.SelectedValue, PricingMethod)

                Case PricingMethod.Undetermined 'unit price
                    pnlUnitPriceRoom.Visible = True
                    lblPriceRoom.Text = "Unit Price:"

                Case PricingMethod.FacilityDefault, PricingMethod.ResourceDefault, PricingMethod.ItemDefault 'unit price   hourly price, min charge, max charge, flat amount
                    pnlUnitPriceRoom.Visible = True
                    pnlHourlyPriceRoom.Visible = True
                    lblPriceRoom.Text = "Hourly Price:"
                    pnlHourlyPriceRoom.Top = pnlUnitPriceRoom.Top + pnlUnitPriceRoom.Height

                Case PricingMethod.PerInterval  'unit price   hourly price, min charge, max charge, flat amount   hours
                    pnlUnitPriceRoom.Visible = True
                    pnlHourlyPriceRoom.Visible = True
                    pnlHoursRoom.Visible = True
                    lblPriceRoom.Text = "Hourly Price:"
                    pnlHourlyPriceRoom.Top = pnlUnitPriceRoom.Top + pnlUnitPriceRoom.Height
                    ' Bottom-aligns the hours panel with the hourly panel, as on the resource
                    ' page: Top = hourly Top + hourly Height − hours Height.
                    pnlHoursRoom.Top = pnlHourlyPriceRoom.Top + (pnlHourlyPriceRoom.Height - pnlHoursRoom.Height)
                    txtFlatAmountRoom.TabStop = False

                Case PricingMethod.FacilityHalfDayFullDay, PricingMethod.ResourceHalfDayFullDay, PricingMethod.ItemHalfDayFullDay 'hourly, half day, full day, flat amount, hours
                    pnlHalfDayFullDayPriceRoom.Visible = True
                    pnlHoursRoom.Visible = True
                    pnlHoursRoom.Top = pnlHalfDayFullDayPriceRoom.Top + pnlHalfDayFullDayPriceRoom.Height

            End Select

            ' Room prices depend only on the ModifyBookingDetailItemPricing permission.
            Dim blnEnable As Boolean = TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetailItemPricing])

            lblPricingMethodRoom.Enabled = blnEnable
            cboPricingMethodRoom.Enabled = blnEnable
            lblDiscountPercentRoom.Enabled = blnEnable
            lblPriceRoom.Enabled = blnEnable
            txtUnitPriceRoom.Enabled = blnEnable
            txtDiscountPercentRoom.Enabled = blnEnable
            pnlUnitPriceRoom.Enabled = blnEnable

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The base class fills its fields first, and then only the controls for the detail's category
    ''' type are copied. Category types not listed here get nothing beyond the base values.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        Select Case CType(TELLERAObject, ServiceOrderDetail).CategoryType
            Case CategoryType.Activity
                CType(TELLERAObject, ServiceOrderDetail).TimeStart = timStartTime.TimeSelected
                CType(TELLERAObject, ServiceOrderDetail).TimeEnd = timEndTime.TimeSelected
                CType(TELLERAObject, ServiceOrderDetail).TempResourceDescription = txtActivity.Text
                CType(TELLERAObject, ServiceOrderDetail).Internal = chkInternalActivity.Checked
                CType(TELLERAObject, ServiceOrderDetail).Notes = txtNotesActivity.Text

            Case CategoryType.Attendee
                CType(TELLERAObject, ServiceOrderDetail).TempResourceDescription = txtName.Text
                CType(TELLERAObject, ServiceOrderDetail).CompanyName = txtCompanyName.Text
                CType(TELLERAObject, ServiceOrderDetail).Notes = txtNotesAttendee.Text
                CType(TELLERAObject, ServiceOrderDetail).EmailAddress = txtEmailAddress.Text
                CType(TELLERAObject, ServiceOrderDetail).Phone = txtPhone.Text
                CType(TELLERAObject, ServiceOrderDetail).ExternalAttendee = chkExternalAttendee.Checked
                CType(TELLERAObject, ServiceOrderDetail).CheckedIn = chkCheckedIn.Checked

            Case CategoryType.Resource, CategoryType.Supply, CategoryType.Service
                ' The combo's checked value is stored as ResourceID even when no resource is
                ' picked; the other details come from the combo's selected row only when a
                ' resource is chosen.
                CType(TELLERAObject, ServiceOrderDetail).ResourceID = CInt(cboResource.CheckValueSelected)
                If Not (cboResource.CheckValueSelected = Constants.EMSIDNothing) Then
                    Dim drvItem As DataRowView = cboResource.SelectedItem
                    ' Inventory is tracked only when the row's MaintainInventory flag and the
                    ' form's blnCheckInventory are both true.
                    CType(TELLERAObject, ServiceOrderDetail).ResourceMaintainInventory = drvItem.Item("MaintainInventory") AndAlso blnCheckInventory
                    CType(TELLERAObject, ServiceOrderDetail).ResourceQuantityAvailable = drvItem.Item("QuantityAvailable")
                    CType(TELLERAObject, ServiceOrderDetail).ResourceOverrideDescription = drvItem.Item("OverrideDescription")
                    CType(TELLERAObject, ServiceOrderDetail).Excluded = drvItem.Item("Excluded")
                    ' Alert and Serves go through Nz, so a null column becomes an empty string or
                    ' 0; the other columns are assigned as they are.
                    CType(TELLERAObject, ServiceOrderDetail).ResourceAlert = Nz(drvItem.Item("Alert"), String.Empty)
                    CType(TELLERAObject, ServiceOrderDetail).MinimumQuantity = drvItem.Item("MinQuantity")
                    CType(TELLERAObject, ServiceOrderDetail).Serves = Nz(drvItem.Item("Serves"), 0)
                    CType(TELLERAObject, ServiceOrderDetail).ResourceDescription = drvItem.Item("Description")
                    ' blnSubItemsExist is form state taken from the selected resource row, not a
                    ' property of the detail.
                    blnSubItemsExist = drvItem.Item("SubItemsExist")
                End If
                CType(TELLERAObject, ServiceOrderDetail).TempResourceDescription = txtResource.Text
                CType(TELLERAObject, ServiceOrderDetail).Quantity = txtQuantity.Value
                CType(TELLERAObject, ServiceOrderDetail).Sequence = txtSequenceResource.Value
                CType(TELLERAObject, ServiceOrderDetail).Internal = chkInternalResource.Checked
                CType(TELLERAObject, ServiceOrderDetail).ResourceBlockID = cboResourceBlock.CheckValueSelected
                CType(TELLERAObject, ServiceOrderDetail).Notes = txtNotesResource.Text
                CType(TELLERAObject, ServiceOrderDetail).SpecialInstructions = txtSpecialInstructionsResource.Text
                CType(TELLERAObject, ServiceOrderDetail).PricingMethodID = CType(cboPricingMethodResource.CheckValueSelected, PricingMethod)
                CType(TELLERAObject, ServiceOrderDetail).DiscountPercent = txtDiscountPercentResource.Value

                ' Only the price fields that SetResourcePricing shows for the chosen method are
                ' copied. Price properties for other methods keep the values they already held,
                ' for example FlatAmount under PerInterval.
                Select Case CType(cboPricingMethodResource.CheckValueSelected, PricingMethod)
                    Case PricingMethod.Undetermined 'unit price
                        CType(TELLERAObject, ServiceOrderDetail).UnitPrice = txtUnitPriceResource.Value

                    Case PricingMethod.FacilityDefault, PricingMethod.ResourceDefault, PricingMethod.ItemDefault 'unit price   hourly price, min charge, max charge, flat amount
                        CType(TELLERAObject, ServiceOrderDetail).UnitPrice = txtUnitPriceResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).MinimumCharge = txtMinimumChargeResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).MaximumCharge = txtMaxChargeResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).FlatAmount = txtFlatAmountResource.Value

                    Case PricingMethod.FacilityHalfDayFullDay, PricingMethod.ResourceHalfDayFullDay, PricingMethod.ItemHalfDayFullDay 'hourly, half day, full day, flat amount, hours
                        CType(TELLERAObject, ServiceOrderDetail).HalfDayPrice = txtHalfDayPriceResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).FullDayPrice = txtFullDayPriceResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).Hours = txtHoursResource.Value

                    Case PricingMethod.PerInterval  'unit price   hourly price, min charge, max charge, flat amount    hours
                        CType(TELLERAObject, ServiceOrderDetail).UnitPrice = txtUnitPriceResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).MinimumCharge = txtMinimumChargeResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).MaximumCharge = txtMaxChargeResource.Value
                        CType(TELLERAObject, ServiceOrderDetail).Hours = txtHoursResource.Value

                End Select

            Case CategoryType.Note
                CType(TELLERAObject, ServiceOrderDetail).Notes = txtNotesNote.Text
                CType(TELLERAObject, ServiceOrderDetail).Sequence = txtSequenceNote.Value
                CType(TELLERAObject, ServiceOrderDetail).Internal = chkInternalNote.Checked

            Case CategoryType.Room
                CType(TELLERAObject, ServiceOrderDetail).Sequence = txtSequenceRoom.Value
                CType(TELLERAObject, ServiceOrderDetail).Notes = txtNotesRoom.Text
                ' A room line takes its quantity from txtRoomQuantity, not txtQuantity.
                CType(TELLERAObject, ServiceOrderDetail).Quantity = txtRoomQuantity.Value
                CType(TELLERAObject, ServiceOrderDetail).PricingMethodID = CType(cboPricingMethodRoom.CheckValueSelected, PricingMethod)
                CType(TELLERAObject, ServiceOrderDetail).DiscountPercent = txtDiscountPercentRoom.Value

                ' Room price fields follow the same method-to-field mapping as the resource branch
                ' above, reading the Room text boxes.
                Select Case CType(cboPricingMethodRoom.CheckValueSelected, PricingMethod)
                    Case PricingMethod.Undetermined 'unit price
                        CType(TELLERAObject, ServiceOrderDetail).UnitPrice = txtUnitPriceRoom.Value

                    Case PricingMethod.FacilityDefault, PricingMethod.ResourceDefault, PricingMethod.ItemDefault 'unit price   hourly price, min charge, max charge, flat amount
                        CType(TELLERAObject, ServiceOrderDetail).UnitPrice = txtUnitPriceRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).MinimumCharge = txtMinimumChargeRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).MaximumCharge = txtMaxChargeRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).FlatAmount = txtFlatAmountRoom.Value

                    Case PricingMethod.FacilityHalfDayFullDay, PricingMethod.ResourceHalfDayFullDay, PricingMethod.ItemHalfDayFullDay 'hourly, half day, full day, flat amount, hours
                        CType(TELLERAObject, ServiceOrderDetail).HalfDayPrice = txtHalfDayPriceRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).FullDayPrice = txtFullDayPriceRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).Hours = txtHoursRoom.Value

                    Case PricingMethod.PerInterval  'unit price   hourly price, min charge, max charge, flat amount    hours
                        CType(TELLERAObject, ServiceOrderDetail).UnitPrice = txtUnitPriceRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).MinimumCharge = txtMinimumChargeRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).MaximumCharge = txtMaxChargeRoom.Value
                        CType(TELLERAObject, ServiceOrderDetail).Hours = txtHoursRoom.Value

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' The tab caption is built from the RoomTitleSingular setting: a setting of "Hall" gives "Hall
    ''' Charge".
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        tabRoomCharge.Text = TELLERASettings.RoomTitleSingular & " Charge"

    End Sub

    ''' <summary>
    ''' Saves only when OK was clicked and data changed, and otherwise just closes. Each early Exit
    ''' Sub keeps the form open on the field to correct, and Finally restores the cursor on every
    ''' path, the exits included.
    ''' </summary>
    Protected Overrides Sub SaveAndClose()

        Try

            Me.Cursor = Cursors.WaitCursor

            If OKClicked Then
                ' Moving the focus to OK makes the control being edited lose focus and raise its
                ' leave and validation events, so its value is taken in before DataChanged is
                ' checked.
                btnOK.Focus()
            End If

            If OKClicked AndAlso DataChanged Then

                ' Selections are checked only when their tab is present; if they fail, the
                ' Selections field is focused and nothing is saved.
                If tabItem.TabPages.Contains(tabSelections) AndAlso Not objSelections.Validated Then
                    TELLERA.Common.BaseObjects.Functions.SelectField(Me, "Selections")
                    Exit Sub
                End If

                ' Form values must be copied into the detail before Save, or the save would write
                ' stale values.
                GetFieldValues()

                ' The detail is saved first so that it has an ID; the selections are saved only
                ' after that save succeeds, under TELLERAObject.ID.
                If CType(TELLERAObject, ServiceOrderDetail).Save() Then
                    If tabItem.TabPages.Contains(tabSelections) Then         ' there is no entity to save selections without an entity
                        objSelections.ServiceOrderDetailID = TELLERAObject.ID
                        objSelections.Save(False)
                    End If
                Else
                    ' When the save fails and the detail is not Invalid, the field it names is
                    ' focused and the form stays open. When it is Invalid, the flow goes on to set
                    ' DialogResult OK and close.
                    If Not CType(TELLERAObject, ServiceOrderDetail).Invalid Then
                        TELLERA.Common.BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, ServiceOrderDetail).SelectedFieldName)
                        Exit Sub
                    End If
                End If

                ' DialogResult is set to OK only on this path; a cancel or an OK with no changes
                ' closes with the default result.
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If

            Me.Close()

        Catch ex As Exception
            ' An exception goes to ErrorHandler before Close runs, so the form stays open.
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


End Class
