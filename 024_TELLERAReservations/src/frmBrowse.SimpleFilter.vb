' Rebuilds the simple-filter criteria of objFilter from the values currently in the form's date,
' time, combo box and text controls, then calls SetFilterList. The date range goes into one of
' several field types, chosen by the booking-starts-or-ends menu check and the billing and
' academic flags. The other criteria are applied only in quick filter mode. Each criterion follows
' one pattern: look the field up, add it when it is missing and the control holds a value, then
' call SetFilter, or else call ResetFilter on an existing field so it stays in the filter but no
' longer restricts it. The routine reads shared form state (intCurrentFilterMode, the bln flags
' and the filter object) and does nothing while closing, while fields are being reset or when
' objFilter is Nothing.
Option Strict Off

Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Partial Public Class frmBrowse
    Inherits Common.BaseObjects.GenericForm

#Region "Fields"
#End Region

    ''' <summary>
    ''' Each call recomputes every criterion from the current control values, not only the one whose
    ''' control changed.
    ''' </summary>
    Protected Sub SetFilterSimple()
        ' Reused for every criterion, so each block fetches or adds its own field before using it.
        Dim objField As BrowseField

        ' These guards run before any change to the filter, so an early return leaves objFilter
        ' untouched and also skips SetFilterList.
        If blnClosing Then Return
        If blnResetingFields Then Return
        If objFilter Is Nothing Then Return

        ' Runs whenever blnCalendar is set, before any date field is touched and whichever branch
        ' follows.
        If blnCalendar Then objFilter.NumberOfRecords = 0

        ' With the booking-starts-or-ends option checked, two StartingDateNoLimit fields are
        ' maintained: one found with the extra True argument to FindField and one found without
        ' it. The Else at the end of this block handles the billing, academic or plain
        ' starting-date case instead.
        If mnuBookingStartsOrEnds.Checked Then
            ' Looks up the variant selected by the third argument True. The later lookup omits
            ' that argument and may return a different field.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False, True)
            ' A range counts as complete only when the start and end dates of the active mode's
            ' calendar pair both differ from Date.MinValue and from the 1900 literal. Standard
            ' mode reads calDateStart and calDateEnd, and QuickMode reads the Quick controls.
            ' Example: in Standard mode with calDateEnd still at Date.MinValue, the condition is
            ' False and an existing field is only reset.
            If (intCurrentFilterMode = BrowseFilterMode.Standard AndAlso calDateStart.DateSelected <> Date.MinValue AndAlso calDateStart.DateSelected <> #1/2/1900# AndAlso calDateEnd.DateSelected <> Date.MinValue AndAlso calDateEnd.DateSelected <> #1/2/1900#) _
                OrElse (intCurrentFilterMode = BrowseFilterMode.QuickMode AndAlso calDateStartQuick.DateSelected <> Date.MinValue AndAlso calDateStartQuick.DateSelected <> #1/2/1900# AndAlso calDateEndQuick.DateSelected <> Date.MinValue AndAlso calDateEndQuick.DateSelected <> #1/2/1900#) Then
                ' An existing field is not updated in place. It is removed, the lookup is repeated
                ' and a second match is removed too, so objField ends up Nothing and a fresh field
                ' is added below.
                If objField IsNot Nothing Then
                    objFilter.RemoveField(objField)
                    objField = Nothing
                    objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False, True)
                    If objField IsNot Nothing Then
                        objFilter.RemoveField(objField)
                        objField = Nothing
                    End If
                End If

                ' Always true at this point after the removal above. The new field is built with
                ' an empty string and True as its last two constructor arguments, unlike the plain
                ' field added later.
                If objField Is Nothing Then
                    objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.StartingDateNoLimit, False, String.Empty, True), False)
                End If
                ' Both modes set Between, with start and end formatted by FormatDateTimeShort.
                ' With the specific-times box checked, each date is first combined with its time
                ' picker and DateAndTime is set. Otherwise the bare calendar dates are formatted
                ' and DateAndTime is cleared.
                Select Case intCurrentFilterMode
                    Case BrowseFilterMode.QuickMode
                        If chkUseSpecificTimesQuick.Checked Then
                            objField.DateAndTime = True
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(CombineDateTime(calDateStartQuick.DateSelected, timStartingTimeQuick.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(calDateEndQuick.DateSelected, timEndingTimeQuick.TimeSelected), TELLERAUser.FormatDateTimeShort))
                        Else
                            objField.DateAndTime = False
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(calDateStartQuick.DateSelected, TELLERAUser.FormatDateTimeShort), Format(calDateEndQuick.DateSelected, TELLERAUser.FormatDateTimeShort))
                        End If

                    Case BrowseFilterMode.Standard
                        If chkUseSpecificTimes.Checked Then
                            objField.DateAndTime = True
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(CombineDateTime(calDateStart.DateSelected, timStartingTime.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(calDateEnd.DateSelected, timEndingTime.TimeSelected), TELLERAUser.FormatDateTimeShort))
                        Else
                            objField.DateAndTime = False
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(calDateStart.DateSelected, TELLERAUser.FormatDateTimeShort), Format(calDateEnd.DateSelected, TELLERAUser.FormatDateTimeShort))
                        End If
                End Select

            Else
                ' An incomplete range clears this field's criterion without removing the field.
                If objField IsNot Nothing Then objField.ResetFilter()
            End If

            ' Second field of the pair, looked up without the third argument.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False)

            If Me.mnuBookingStartsOrEnds.Checked Then
                ' Same completeness rule as above, checked again for this second field.
                If (intCurrentFilterMode = BrowseFilterMode.Standard AndAlso calDateEnd.DateSelected <> Date.MinValue AndAlso calDateEnd.DateSelected <> #1/2/1900# AndAlso calDateStart.DateSelected <> Date.MinValue AndAlso calDateStart.DateSelected <> #1/2/1900#) _
                    OrElse (intCurrentFilterMode = BrowseFilterMode.QuickMode AndAlso calDateEndQuick.DateSelected <> Date.MinValue AndAlso calDateEndQuick.DateSelected <> #1/2/1900# AndAlso calDateStartQuick.DateSelected <> Date.MinValue AndAlso calDateStartQuick.DateSelected <> #1/2/1900#) Then
                    If objField IsNot Nothing Then
                        ' The existing field is kept and updated in place only when it is shown
                        ' and blnInitializingCalendar is set. In every other case it is removed, a
                        ' second match is removed as well, and a new field is added.
                        If Not objField.Show OrElse Not Me.blnInitializingCalendar Then
                            objFilter.RemoveField(objField)
                            objField = Nothing
                            objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False)
                            If objField IsNot Nothing Then
                                objFilter.RemoveField(objField)
                                objField = Nothing
                            End If
                        End If
                    End If

                    ' Created with the shorter constructor, without the empty string and True
                    ' arguments used for the first field.
                    If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.StartingDateNoLimit, False), False)
                    ' Same mode switch as for the first field, except that without specific times
                    ' both dates are formatted with FormatDateShort rather than
                    ' FormatDateTimeShort.
                    Select Case intCurrentFilterMode
                        Case BrowseFilterMode.QuickMode
                            objField.DateAndTime = chkUseSpecificTimesQuick.Checked
                            If chkUseSpecificTimesQuick.Checked Then
                                objField.DateAndTime = True
                                objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(CombineDateTime(calDateStartQuick.DateSelected, timStartingTimeQuick.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(calDateEndQuick.DateSelected, timEndingTimeQuick.TimeSelected), TELLERAUser.FormatDateTimeShort))
                            Else
                                objField.DateAndTime = False
                                objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(calDateStartQuick.DateSelected, TELLERAUser.FormatDateShort), Format(calDateEndQuick.DateSelected, TELLERAUser.FormatDateShort))
                            End If

                        Case BrowseFilterMode.Standard
                            objField.DateAndTime = chkUseSpecificTimes.Checked
                            If chkUseSpecificTimes.Checked Then
                                objField.DateAndTime = True
                                objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(CombineDateTime(calDateStart.DateSelected, timStartingTime.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(calDateEnd.DateSelected, timEndingTime.TimeSelected), TELLERAUser.FormatDateTimeShort))
                            Else
                                objField.DateAndTime = False
                                objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(calDateStart.DateSelected, TELLERAUser.FormatDateShort), Format(calDateEnd.DateSelected, TELLERAUser.FormatDateShort))
                            End If
                    End Select
                Else
                    ' Incomplete range: the criterion is cleared and the field is kept.
                    If objField IsNot Nothing Then objField.ResetFilter()
                End If
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If
        Else
            ' Only one date field is maintained here, chosen by mode. Billing takes precedence
            ' over academic, and academic takes precedence over the starting-date cases.
            If blnBillingMode Then
                objField = objFilter.FindField(Common.Constants.BrowseFieldType.BillingBookingDate, False)
            ElseIf blnAcademicMode Then
                objField = objFilter.FindField(Common.Constants.BrowseFieldType.AcademicStartingDate, False)
            ElseIf blnResetBookingStartsOrEnds Then
                blnResetBookingStartsOrEnds = False
                objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False, True)
                If objField IsNot Nothing Then objFilter.RemoveField(objField)
                objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False)
            Else
                objField = objFilter.FindField(Common.Constants.BrowseFieldType.StartingDateNoLimit, False)
            End If

            ' Same completeness rule as in the booking branch. When no field exists, one is
            ' created with the class that matches the mode which chose it: BrowseFieldBilling,
            ' BrowseFieldAcademic or BrowseFieldReservation.
            If (intCurrentFilterMode = BrowseFilterMode.Standard AndAlso calDateStart.DateSelected <> Date.MinValue AndAlso calDateStart.DateSelected <> #1/2/1900# AndAlso calDateEnd.DateSelected <> Date.MinValue AndAlso calDateEnd.DateSelected <> #1/2/1900#) _
            OrElse (intCurrentFilterMode = BrowseFilterMode.QuickMode AndAlso calDateStartQuick.DateSelected <> Date.MinValue AndAlso calDateStartQuick.DateSelected <> #1/2/1900# AndAlso calDateEndQuick.DateSelected <> Date.MinValue AndAlso calDateEndQuick.DateSelected <> #1/2/1900#) Then
                If objField Is Nothing Then
                    If blnBillingMode Then
                        objField = objFilter.AddField(New BrowseFieldBilling(objFilter, Common.Constants.BrowseFieldType.BillingBookingDate, False), False)
                    ElseIf blnAcademicMode Then
                        objField = objFilter.AddField(New BrowseFieldAcademic(objFilter, Common.Constants.BrowseFieldType.AcademicStartingDate, False), False)
                    Else
                        objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.StartingDateNoLimit, False), False)
                    End If
                End If

                ' Example: in Standard mode with specific times checked, the start date is paired
                ' with its start time and the end date with its end time through CombineDateTime.
                ' Each is formatted with FormatDateTimeShort, giving a Between filter that carries
                ' the time of day.
                Select Case intCurrentFilterMode
                    Case BrowseFilterMode.QuickMode
                        If chkUseSpecificTimesQuick.Checked Then
                            objField.DateAndTime = True
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(CombineDateTime(calDateStartQuick.DateSelected, timStartingTimeQuick.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(calDateEndQuick.DateSelected, timEndingTimeQuick.TimeSelected), TELLERAUser.FormatDateTimeShort))
                        Else
                            objField.DateAndTime = False
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(calDateStartQuick.DateSelected, TELLERAUser.FormatDateShort), Format(calDateEndQuick.DateSelected, TELLERAUser.FormatDateTimeShort))
                        End If

                    Case BrowseFilterMode.Standard
                        If chkUseSpecificTimes.Checked Then
                            objField.DateAndTime = True
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(CombineDateTime(calDateStart.DateSelected, timStartingTime.TimeSelected), TELLERAUser.FormatDateTimeShort), Format(CombineDateTime(calDateEnd.DateSelected, timEndingTime.TimeSelected), TELLERAUser.FormatDateTimeShort))
                        Else
                            objField.DateAndTime = False
                            objField.SetFilter(Common.Constants.BrowseOperator.Between, Format(calDateStart.DateSelected, TELLERAUser.FormatDateShort), Format(calDateEnd.DateSelected, TELLERAUser.FormatDateTimeShort))
                        End If
                End Select
            Else
                ' A field returned by the lookup is kept but its criterion is cleared. When none
                ' exists, nothing is added.
                If objField IsNot Nothing Then objField.ResetFilter()
            End If
        End If

        ' The remaining criteria apply only in quick mode. In Standard mode, any group, contact,
        ' event, location, category, resource or status fields keep whatever filter they already
        ' had.
        If intCurrentFilterMode = BrowseFilterMode.QuickMode Then
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.GroupName, False)
            ' AndAlso binds tighter than OrElse, so this reads as (auto-fill on and a group chosen
            ' in cboGroup, neither EMSIDNothing nor -1) OrElse txtGroup has text. The value
            ' written below depends only on the auto-fill setting: cboGroup.Text when it is on,
            ' and txtGroup.Text when it is off.
            If TELLERASettings.AutoFillGroupFields AndAlso Not cboGroup.CheckValueSelected() = Common.Constants.EMSIDNothing AndAlso Not cboGroup.SelectedValue = -1 OrElse txtGroup.Text <> String.Empty Then
                If objField Is Nothing Then
                    If blnBillingMode Then
                        objField = objFilter.AddField(New BrowseFieldBilling(objFilter, Common.Constants.BrowseFieldType.GroupName, False), False)
                    Else
                        objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.GroupName, False), False)
                    End If
                End If
                If TELLERASettings.AutoFillGroupFields Then
                    objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboGroup.Text)
                Else
                    objField.SetFilter(Common.Constants.BrowseOperator.Equals, txtGroup.Text)
                End If
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If

            ' Contact and event name use Contains, so partial text matches. Empty text clears the
            ' criterion.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.[ReservationFirstContact], False)
            If txtContact.Text <> String.Empty Then
                If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.[ReservationFirstContact], False), False)
                objField.SetFilter(Common.Constants.BrowseOperator.Contains, txtContact.Text)
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If

            objField = objFilter.FindField(Common.Constants.BrowseFieldType.EventName, False) ' 6 Event Name
            If txtEventName.Text <> String.Empty Then
                If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.EventName, False), False)
                objField.SetFilter(Common.Constants.BrowseOperator.Contains, txtEventName.Text)
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If

            ' The building-abbreviation and building fields are removed outright, not just reset,
            ' on each quick-mode pass. This happens before the building view type decides which
            ' location field to fill.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.BuildingAbbreviation, False)
            If objField IsNot Nothing Then
                objField.ResetFilter()
                Me.BrowseFilter.RemoveField(objField)
                objField = Nothing
            End If

            objField = objFilter.FindField(Common.Constants.BrowseFieldType.[Building], False)
            If objField IsNot Nothing Then
                objField.ResetFilter()
                Me.BrowseFilter.RemoveField(objField)
                objField = Nothing
            End If

            ' Starts from the room-with-building field. The view type of cboBuilding decides
            ' whether that field or a building field carries the location criterion.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.RoomWithBuildingAbbreviation, False) ' 28 Room Name with building abbreviation
            Select Case cboBuilding.BuildingViewType
                Case Common.Constants.BuildingViewType.ByBuildingSelected
                    ' A chosen room wins: its id and text go into the room-with-building field.
                    ' With no room, that field is reset and a Building field filters on the
                    ' selected building instead.
                    If Not cboRoom.CheckValueSelected() = Common.Constants.EMSIDNothing AndAlso Not cboRoom.SelectedValue = -1 Then
                        If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.RoomWithBuildingAbbreviation, False), False)
                        objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboRoom.SelectedValue, Nothing, cboRoom.Text)
                    Else
                        If objField IsNot Nothing Then objField.ResetFilter()
                        objField = objFilter.FindField(Common.Constants.BrowseFieldType.[Building], False) ' 191
                        ' Requires a building value other than -9999 and -1, and a room combo
                        ' whose CheckValueSelected is -1 or EMSIDNothing.
                        If Not cboBuilding.SelectedValue = -9999 AndAlso Not cboBuilding.SelectedValue = -1 AndAlso (cboRoom.CheckValueSelected() = -1 OrElse cboRoom.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                            If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.[Building], False), False)
                            objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboBuilding.SelectedValue, Nothing, cboBuilding.Text)
                        Else
                            If objField IsNot Nothing Then objField.ResetFilter()
                        End If
                    End If

                ' In this view, the selected building's id and text are written into the
                ' room-with-building field itself, under the same building and room conditions as
                ' above. No Building field is added.
                Case Common.Constants.BuildingViewType.AllBuildings
                    If Not cboBuilding.SelectedValue = -9999 AndAlso Not cboBuilding.SelectedValue = -1 AndAlso (cboRoom.CheckValueSelected() = -1 OrElse cboRoom.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                        If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.RoomWithBuildingAbbreviation, False), False)
                        objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboBuilding.SelectedValue, Nothing, cboBuilding.Text)
                    Else
                        If objField IsNot Nothing Then objField.ResetFilter()
                    End If

                ' An existing room-with-building field is reset and the building-abbreviation
                ' field is looked up in its place. If none existed, objField stays Nothing, and a
                ' building-abbreviation field is added below when a building is chosen.
                Case Common.Constants.BuildingViewType.IndividualBuildings
                    If objField IsNot Nothing Then
                        objField.ResetFilter()
                        objField = objFilter.FindField(Common.Constants.BrowseFieldType.BuildingAbbreviation, False)
                    End If

                    If Not cboBuilding.SelectedValue = -9999 AndAlso Not cboBuilding.SelectedValue = -1 AndAlso (cboRoom.CheckValueSelected() = -1 OrElse cboRoom.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                        If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.BuildingAbbreviation, False), False)
                        objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboBuilding.SelectedValue, Nothing, cboBuilding.Text)
                    Else
                        If objField IsNot Nothing Then objField.ResetFilter()
                    End If
            End Select

            ' Outside the ByBuildingSelected view, RoomName carries the chosen room. In that view
            ' the room goes into the room-with-building field instead, and this field is reset.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.RoomName, False) ' 26 Room Name
            If cboBuilding.BuildingViewType <> Common.Constants.BuildingViewType.ByBuildingSelected AndAlso Not cboRoom.CheckValueSelected() = Common.Constants.EMSIDNothing AndAlso Not cboRoom.SelectedValue = -1 Then
                If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.RoomName, False), False)
                objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboRoom.SelectedValue, Nothing, cboRoom.Text)
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If

            objField = objFilter.FindField(Common.Constants.BrowseFieldType.CategoryName, False)
            ' Category applies only when no resource is chosen, so a selected resource takes over
            ' from its category. Example: with a category chosen and the resource at EMSIDNothing,
            ' the category filter is set. Choosing a resource resets the category field and sets
            ' ResourceName.
            If Not cboCategory.CheckValueSelected() = Common.Constants.EMSIDNothing AndAlso Not cboCategory.SelectedValue = -1 AndAlso (cboResource.CheckValueSelected() = -1 OrElse cboResource.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.CategoryName, False), False)
                objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboCategory.SelectedValue, Nothing, cboCategory.Text)
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If


            ' Each criterion passes the combo's selected id as the value and its text as the
            ' fourth argument to SetFilter.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.ResourceName, False)
            If Not cboResource.CheckValueSelected() = Common.Constants.EMSIDNothing AndAlso Not cboResource.SelectedValue = -1 Then
                If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.ResourceName, False), False)
                objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboResource.SelectedValue, Nothing, cboResource.Text)
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If


            ' Booking status follows the same pattern as resource. Either an EMSIDNothing
            ' selection or a -1 value clears it.
            objField = objFilter.FindField(Common.Constants.BrowseFieldType.[BookingStatus], False)
            If Not cboBookingStatus.CheckValueSelected() = Common.Constants.EMSIDNothing AndAlso Not cboBookingStatus.SelectedValue = -1 Then
                If objField Is Nothing Then objField = objFilter.AddField(New BrowseFieldReservation(objFilter, Common.Constants.BrowseFieldType.[BookingStatus], False), False)
                objField.SetFilter(Common.Constants.BrowseOperator.Equals, cboBookingStatus.SelectedValue, Nothing, cboBookingStatus.Text)
            Else
                If objField IsNot Nothing Then objField.ResetFilter()
            End If
        End If

        ' Runs on every call that passes the guards, after all fields have been updated.
        SetFilterList()
    End Sub

End Class
