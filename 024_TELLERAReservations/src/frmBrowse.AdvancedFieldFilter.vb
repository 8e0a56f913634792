' Turns a chosen browse field into one or more advanced filter entries on the form's shared
' objFilter, then refreshes the filter list and raises AdvancedFilterUpdated. The field comes from
' one of three places: the selected rows of the saved-filters tab, the caller's arguments, or the
' row selected in the all-fields or favorites grid. blnBillingMode and blnAcademicMode decide
' which BrowseField subclass is built. A list dialog or a single-value dialog then collects the
' operator and values. Entries the user asks to save are also appended to aobjSavedFiltersAdd,
' with IDs taken from the counter intNextSavedFilterID.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Reports
Imports ActiveReports6

#End Region

Partial Public Class frmBrowse
    Inherits GenericForm

#Region " Class Variables "

    'Create a class variable to store a copy of the object that contains 
    '   the filters that were selected for a run of the form

#End Region

#Region " Class Variables "

#End Region

#Region " Public Overrides Functions "

    ''' <summary>
    ''' Builds and adds advanced filter entries. A value of -9999 for intSelectedField,
    ''' intUDFFieldID or intUDFFieldType, or an empty strUDFDescription, tells the method to read
    ''' that value from the selected grid row instead. When blnEditingFilter is True, the entries
    ''' matching the row selected in dgvFilter are shown in the dialog and replaced only if the user
    ''' confirms. The saved-filters tab ignores every argument and copies the selected saved entries
    ''' directly. Exceptions go to Functions.ErrorHandler rather than to the caller.
    ''' </summary>
    Private Sub SetAdvancedFieldFilter(ByVal intSelectedField As BrowseFieldType, ByVal intUDFFieldID As Integer, ByVal strUDFDescription As String, ByVal intUDFFieldType As UDFFieldType, ByVal multiSelect As Boolean, ByVal blnEditingFilter As Boolean)

        ' The UDF ordinal handed to SetFieldUDF. It starts at 0 and is worked out by scanning the
        ' UDF entries already in objFilter.
        Dim intTotalFields As Integer

        Try

            ' The wait cursor is reset in the Finally block, so it is restored even on the early
            ' Return of the saved-filter path or after an error.
            Me.Cursor = Cursors.WaitCursor

            Dim objRow As DataGridViewRow = Nothing

            'Create a new filter record
            Dim objFilterField As BrowseField

            ' On the saved-filters tab, each selected row is matched to its stored entry through
            ' the SavedFilterID held in column 2. A fresh field is built from that entry, so the
            ' stored object in aobjSavedFiltersAdd is never added to objFilter itself.
            If tabFields.SelectedTab Is tabSavedFilters Then
                'We need to move values from the selected saved filter line to the filter
                For Each objRow In dgvSavedFilters.SelectedRows
                    ' Only the first saved entry with a matching ID is used, because Exit For
                    ' stops the search once it is copied.
                    For Each objSaved As BrowseField In aobjSavedFiltersAdd
                        If objSaved.SavedFilterID = objRow.Cells(2).Value Then
                            If blnBillingMode Then
                                objFilterField = New BrowseFieldBilling(objFilter, objSaved.Field, False)
                            ElseIf blnAcademicMode Then
                                objFilterField = New BrowseFieldAcademic(objFilter, objSaved.Field, False)
                            Else
                                objFilterField = New BrowseFieldReservation(objFilter, objSaved.Field, False)
                            End If
                            objFilterField.AdvancedFilter = True
                            ' For UDF-based saved entries, the UDF ordinal is recomputed against
                            ' the current filter. The rule is the same as in the main path below.
                            If objSaved.Field = BrowseFieldType.UDF OrElse objSaved.Field = BrowseFieldType.UDF_Yes_No OrElse objSaved.Field = BrowseFieldType.UDF_Date OrElse objSaved.Field = BrowseFieldType.EventUDF OrElse objSaved.Field = BrowseFieldType.EventUDF_YesNo OrElse objSaved.Field = BrowseFieldType.EventUDF_Date Then
                                ' This is reset to 0 for each saved entry, so counts from one
                                ' selected row do not carry over to the next.
                                intTotalFields = 0
                                For Each objFilterItem As BrowseField In objFilter.Fields
                                    If objFilterItem.UDF Then
                                        If objFilterItem.UDFID = objSaved.UDFID Then
                                            intTotalFields = objFilterItem.UDFCount
                                            Exit For
                                        Else
                                            intTotalFields += 1
                                        End If
                                    End If
                                Next
                                objFilterField.SetFieldUDF(objSaved.UDFID, objSaved.UDFDescription, objSaved.UDFFieldType, intTotalFields, objSaved.MultiSelectUDF)
                            End If
                            ' The operator, both values, the display description and the date/time
                            ' flag are copied unchanged from the saved entry.
                            objFilterField.SetFilter(objSaved.Operator, objSaved.Value1, objSaved.Value2, objSaved.ValueDescription)
                            objFilterField.DateAndTime = objSaved.DateAndTime
                            'Add the Field to the Big Fields variable
                            objFilter.AddField(objFilterField, False)
                            Exit For
                        End If
                    Next
                Next
                ' Once every selected saved entry has been added, the list is refreshed and
                ' listeners are notified. The method then returns without opening any dialog.
                SetFilterList()
                RaiseEvent AdvancedFilterUpdated()
                Return
            Else
                ' -9999 means the caller named no field. The field type is taken from column 2 of
                ' the row selected in whichever grid belongs to the current tab. objRow keeps that
                ' row so the UDF details below can be read from the same row.
                If intSelectedField = -9999 Then
                    If tabFields.SelectedTab Is tabAllFields Then
                        objRow = dgvFields.RowSelected
                    Else
                        objRow = dgvFavorites.RowSelected
                    End If
                    intSelectedField = CType(objRow.Cells(2).Value, BrowseFieldType)
                End If
            End If

            ' The BrowseField subclass follows the form's mode: billing wins over academic, and
            ' reservation is the fallback. The same three-way choice is repeated wherever a new
            ' field object is needed.
            If blnBillingMode Then
                objFilterField = New BrowseFieldBilling(objFilter, intSelectedField, False)
            ElseIf blnAcademicMode Then
                objFilterField = New BrowseFieldAcademic(objFilter, intSelectedField, False)
            Else
                objFilterField = New BrowseFieldReservation(objFilter, intSelectedField, False)
            End If

            ' The entry is marked as an advanced filter before any values are set.
            objFilterField.AdvancedFilter = True

            'If this is a UDF then get the appropriate information
            If intSelectedField = BrowseFieldType.UDF OrElse intSelectedField = BrowseFieldType.UDF_Yes_No OrElse intSelectedField = BrowseFieldType.UDF_Date OrElse intSelectedField = BrowseFieldType.EventUDF OrElse intSelectedField = BrowseFieldType.EventUDF_YesNo OrElse intSelectedField = BrowseFieldType.EventUDF_Date Then
                'Determine how many UDF Fields there currently are for this
                '   field type.  If the object is a UDF, then we need to increment the count.
                If intUDFFieldID = -9999 Then
                    ' Each missing UDF detail is read from the row chosen above: column 3 holds
                    ' the UDF ID, column 1 the description, column 4 the UDF field type and column
                    ' 6 the multi-select flag.
                    intUDFFieldID = objRow.Cells(3).Value
                End If
                If strUDFDescription = String.Empty Then
                    strUDFDescription = objRow.Cells(1).Value
                End If
                If intUDFFieldType = -9999 Then
                    intUDFFieldType = CType(objRow.Cells(4).Value, UDFFieldType)
                    ' The multi-select flag is read from the grid only when the field type also
                    ' had to be read. Otherwise the caller's multiSelect value is used.
                    multiSelect = CType(objRow.Cells(6).Value, Boolean)
                End If
                ' Works out the UDF ordinal. Each UDF entry with a different UDF ID adds 1; an
                ' entry with the same ID supplies its own UDFCount and stops the scan. Example: if
                ' the filter already holds UDF entries for IDs 5 and 8, adding ID 9 gives 2, while
                ' adding ID 8 counts ID 5 as 1 and then takes the UDFCount of the ID 8 entry.
                For Each objFilterItem As BrowseField In objFilter.Fields
                    If objFilterItem.UDF Then
                        If objFilterItem.UDFID = intUDFFieldID Then
                            intTotalFields = objFilterItem.UDFCount
                            Exit For
                        Else
                            intTotalFields += 1
                        End If
                    End If
                Next
                objFilterField.SetFieldUDF(intUDFFieldID, strUDFDescription, intUDFFieldType, intTotalFields, multiSelect)
            End If

            ' False by default. When it stays False, the single-value frmBrowseFilter dialog is
            ' used below.
            Dim blnListFilter As Boolean

            ' Only non-UDF fields flagged as ListFilter can use the list dialog. The fields named
            ' in the first Case fall through with blnListFilter still False, so they open the
            ' single-value dialog instead.
            If objFilterField.ListFilter AndAlso Not objFilterField.UDF Then
                Select Case objFilterField.Field
                    Case BrowseFieldType.ActivityType, BrowseFieldType.Category, BrowseFieldType.ConflictType, _
                            BrowseFieldType.DistributionsStatus, BrowseFieldType.EventReservationType, BrowseFieldType.EventCateringServiceCarts, BrowseFieldType.EventCateringServiceSupplies, _
                            BrowseFieldType.EventCateringServiceEquipment, BrowseFieldType.EventConferenceServiceSupplies, BrowseFieldType.EventConferenceServiceEquipment, BrowseFieldType.EventCleaningLinen, _
                            BrowseFieldType.Frequency, BrowseFieldType.Functions, BrowseFieldType.[GroupType], BrowseFieldType.MarketingStatus, _
                            BrowseFieldType.MenuSystemType, BrowseFieldType.Organizations, BrowseFieldType.RecurrencePattern, BrowseFieldType.RecurringGroupType, _
                            BrowseFieldType.RequirementsStatus, BrowseFieldType.RequisitionStatus, BrowseFieldType.[ResourceID], BrowseFieldType.[ResourceGrouping], _
                            BrowseFieldType.ResourceState, BrowseFieldType.[RoomDescription], BrowseFieldType.RoomColor, BrowseFieldType.Setup, _
                            BrowseFieldType.SpaceTemplates, BrowseFieldType.SpecialCharacteristics, BrowseFieldType.Zipcode, BrowseFieldType.EventWorkOrderStatus, _
                            BrowseFieldType.EventWorkOrderResource, BrowseFieldType.EventWorkOrderResourceGroup, BrowseFieldType.EventWorkOrderResourceState, BrowseFieldType.EventWorkOrderRoom, _
                            BrowseFieldType.EventType, BrowseFieldType.WorkOrderPriority, BrowseFieldType.WorkOrderStatus, _
                            BrowseFieldType.DayAliasSun, BrowseFieldType.DayAliasMon, BrowseFieldType.DayAliasTues, BrowseFieldType.DayAliasWed, _
                            BrowseFieldType.DayAliasThurs, BrowseFieldType.DayAliasFri, BrowseFieldType.DayAliasSat
                        'These fields use the standard filter window
                    Case Else
                        ' Any other list-type field opens frmBrowseFilterList, which returns
                        ' several values at once.
                        blnListFilter = True
                End Select
            End If

            If blnListFilter Then

                ' The dialog receives the field object, and each value it returns becomes a
                ' separate filter entry.
                Dim frmBrowseFilter As New frmBrowseFilterList(objFilterField)

                frmBrowseFilter.UseSaveFilter = True

                ' The dialog follows the form's menu setting for including combo room components.
                frmBrowseFilter.IncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked

                Dim objFoundField As BrowseField = Nothing
                Dim objInitialOperator As BrowseOperator
                ' When editing, the operator of the selected dgvFilter row seeds the dialog.
                ' Columns 1, 2, 0 and 3 of a filter row are the keys FindField uses to locate the
                ' matching entry in objFilter.
                If blnEditingFilter Then
                    Dim objSelectedRow As DataGridViewRow = dgvFilter.RowSelected
                    objFoundField = objFilter.FindField(CType(objSelectedRow.Cells(1).Value, BrowseFieldType), CType(objSelectedRow.Cells(2).Value, Boolean), objSelectedRow.Cells(0).Value.ToString, False, CType(objSelectedRow.Cells(3).Value, Boolean))
                    If Not objFoundField Is Nothing Then
                        objInitialOperator = objFoundField.Operator
                    End If
                    ' If no entry is found, the operator variable keeps its default value and that
                    ' default is passed to the dialog.
                    frmBrowseFilter.InitialOperator = objInitialOperator

                    'Add the items already selected to the popup window
                    For Each objRow In dgvFilter.Rows
                        ' Every filter row for the same field that also uses the initial operator
                        ' is pre-selected in the dialog. An edit therefore covers the whole group
                        ' of values, not just the clicked row.
                        If CType(objRow.Cells(1).Value, Integer) = objFilterField.Field Then
                            objFoundField = objFilter.FindField(CType(objRow.Cells(1).Value, BrowseFieldType), CType(objRow.Cells(2).Value, Boolean), objRow.Cells(0).Value.ToString, False, CType(objRow.Cells(3).Value, Boolean))
                            If Not objFoundField Is Nothing AndAlso objFoundField.Operator = objInitialOperator Then
                                frmBrowseFilter.AddSelectedItem(objFoundField.Value1, objFoundField.ValueDescription)
                            End If
                        End If
                    Next
                End If

                ' The dialog is shown modally, owned by the MDI parent. Nothing in the filter
                ' changes unless the user confirms with OK.
                If frmBrowseFilter.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                    ' The field type is captured once because objFilterField is replaced with a
                    ' new object after each value in the loop below.
                    Dim intFilterField As BrowseFieldType = objFilterField.Field
                    Dim blnDateField As Boolean = False

                    ' The old group is removed before the new values are added. Only rows for the
                    ' same field and the same initial operator are removed, which is the same
                    ' group that was pre-selected.
                    If blnEditingFilter Then
                        'Remove the current row
                        For Each objRow In dgvFilter.Rows
                            objFoundField = objFilter.FindField(CType(objRow.Cells(1).Value, BrowseFieldType), CType(objRow.Cells(2).Value, Boolean), objRow.Cells(0).Value.ToString, False, CType(objRow.Cells(3).Value, Boolean))
                            If Not objFoundField Is Nothing AndAlso objFoundField.Field = objFilterField.Field AndAlso objFoundField.Operator = objInitialOperator Then
                                'Remove this row
                                RemoveFilterItem(objRow)
                            End If
                        Next
                    End If

                    ' Each row the user selected in the dialog becomes its own filter entry.
                    For Each objDataRow As DataRowView In frmBrowseFilter.Values
                        Select Case intFilterField
                            ' Alternating patterns are matched on their description, so the
                            ' description is used for both values and for the display text.
                            Case BrowseFieldType.AlternatingPattern
                                objFilterField.SetFilter(frmBrowseFilter.Operator, objDataRow("Description"), objDataRow("Description"), objDataRow("Description"))
                            Case BrowseFieldType.Week
                                ' Week entries carry the week ID in Value1 and the year in Value2.
                                objFilterField.SetFilter(frmBrowseFilter.Operator, objDataRow("ID"), objDataRow("Year"), objDataRow("Description"))
                            Case BrowseFieldType.DayAliasDescription
                                ' Day-alias descriptions are not added here. They are added in the
                                ' academic branch below, which first converts them to a specific
                                ' day field.
                                blnDateField = True
                            Case Else
                                objFilterField.SetFilter(frmBrowseFilter.Operator, objDataRow("ID"), objDataRow("ID"), objDataRow("Description"))
                        End Select

                        ' Adds the entry to objFilter and, if the user asked to save it, records
                        ' it in aobjSavedFiltersAdd.
                        If blnDateField = False Then
                            objFilterField.DateAndTime = False

                            'Add the Field to the Big Fields variable
                            objFilter.AddField(objFilterField, False)

                            If frmBrowseFilter.SaveFilter = True Then
                                ' Each saved entry takes the current counter value, and the
                                ' counter is then lowered by 1, so entries saved in one run get
                                ' distinct IDs.
                                objFilterField.SavedFilterID = intNextSavedFilterID
                                intNextSavedFilterID -= 1
                                aobjSavedFiltersAdd.Add(objFilterField)
                            End If
                        End If

                        'Create a new filter
                        If blnBillingMode Then
                            ' A new object is built for every value, so the next value is set on a
                            ' separate field rather than on the one just added.
                            objFilterField = New BrowseFieldBilling(objFilter, intSelectedField, False)
                        ElseIf blnAcademicMode Then
                            ' Day-alias descriptions are only turned into filter entries in
                            ' academic mode. In billing and reservation mode the loop builds a new
                            ' field but adds nothing for them.
                            If intFilterField = BrowseFieldType.DayAliasDescription Then
                                ' The row ID is a day position whose meaning depends on the
                                ' server's first day of the week. Raising the setting by one
                                ' lowers the ID that maps to Monday by one, wrapping from 1 to 7.
                                ' Example: with setting 1, ID 1 gives DayAliasMon and ID 7 gives
                                ' DayAliasSun; with setting 2, ID 7 gives DayAliasMon and ID 1
                                ' gives DayAliasTues.
                                Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
                                    Case 7 'Saturday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                    Case 1 'Sunday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                    Case 2 'Monday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                    Case 3 'Tuesday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                    Case 4 'Wednesday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                    Case 5 'Thursday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                    Case 6 'Friday
                                        Select Case CInt(objDataRow("ID"))
                                            Case 3
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasMon, False)
                                            Case 4
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasTues, False)
                                            Case 5
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasWed, False)
                                            Case 6
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasThurs, False)
                                            Case 7
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasFri, False)
                                            Case 1
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSat, False)
                                            Case 2
                                                objFilterField = New BrowseFieldAcademic(objFilter, BrowseFieldType.DayAliasSun, False)
                                        End Select
                                End Select
                                ' The day field is stored with 1 in both values and the chosen
                                ' description as display text.
                                objFilterField.SetFilter(frmBrowseFilter.Operator, 1, 1, objDataRow("Description"))
                                objFilterField.DateAndTime = False

                                'Add the Field to the Big Fields variable
                                objFilter.AddField(objFilterField, False)

                                If frmBrowseFilter.SaveFilter = True Then
                                    objFilterField.SavedFilterID = intNextSavedFilterID
                                    intNextSavedFilterID -= 1
                                    aobjSavedFiltersAdd.Add(objFilterField)
                                End If
                            Else
                                ' For other academic fields, a plain new field of the same type is
                                ' prepared for the next value.
                                objFilterField = New BrowseFieldAcademic(objFilter, intSelectedField, False)
                            End If
                        Else
                            objFilterField = New BrowseFieldReservation(objFilter, intSelectedField, False)
                        End If
                        ' Each replacement field is marked as advanced, just as the first one was.
                        objFilterField.AdvancedFilter = True
                    Next
                    ' The saved-filter grid is refreshed once after all values are added, rather
                    ' than once per value.
                    If frmBrowseFilter.SaveFilter = True Then SetSavedFilterList()
                End If
                ' The dialog is disposed whether or not the user pressed OK.
                frmBrowseFilter.Dispose()
                frmBrowseFilter = Nothing
            Else 'listfilter
                ' Single-value path: one dialog produces exactly one filter entry, with up to two
                ' values and a date/time flag.
                Dim frmBrowseFilter As New frmBrowseFilter(objFilterField)

                frmBrowseFilter.UseSaveFilter = True

                frmBrowseFilter.IncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked

                ' When editing, the dialog is filled with the operator and both values of the
                ' entry behind the selected dgvFilter row. If FindField returns Nothing, the
                ' dialog opens with its own defaults.
                If blnEditingFilter Then
                    Dim objFoundField As BrowseField = Nothing
                    Dim objOldRow As DataGridViewRow = dgvFilter.RowSelected
                    objFoundField = objFilter.FindField(CType(objOldRow.Cells(1).Value, BrowseFieldType), CType(objOldRow.Cells(2).Value, Boolean), objOldRow.Cells(0).Value.ToString, False, CType(objOldRow.Cells(3).Value, Boolean))
                    If Not objFoundField Is Nothing Then
                        frmBrowseFilter.InitialValue1 = objFoundField.Value1
                        frmBrowseFilter.InitialValue2 = objFoundField.Value2
                        frmBrowseFilter.InitialOperator = objFoundField.Operator
                    End If
                End If

                If frmBrowseFilter.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                    ' Only the single selected row is replaced here, unlike the list path, which
                    ' replaces the whole group sharing a field and operator.
                    If blnEditingFilter Then
                        'Remove the current row
                        RemoveFilterItem(dgvFilter.RowSelected)
                    End If

                    objFilterField.SetFilter(frmBrowseFilter.Operator, frmBrowseFilter.Value1, frmBrowseFilter.Value2, frmBrowseFilter.ValueDescription)
                    ' Unlike the list path, which always clears it, the date/time flag comes from
                    ' the dialog.
                    objFilterField.DateAndTime = frmBrowseFilter.DateAndTime

                    'Add the Field to the Big Fields variable
                    objFilter.AddField(objFilterField, False)

                    ' A saved entry gets the next counter value, and the saved-filter grid is
                    ' refreshed straight away.
                    If frmBrowseFilter.SaveFilter = True Then
                        objFilterField.SavedFilterID = intNextSavedFilterID
                        intNextSavedFilterID -= 1
                        aobjSavedFiltersAdd.Add(objFilterField)
                        SetSavedFilterList()
                    End If
                End If
                frmBrowseFilter.Dispose()
                frmBrowseFilter = Nothing

            End If

            'Set the FilterList
            Call SetFilterList()

            ' Listeners are notified even when the user cancelled the dialog, because this line
            ' runs on every path that reaches it without an error.
            RaiseEvent AdvancedFilterUpdated()

        Catch excError As Exception
            Functions.ErrorHandler(excError)

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' The parameterless overload forwards to SetFieldList with False.
    ''' </summary>
    Private Overloads Sub SetFieldList()
        SetFieldList(False)
    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' Raised after the filter list is rebuilt, both when saved filters are applied and when the
    ''' dialog path finishes.
    ''' </summary>
    Public Event AdvancedFilterUpdated As AdvancedFilterUpdatedEventHandler

#End Region
End Class
