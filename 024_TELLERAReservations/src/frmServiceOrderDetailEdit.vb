' Edits one service order detail item and shows only the tab for its category type: activity,
' attendee, audio-visual/equipment/food resource, note or sleeping room. FillForm removes every
' other tab, loads the remaining controls from the bound ServiceOrderDetail and then calls the
' matching pricing routine. When the user picks a resource, SetResource uses the selected row's
' flags to switch the description, block and pricing controls on or off. It then copies that row's
' catalog defaults and records in blnSelections whether cboResource_Leave should build the
' selections tab. On first activation a one-shot timer moves focus to the resource combo or the
' note text. Callers read the entered values back through the read-only properties.
#Region "Imports"

Imports System.Web.Services.Protocols
Imports TELLERA.AppFacadeTranslator
Imports List = TELLERA.Common.List
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Kernel
Imports TELLERA.Reservations.Base
Imports System.Web

#End Region

Partial Public Class frmServiceOrderDetailEdit
    Inherits EditForm

#Region "Variables"

#End Region

#Region "Properties"

    Public ReadOnly Property Activity As String
        Get
            Activity = txtActivity.Text
        End Get
    End Property

    Public ReadOnly Property StartTime As DateTime
        Get
            StartTime = timStartTime.TimeSelected
        End Get
    End Property

    Public ReadOnly Property Attendee As String
        Get
            Attendee = txtName.Text
        End Get
    End Property

    ''' <summary>
    ''' Returns the typed description only when the selected resource row has OverrideDescription
    ''' set, and the combo's display text otherwise. It expects a row to be selected, because the
    ''' flag is read from cboResource.SelectedItem as a DataRowView.
    ''' </summary>
    Public ReadOnly Property Resource As String
        Get
            If DirectCast(cboResource.SelectedItem, DataRowView)("OverrideDescription") Then
                Resource = txtResource.Text
            Else
                Resource = cboResource.Text
            End If
        End Get
    End Property

    Public ReadOnly Property ResourceQuantity As Double
        Get
            ResourceQuantity = txtQuantity.Value
        End Get
    End Property

    ''' <summary>
    ''' Reads the sequence box from whichever tab the category shows. Activity and Attendee items
    ''' match no case, so the property returns the Integer default of 0 for them.
    ''' </summary>
    Public ReadOnly Property Sequence As Integer
        Get
            Select Case DirectCast(TELLERAObject, ServiceOrderDetail).CategoryType
            Case CategoryType.SleepingRoom
                Sequence = txtSequenceRoom.Value
            Case CategoryType.AudioVisual, CategoryType.Equipment, CategoryType.Food
                Sequence = txtSequenceResource.Value
            Case CategoryType.Note
                Sequence = txtSequenceNote.Value
            End Select
        End Get
    End Property

    Public WriteOnly Property CheckInventory As Boolean
        Set(ByVal value As Boolean)
            blnCheckInventory = value
        End Set
    End Property

    ''' <summary>
    ''' Reports whether Shift was down at the last key event. This works because FillForm turns on
    ''' KeyPreview, so the form's KeyDown and KeyUp handlers see keys before the focused child
    ''' control does.
    ''' </summary>
    Public ReadOnly Property ShiftKey As Boolean
        Get
            ShiftKey = blnShiftKey
        End Get
    End Property

    ''' <summary>
    ''' Only the resource notes box is affected. Note, room, activity and attendee notes keep their
    ''' own enabled state.
    ''' </summary>
    Public WriteOnly Property AllowNotesEdit As Boolean
        Set(ByVal value As Boolean)
            txtNotesResource.Enabled = value
        End Set
    End Property

    Public ReadOnly Property SubItemsExist As Boolean
        Get
            SubItemsExist = blnSubItemsExist
        End Get
    End Property

    Public ReadOnly Property SelectionForm As frmSelections
        Get
            SelectionForm = frmSelections
        End Get
    End Property

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Both the committed selection and the validated value re-run SetResourcePricing, so the
    ''' resource pricing panels follow the method however it was chosen.
    ''' </summary>
    Private Sub cboPricingMethodResource_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboPricingMethodResource.SelectionChangeCommitted, cboPricingMethodResource.SelectedValueValidated

        SetResourcePricing()

    End Sub

    ''' <summary>
    ''' Same pattern as the resource pricing combo, but for the sleeping-room pricing controls
    ''' through SetRoomPricing.
    ''' </summary>
    Private Sub cboPricingMethodRoom_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboPricingMethodRoom.SelectionChangeCommitted, cboPricingMethodRoom.SelectedValueValidated

        SetRoomPricing()

    End Sub

    ''' <summary>
    ''' The selections tab is built when focus leaves the combo, and only if the last SetResource
    ''' found a resource with sub-items. Moving through the list does not rebuild it each time.
    ''' </summary>
    Private Sub cboResource_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboResource.Leave
        If blnSelections Then
            SetSelections()
        End If
    End Sub

    ''' <summary>
    ''' Each committed or validated resource choice goes through SetResource, which resets the
    ''' dependent controls and copies the new row's defaults.
    ''' </summary>
    Private Sub cboResource_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboResource.SelectionChangeCommitted, cboResource.SelectedValueValidated

        SetResource()

    End Sub

    Private Sub chkInternalResource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chkInternalResource.CheckedChanged

        Try

            ' Checking Internal forces the No Charge method and zeroes the unit price and
            ' discount. Unchecking restores nothing; it only re-runs SetResourcePricing on the
            ' current values.
            If chkInternalResource.Checked Then
                cboPricingMethodResource.SelectedValue = PricingMethod.NoCharge
                txtUnitPriceResource.Value = 0
                txtDiscountPercentResource.Value = 0
            End If

            SetResourcePricing()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub frmServiceOrderDetailEdit_KeyDown(ByVal sender As System.Object, ByVal e As Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown

        ' The flag is set on any key event that includes Shift, for example Shift+Tab as well as
        ' Shift alone.
        If e.Shift Then
            blnShiftKey = True
        End If

    End Sub

    Private Sub frmServiceOrderDetailEdit_KeyUp(ByVal sender As System.Object, ByVal e As Windows.Forms.KeyEventArgs) _
        Handles Me.KeyUp

        ' The flag is cleared only when Shift is no longer part of the event. Releasing another
        ' key while Shift is still held leaves it True.
        If Not e.Shift Then
            blnShiftKey = False
        End If

    End Sub

    Private Sub tmrEnableResource_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles tmrEnableResource.Tick

        Try

            ' Disabling the timer first makes the tick run once per start, so focus is set only
            ' once.
            tmrEnableResource.Enabled = False

            Select Case DirectCast(TELLERAObject, ServiceOrderDetail).CategoryType
            Case CategoryType.Note
                ' Note items focus the inner text box of the notes control rather than the wrapper
                ' control.
                Me.ActiveControl = txtNotesNote.AYTTextBox
            Case Else
                ' The combo is enabled only when the detail has no package children. If it stays
                ' disabled, the Focus call that follows cannot take focus.
                cboResource.Enabled = Not DirectCast(TELLERAObject, ServiceOrderDetail).HasPackageChildren
                cboResource.Focus()
            End Select

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' These grid handlers work as a set: CellMouseMove records the scroll position, and CellLeave
    ''' and a check change restore it. Writing the Selected cell this way does not make the panel
    ''' jump. This handler stores the new check state in the row's Selected column before restoring
    ''' the position.
    ''' </summary>
    Private Sub dgv_CheckChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean)

        Try

            DirectCast(sender, TELLERA.Common.Controls.DataGridView).Rows(e.RowIndex).Cells("Selected").Value = blnChecked
            SetAutoScrollPosition()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub dgv_CellMouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)

        GetAutoScrollPosition()

    End Sub

    Private Sub dgv_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        SetAutoScrollPosition()

    End Sub

    Private Sub frmServiceOrderDetailEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' The attendee captions come from settings, so the field labels and checkbox texts follow
        ' the configured terms rather than designer text.
        Label32.Text = TELLERASettings.SODAttendeeName
        Label6.Text = TELLERASettings.SODAttendeeCompanyName
        Label4.Text = TELLERASettings.SODAttendeeEmailAddress
        Label5.Text = TELLERASettings.SODAttendeePhone
        Label29.Text = TELLERASettings.SODAttendeeNotes
        chkExternalAttendee.Text = TELLERASettings.SODAttendeeVisitor
        chkCheckedIn.Text = TELLERASettings.SODAttendeeAttended

    End Sub

    ''' <summary>
    ''' MyBase.FillForm runs first, then the category switch. The selections tab is always removed
    ''' up front; it only comes back through SetSelections for a resource with sub-items. Each case
    ''' removes the other four item tabs, leaving one visible tab.
    ''' </summary>
    Protected Overloads Overrides Sub FillForm()

        Try

            MyBase.FillForm()

            KeyPreview = True

            tabItem.Controls.Remove(tabSelections)

            Select Case DirectCast(TELLERAObject, ServiceOrderDetail).CategoryType

            Case CategoryType.Activity

                tabItem.Controls.Remove(tabAttendee)
                tabItem.Controls.Remove(tabResource)
                tabItem.Controls.Remove(tabRoomCharge)
                tabItem.Controls.Remove(tabNote)

                timStartTime.TimeFormat = TELLERAUser.FormatTime
                timEndTime.TimeFormat = TELLERAUser.FormatTime

                ' TimeStart is compared with Nothing, which is the DateTime default. A detail
                ' without a start time keeps the pickers' own defaults, and the end time is copied
                ' only together with the start time.
                If DirectCast(TELLERAObject, ServiceOrderDetail).TimeStart <> Nothing Then
                    timStartTime.TimeSelected = DirectCast(TELLERAObject, ServiceOrderDetail).TimeStart
                    timEndTime.TimeSelected = DirectCast(TELLERAObject, ServiceOrderDetail).TimeEnd
                End If

                txtActivity.Text = DirectCast(TELLERAObject, ServiceOrderDetail).TempResourceDescription

                chkInternalActivity.Checked = DirectCast(TELLERAObject, ServiceOrderDetail).Internal
                txtNotesActivity.Text = DirectCast(TELLERAObject, ServiceOrderDetail).Notes

                AddSpellCheckControls(txtActivity, txtNotesActivity)

            Case CategoryType.Attendee

                tabItem.Controls.Remove(tabActivity)
                tabItem.Controls.Remove(tabResource)
                tabItem.Controls.Remove(tabRoomCharge)
                tabItem.Controls.Remove(tabNote)

                txtName.Text = DirectCast(TELLERAObject, ServiceOrderDetail).TempResourceDescription
                txtCompanyName.Text = DirectCast(TELLERAObject, ServiceOrderDetail).CompanyName
                txtEmailAddress.Text = DirectCast(TELLERAObject, ServiceOrderDetail).EmailAddress
                txtPhone.Text = DirectCast(TELLERAObject, ServiceOrderDetail).Phone
                txtNotesAttendee.Text = DirectCast(TELLERAObject, ServiceOrderDetail).Notes
                AddSpellCheckControls(txtName, txtCompanyName, txtNotesAttendee)
                chkExternalAttendee.Checked = DirectCast(TELLERAObject, ServiceOrderDetail).ExternalAttendee
                chkCheckedIn.Checked = DirectCast(TELLERAObject, ServiceOrderDetail).CheckedIn

            Case CategoryType.AudioVisual, CategoryType.Equipment, CategoryType.Food

                ' The second argument is True for every category except Equipment. The same
                ' category test also feeds the resource block list.
                cboPricingMethodResource.DataSource = LocalList.PricingMethods(False, DirectCast(TELLERAObject, ServiceOrderDetail).CategoryType <> CategoryType.Equipment)
                cboPricingMethodResource.DisplayMember = "Description"
                cboPricingMethodResource.ValueMember = "ID"

                cboResourceBlock.DataSource = LocalList.ResourceBlocks(DirectCast(TELLERAObject, ServiceOrderDetail).CategoryType <> CategoryType.Equipment)
                cboResourceBlock.DisplayMember = "Description"
                cboResourceBlock.ValueMember = "ID"

                ' The resource list is filtered by the detail's category, rate plan, room and
                ' current resource IDs.
                cboResource.DataSource = List.Resources(DirectCast(TELLERAObject, ServiceOrderDetail).CategoryID, DirectCast(TELLERAObject, ServiceOrderDetail).RatePlanID, False, True, DirectCast(TELLERAObject, ServiceOrderDetail).RoomID, DirectCast(TELLERAObject, ServiceOrderDetail).ResourceID)
                cboResource.DisplayMember = "Description"
                cboResource.ValueMember = "ID"

                tabItem.Controls.Remove(tabAttendee)
                tabItem.Controls.Remove(tabActivity)
                tabItem.Controls.Remove(tabRoomCharge)
                tabItem.Controls.Remove(tabNote)

                ' A new detail (ID 0) starts with no resource selected. An existing one reselects
                ' its saved resource.
                If DirectCast(TELLERAObject, ServiceOrderDetail).ID = 0 Then
                    cboResource.SelectNothing()
                Else
                    cboResource.SelectedValue = DirectCast(TELLERAObject, ServiceOrderDetail).ResourceID
                End If

                ' When the selected value is -3 or nothing is selected, the block, pricing and
                ' discount controls are all disabled. Only for -3 are the description label and
                ' box enabled.
                If cboResource.SelectedValue = -3 OrElse cboResource.CheckValueSelected = Constants.EMSIDNothing Then

                    If cboResource.SelectedValue = -3 Then
                        lblResourceDescription.Enabled = True
                        txtResource.Enabled = True
                    End If
                    lblResourceBlock.Enabled = False
                    cboResourceBlock.Enabled = False

                    pnlUnitPriceResource.Enabled = False
                    pnlHoursResource.Enabled = False
                    pnlHourlyPriceResource.Enabled = False
                    pnlHalfDayFullDayPriceResource.Enabled = False

                    lblPricingMethod.Enabled = False
                    cboPricingMethodResource.Enabled = False
                    lblDiscountPercent.Enabled = False
                    txtDiscountPercentResource.Enabled = False

                Else

                    ' For a real resource the row flags only switch controls one way here:
                    ' OverrideDescription turns the description on, and MaintainInventory = 0
                    ' turns the block off. Otherwise the designer's enabled state stays.
                    Dim drvResource As DataRowView = DirectCast(cboResource.SelectedItem, DataRowView)

                    If Not cboResource.CheckValueSelected = Constants.EMSIDNothing Then

                        If drvResource("OverrideDescription") <> 0 Then
                            lblResourceDescription.Enabled = True
                            txtResource.Enabled = True
                        End If

                        If drvResource("MaintainInventory") = 0 Then
                            lblResourceBlock.Enabled = False
                            cboResourceBlock.Enabled = False
                        End If

                    End If

                    If Not cboResource.CheckValueSelected = Constants.EMSIDNothing Then

                        ' The resource ID is stored in intResourceID before SetSelections is
                        ' called for a resource with sub-items.
                        If Not drvResource Is Nothing AndAlso drvResource("SubItemsExist") Then
                            intResourceID = cboResource.CheckValueSelected
                            SetSelections()
                        End If

                    End If

                    drvResource = Nothing

                End If

                ' Stored values are written after the resource is selected, without calling
                ' SetResource, so the saved prices end up in the boxes rather than the row's
                ' catalog defaults.
                txtResource.Text = DirectCast(TELLERAObject, ServiceOrderDetail).TempResourceDescription
                txtQuantity.Value = (DirectCast(TELLERAObject, ServiceOrderDetail).Quantity)
                txtSequenceResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).Sequence
                ' Setting Checked raises CheckedChanged when the value changes. For an internal
                ' item that forces No Charge and zero price and discount, but the stored method,
                ' discount and price assigned below overwrite them. Keep those assignments after
                ' this line.
                chkInternalResource.Checked = DirectCast(TELLERAObject, ServiceOrderDetail).Internal
                cboResourceBlock.SelectedValue = DirectCast(TELLERAObject, ServiceOrderDetail).ResourceBlockID
                txtNotesResource.Text = DirectCast(TELLERAObject, ServiceOrderDetail).Notes
                txtSpecialInstructionsResource.Text = DirectCast(TELLERAObject, ServiceOrderDetail).SpecialInstructions
                AddSpellCheckControls(txtResource, txtNotesResource, txtSpecialInstructionsResource)

                cboPricingMethodResource.SelectedValue = DirectCast(TELLERAObject, ServiceOrderDetail).PricingMethodID
                txtDiscountPercentResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).DiscountPercent
                numReservationDiscountResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).ReservationDiscount
                txtUnitPriceResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).UnitPrice
                txtMinimumChargeResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).MinimumCharge
                txtMaxChargeResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).MaximumCharge
                txtFlatAmountResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).FlatAmount
                txtHoursResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).Hours
                txtHalfDayPriceResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).HalfDayPrice
                txtFullDayPriceResource.Value = DirectCast(TELLERAObject, ServiceOrderDetail).FullDayPrice

                ' Pricing panels are refreshed last so that they match the stored pricing method.
                SetResourcePricing()

            Case CategoryType.Note

                tabItem.Controls.Remove(tabAttendee)
                tabItem.Controls.Remove(tabResource)
                tabItem.Controls.Remove(tabRoomCharge)
                tabItem.Controls.Remove(tabActivity)

                txtNotesNote.Text = DirectCast(TELLERAObject, ServiceOrderDetail).Notes
                AddSpellCheckControls(txtNotesNote)
                txtSequenceNote.Value = (DirectCast(TELLERAObject, ServiceOrderDetail).Sequence)
                chkInternalNote.Checked = DirectCast(TELLERAObject, ServiceOrderDetail).Internal

            Case CategoryType.SleepingRoom

                ' Both arguments are False for rooms, unlike the resource combo, whose second
                ' argument depends on the category.
                cboPricingMethodRoom.DataSource = LocalList.PricingMethods(False, False)
                cboPricingMethodRoom.DisplayMember = "Description"
                cboPricingMethodRoom.ValueMember = "ID"

                tabItem.Controls.Remove(tabAttendee)
                tabItem.Controls.Remove(tabResource)
                tabItem.Controls.Remove(tabActivity)
                tabItem.Controls.Remove(tabNote)

                txtSequenceRoom.Value = (DirectCast(TELLERAObject, ServiceOrderDetail).Sequence)
                txtNotesRoom.Text = DirectCast(TELLERAObject, ServiceOrderDetail).Notes
                txtRoomQuantity.Value = DirectCast(TELLERAObject, ServiceOrderDetail).Quantity
                AddSpellCheckControls(txtNotesRoom)

                txtDiscountPercentRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).DiscountPercent
                numReservationDiscountRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).ReservationDiscount
                cboPricingMethodRoom.SelectedValue = DirectCast(TELLERAObject, ServiceOrderDetail).PricingMethodID
                txtUnitPriceRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).UnitPrice
                txtMinimumChargeRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).MinimumCharge
                txtMaxChargeRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).MaximumCharge
                txtFlatAmountRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).FlatAmount
                txtHoursRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).Hours
                txtHalfDayPriceRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).HalfDayPrice
                txtFullDayPriceRoom.Value = DirectCast(TELLERAObject, ServiceOrderDetail).FullDayPrice

                ' SetRoomPricing runs after every room value is loaded, for the same reason as
                ' SetResourcePricing in the resource case.
                SetRoomPricing()

            End Select

            lblInvoiced.Visible = DirectCast(TELLERAObject, ServiceOrderDetail).Invoiced

            ' The window title becomes the item's category name.
            Text = DirectCast(TELLERAObject, ServiceOrderDetail).Category

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overloads Overrides Sub FormActivated()

        MyBase.FormActivated()

        Try

            ' blnActivated limits the focus timer to the first activation. The timer starts only
            ' when the resource tab is showing or the item is a note, so activity, attendee and
            ' room items keep the default focus. Focus is set on the timer tick, after this
            ' activation handler has returned.
            If Not blnActivated Then
                If tabItem.SelectedTab Is tabResource OrElse DirectCast(TELLERAObject, ServiceOrderDetail).CategoryType = CategoryType.Note Then
                    tmrEnableResource.Enabled = True
                End If
            End If

            blnActivated = True

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region "Subprocedures"

    Private Sub SetResource()

        Try

            ' A different resource resets intSelectionsResourceID to 0. Choosing the same resource
            ' again keeps it.
            If cboResource.CheckValueSelected <> intResourceID Then
                intSelectionsResourceID = 0
            End If

            intResourceID = cboResource.CheckValueSelected

            ' A non-empty description is kept in strTempResource before the box is cleared, so it
            ' can come back. For example, type "Extra screen" with an override resource, pick a
            ' non-override one (box cleared and disabled), then pick an override resource again:
            ' "Extra screen" is restored.
            If Not String.IsNullOrEmpty(txtResource.Text) Then
                strTempResource = txtResource.Text
            End If
            txtResource.Text = String.Empty

            Dim drvResource As DataRowView = DirectCast(cboResource.SelectedItem, DataRowView)

            ' With no row selected, every dependent control is disabled. For an override row only
            ' the description is enabled, and pricing and block stay off. A normal row disables
            ' the description, enables pricing, and enables the block only when MaintainInventory
            ' is non-zero.
            If drvResource Is Nothing OrElse drvResource("OverrideDescription") <> 0 Then

                If Not drvResource Is Nothing Then
                    lblResourceDescription.Enabled = True
                    txtResource.Text = strTempResource
                    txtResource.Enabled = True
                Else
                    lblResourceDescription.Enabled = False
                    txtResource.Enabled = False
                End If
                lblResourceBlock.Enabled = False
                cboResourceBlock.Enabled = False

                pnlUnitPriceResource.Enabled = False
                pnlHoursResource.Enabled = False
                pnlHourlyPriceResource.Enabled = False
                pnlHalfDayFullDayPriceResource.Enabled = False

                lblPricingMethod.Enabled = False
                cboPricingMethodResource.Enabled = False
                lblDiscountPercent.Enabled = False
                txtDiscountPercentResource.Enabled = False

            Else

                lblResourceDescription.Enabled = False
                txtResource.Enabled = False

                If drvResource("MaintainInventory") = 0 Then
                    lblResourceBlock.Enabled = False
                    cboResourceBlock.Enabled = False
                Else
                    lblResourceBlock.Enabled = True
                    cboResourceBlock.Enabled = True
                End If

                pnlUnitPriceResource.Enabled = True
                pnlHoursResource.Enabled = True
                pnlHourlyPriceResource.Enabled = True
                pnlHalfDayFullDayPriceResource.Enabled = True

                lblPricingMethod.Enabled = True
                cboPricingMethodResource.Enabled = True
                lblDiscountPercent.Enabled = True
                txtDiscountPercentResource.Enabled = True

            End If

            ' The row's catalog defaults replace the current values, and Nz maps a null Notes
            ' value to an empty string. Internal is set last. If Checked changes to True,
            ' CheckedChanged then forces No Charge and zero price and discount over the row's
            ' Price and PricingMethodID just assigned.
            If Not drvResource Is Nothing Then

                txtUnitPriceResource.Value = drvResource("Price")
                cboPricingMethodResource.SelectedValue = drvResource("PricingMethodID")
                txtMinimumChargeResource.Value = drvResource("MinimumCharge")
                txtDiscountPercentResource.Value = drvResource("DiscountPercent")
                txtMaxChargeResource.Value = drvResource("MaxCharge")
                txtFlatAmountResource.Value = drvResource("FlatAmount")
                txtHalfDayPriceResource.Value = drvResource("HalfDayPrice")
                txtFullDayPriceResource.Value = drvResource("FullDayPrice")
                txtHoursResource.Value = drvResource("Hours")
                txtNotesResource.Text = CStr(Nz(drvResource("Notes"), String.Empty))
                chkInternalResource.Checked = drvResource("Internal")

            End If

            ' Pricing is refreshed after the defaults are loaded, so the visible panels match the
            ' row's pricing method.
            SetResourcePricing()

            ' When the new resource has no sub-items and the selections tab is showing, the tab is
            ' removed and the Try block ends there.
            If drvResource Is Nothing OrElse Not CBool(drvResource("SubItemsExist")) Then
                If tabItem.TabPages.Contains(tabSelections) Then
                    tabItem.TabPages.Remove(tabSelections)
                    Exit Try
                End If
            End If

            ' blnSelections records whether the chosen resource has sub-items. cboResource_Leave
            ' reads it to decide whether to call SetSelections.
            If Not drvResource Is Nothing AndAlso drvResource("SubItemsExist") Then
                blnSelections = True
            Else
                blnSelections = False
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
