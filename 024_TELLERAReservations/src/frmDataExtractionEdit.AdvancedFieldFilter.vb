' Lets the data extraction window add or change one advanced filter condition on the BrowseFilter
' it edits, and keeps the move buttons in step with the dgvSelected grid. SetAdvancedFieldFilter
' takes the field from its arguments, or from the selected dgvFields row when an argument holds
' -9999 or is empty. It builds the BrowseField subclass that matches the filter's BrowseMode and
' attaches UDF details for a few field types. List filters that are not UDF and are not in the
' long date, time, count and amount list go through frmBrowseFilterList, and each chosen value
' becomes its own field. All other fields go through frmBrowseFilter for a single operator and
' value pair. When editing, the old entries are read from the selected dgvFilter row and removed
' only after the dialog returns OK, and SetFilterList then redraws the filter grid.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Partial Public Class frmDataExtractionEdit
    Inherits EditForm

    ''' <summary>
    ''' The definition this window edits, read as the BrowseFilter it is.
    ''' </summary>
    Private Shadows ReadOnly Property TELLERAObject() As BrowseFilter
        Get
            ' DirectCast throws an InvalidCastException, rather than returning Nothing, if the
            ' base object is not a BrowseFilter.
            Return DirectCast(MyBase.TELLERAObject, BrowseFilter)
        End Get
    End Property

#Region "Private Methods"

    ''' <summary>
    ''' A value of -9999 in intSelectedField, intUDFFieldID or intUDFFieldType, or an empty
    ''' strUDFDescription, means "read it from the selected dgvFields row". blnEditingFilter means
    ''' the selected dgvFilter row is being replaced rather than a new condition added. multiSelect
    ''' is overwritten from the grid only when intUDFFieldType is -9999.
    ''' </summary>
    Private Sub SetAdvancedFieldFilter(ByVal intSelectedField As BrowseFieldType, ByVal intUDFFieldID As Integer, ByVal strUDFDescription As String, ByVal intUDFFieldType As UDFFieldType, ByVal multiSelect As Boolean, ByVal blnEditingFilter As Boolean)
        Dim intCount As Integer
        Dim bValueList As Boolean
        Try
            ' The Finally block restores the cursor whether the dialogs complete, are cancelled or
            ' throw.
            Me.Cursor = Cursors.WaitCursor

            Dim dgvRow As DataGridViewRow = Nothing
            Dim clsField As BrowseField = Nothing

            ' dgvRow is assigned only here. The later reads of cells 1, 3, 4 and 10 rely on it, so
            ' a caller that passes a real field must also pass real UDF values.
            If intSelectedField = -9999 Then
                dgvRow = dgvFields.RowSelected
                intSelectedField = CInt(dgvRow.Cells(2).Value)
            End If

            'If no value list - use the standard browse filter object
            Select Case Me.TELLERAObject.BrowseMode
                ' Reservation and Master share one class. The field object is built before its
                ' value-list status is decided, because that decision reads ListFilter, UDF and
                ' Field from the object itself.
                Case BrowseMode.Reservation, BrowseMode.Master
                    clsField = New BrowseFieldReservation(Me.TELLERAObject, intSelectedField, False)
                Case BrowseMode.Billing
                    clsField = New BrowseFieldBilling(Me.TELLERAObject, intSelectedField, False)
                Case BrowseMode.Academic
                    clsField = New BrowseFieldAcademic(Me.TELLERAObject, intSelectedField, False)
                Case BrowseMode.[Group]
                    clsField = New BrowseFieldGroup(Me.TELLERAObject, intSelectedField, False)
            End Select

            'Is Field Value List?
            clsField.AdvancedFilter = True

            ' The five listed fields, plus evGroup_ID and evOrganization_Account_Num, continue
            ' into the UDF setup below. Every other field jumps to NoValueList and skips it.
            Select Case intSelectedField
                Case BrowseFieldType.evReservation_ID_or_TELLERA_ID, _
                     BrowseFieldType.ev_Order_Num, _
                     BrowseFieldType.evRecurringNumber, _
                     BrowseFieldType.evLink_Count, _
                     BrowseFieldType.evBooking_ID
                Case Else
                    If (intSelectedField <> BrowseFieldType.evGroup_ID) AndAlso (intSelectedField <> BrowseFieldType.evOrganization_Account_Num) Then
                        'Numeric Data
                        GoTo NoValueList
                    End If
            End Select

            ' Grid columns used from dgvFields: 1 holds the description, 2 the field type, 3 the
            ' UDF ID, 4 the UDF field type and 10 the multi-select flag.
            If intUDFFieldID = -9999 Then intUDFFieldID = CInt(dgvRow.Cells(3).Value)

            If strUDFDescription = String.Empty Then strUDFDescription = CStr(dgvRow.Cells(1).Value)

            If intUDFFieldType = -9999 Then
                intUDFFieldType = CInt(dgvRow.Cells(4).Value)
                multiSelect = CBool(dgvRow.Cells(10).Value)
            End If

            'Get the number of times the UDF field appears in the list
            'If value list then use the BrowseFieldReservation object
            For Each clsTempField As BrowseField In Me.TELLERAObject.Fields
                ' intCount ends as the matching field's own UDFCount if this UDF ID is already on
                ' the filter. Otherwise it ends as the number of other UDF fields met. Example:
                ' two other UDF fields and no match gives 2; one other UDF field followed by the
                ' match gives the match's UDFCount, because the running total is overwritten.
                If clsTempField.UDF Then
                    If clsTempField.UDFID = intUDFFieldID Then
                        intCount = clsTempField.UDFCount
                        Exit For
                    Else
                        intCount += 1
                    End If
                End If
            Next
            ' The count and description are passed on to the field object, which uses them
            ' together with the UDF ID and type.
            clsField.SetFieldUDF(intUDFFieldID, strUDFDescription, intUDFFieldType, intCount, multiSelect)
NoValueList:

            ' Only a field that reports ListFilter and is not a UDF can reach the value list
            ' dialog. UDF fields and non-list fields go to the single-value dialog in the Else
            ' branch below.
            If clsField.ListFilter AndAlso Not clsField.UDF Then
                Select Case clsField.Field
                    Case BrowseFieldType.evBooking_Date, _
                         BrowseFieldType.evReserved_Date, _
                         BrowseFieldType.evChanged_Date, _
                         BrowseFieldType.evCancel_Date, _
                         BrowseFieldType.evSetup_Count, _
                         BrowseFieldType.evHeadcount, _
                         BrowseFieldType.evGuaranteed_Count, _
                         BrowseFieldType.evActual_Count, _
                         BrowseFieldType.evAttendance, _
                         BrowseFieldType.evBooking_Start_Time, _
                         BrowseFieldType.evBooking_End_Time, _
                         BrowseFieldType.evEvent_Start_Time, _
                         BrowseFieldType.evEvent_End_Time, _
                         BrowseFieldType.evSetup_Time, _
                         BrowseFieldType.evTeardown_Time, _
                         BrowseFieldType.evBase_Start_Date, _
                         BrowseFieldType.evBase_End_Date, _
                         BrowseFieldType.evRecurring_Count, _
                         BrowseFieldType.evOccur_Start_Date, _
                         BrowseFieldType.evOccur_End_Date, _
                         BrowseFieldType.evDay_Session_Term_Year, _
                         BrowseFieldType.evDay_Term_Begin, _
                         BrowseFieldType.evDay_Term_End, _
                         BrowseFieldType.evDay_2nd_Term_Begin, _
                         BrowseFieldType.evDay_2nd_Term_End, _
                         BrowseFieldType.evDay_3rd_Term_Begin, _
                         BrowseFieldType.evDay_3rd_Term_End, _
                         BrowseFieldType.evOccur_Start_Time, _
                         BrowseFieldType.evOccur_End_Time, _
                         BrowseFieldType.evSection_Start_Date, _
                         BrowseFieldType.evSection_End_Date, _
                         BrowseFieldType.evSection_Capacity, _
                         BrowseFieldType.evEnrollment, _
                         BrowseFieldType.evMax_Enrollment, _
                         BrowseFieldType.evCharge_Amount, _
                         BrowseFieldType.evDiscount_Amount, _
                         BrowseFieldType.evTax_Amount, _
                         BrowseFieldType.evTotal_Amount, _
                         BrowseFieldType.evDeposit_Amount, _
                         BrowseFieldType.evBalance_Due, _
                         BrowseFieldType.evInvoice_Date, _
                         BrowseFieldType.evPayment_Date, _
                         BrowseFieldType.evBilled_Date, _
                         BrowseFieldType.evDue_Date, _
                         BrowseFieldType.evClosed_Date, _
                         BrowseFieldType.evPosted_Date
                    ' Anything not listed above, such as a lookup or name field flagged as a list
                    ' filter, is treated as a value list.
                    Case Else
                        bValueList = True
                End Select

            End If

            ' In the value list path, one condition is stored as several fields that share a field
            ' type and operator, one per chosen value.
            If bValueList Then
                Dim frmFilters As New frmBrowseFilterList(clsField)
                Dim fldExisting As BrowseField = Nothing
                Dim intOperator As BrowseOperator
                ' Grid columns used from dgvFilter: 0 holds a string, 1 the field type and 2 and 3
                ' two flags. All four are passed to FindField to recover the stored BrowseField
                ' behind a row.
                If blnEditingFilter Then
                    Dim dgvFilterRow As DataGridViewRow = dgvFilter.RowSelected
                    fldExisting = Me.TELLERAObject.FindField(CInt(dgvFilterRow.Cells(1).Value), _
                                        CBool(dgvFilterRow.Cells(2).Value), _
                                        dgvFilterRow.Cells(0).Value.ToString, False, CBool(dgvFilterRow.Cells(3).Value))
                    ' If no stored field is found, intOperator keeps its default value, and that
                    ' value is then used both for preselection and for the later removal.
                    If Not fldExisting Is Nothing Then intOperator = fldExisting.Operator
                    frmFilters.InitialOperator = intOperator
                    ' Every filter row with the same field type and the same operator is
                    ' preselected in the dialog. Rows for that field under a different operator
                    ' are neither shown here nor removed later.
                    For Each dgvRowFilters As DataGridViewRow In dgvFilter.Rows
                        If CInt(dgvRowFilters.Cells(1).Value) = CInt(clsField.Field) Then
                            fldExisting = Me.TELLERAObject.FindField(CInt(dgvRowFilters.Cells(1).Value), _
                                            CBool(dgvRowFilters.Cells(2).Value), _
                                            dgvRowFilters.Cells(0).Value.ToString, False, CBool(dgvRowFilters.Cells(3).Value))

                            If Not fldExisting Is Nothing AndAlso fldExisting.Operator = intOperator Then
                                frmFilters.AddSelectedItem(CInt(fldExisting.Value1), fldExisting.ValueDescription)
                            End If
                        End If
                    Next
                End If

                ' On Cancel nothing is removed or added, so the existing filter rows stay as they
                ' were.
                If frmFilters.ShowDialog(Me) = DialogResult.OK Then
                    Dim intFieldType As BrowseFieldType = clsField.Field
                    Dim bSkipAddField As Boolean

                    'If we are editing a value list filter and
                    'the user removed some or all values we need to  remove 
                    'the ones deleted, by deleting all from the grid 
                    'and then re-adding all the values from this filter
                    If blnEditingFilter Then
                        ' Removal matches on field type and operator only. Values the user kept
                        ' are re-added from frmFilters.Values below, which is how deselected
                        ' values disappear.
                        For Each dgvFilterRow As DataGridViewRow In dgvFilter.Rows
                            fldExisting = Me.TELLERAObject.FindField(CInt(dgvFilterRow.Cells(1).Value), _
                                            CBool(dgvFilterRow.Cells(2).Value), _
                                            dgvFilterRow.Cells(0).Value.ToString, False, CBool(dgvFilterRow.Cells(3).Value))
                            If Not fldExisting Is Nothing Then
                                If fldExisting.Field = clsField.Field AndAlso _
                                   fldExisting.Operator = intOperator Then
                                    RemoveFilterItem(dgvFilterRow)
                                End If
                            End If
                        Next
                    End If
                    ' Each selected DataRowView produces one SetFilter call on the current
                    ' clsField. For the OccurFilter type it instead produces a separate day field,
                    ' built further down.
                    For Each dr As DataRowView In frmFilters.Values
                        'Added
                        Select Case intFieldType
                            ' Section names store the description as both values and as the text,
                            ' because the rows carry no usable ID for them.
                            Case BrowseFieldType.evBase_Section_Name
                                clsField.SetFilter(frmFilters.Operator, dr.Item("Description"), dr.Item("Description"), dr.Item("Description"))
                            ' Term filters store the ID and Year as the two values.
                            Case BrowseFieldType.Term
                                clsField.SetFilter(frmFilters.Operator, dr.Item("ID"), dr.Item("Year"), dr.Item("Description"))
                            ' The OccurFilter field itself is never added. Each chosen row becomes
                            ' an Academic day field further down instead.
                            Case BrowseFieldType.OccurFilter
                                bSkipAddField = True
                            Case Else
                                clsField.SetFilter(frmFilters.Operator, dr.Item("ID"), dr.Item("ID"), dr.Item("Description"))
                        End Select

                        ' bSkipAddField is never reset inside the loop. Because intFieldType is
                        ' fixed, it is either set on every pass or on none.
                        If Not bSkipAddField Then
                            Me.TELLERAObject.AddField(clsField, False)
                        End If

                        ' A new field object is created after each value, so the next value is
                        ' written to a fresh instance rather than to the one just handed to
                        ' AddField.
                        If Me.TELLERAObject.BrowseMode = BrowseMode.Reservation Then
                            clsField = New BrowseFieldReservation(Me.TELLERAObject, intSelectedField, False)
                        ElseIf Me.TELLERAObject.BrowseMode = BrowseMode.Academic Then
                            'Create new field object
                            If intFieldType = BrowseFieldType.OccurFilter Then
                                ' The seven day fields always come in the same order: Term_Begin,
                                ' Term_End, 2nd_Term_Begin, 2nd_Term_End, 3rd_Term_Begin,
                                ' 3rd_Term_End, Session_Term_Year. The row ID that maps to
                                ' Term_Begin moves back by one each time ServerFirstDayOfWeek
                                ' rises by one, wrapping from 1 to 7. Example: with the setting at
                                ' 3, ID 6 gives Term_Begin, ID 7 gives Term_End, ID 1 gives
                                ' 2nd_Term_Begin, and ID 5 gives Session_Term_Year.
                                Select Case Variables.TELLERASettings.ServerFirstDayOfWeek
                                    ' With the setting at 7, the sequence starts at ID 2, and ID 1
                                    ' wraps round to Session_Term_Year.
                                    Case 7
                                        Select Case CInt(dr.Item("ID"))
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                    ' With the setting at 1, the IDs line up directly: ID 1 is
                                    ' Term_Begin, and so on up to ID 7 for Session_Term_Year.
                                    Case 1
                                        Select Case CInt(dr.Item("ID"))
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                    ' With the setting at 2, the sequence starts at ID 7, so ID 6
                                    ' is Session_Term_Year.
                                    Case 2
                                        Select Case CInt(dr.Item("ID"))
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                    Case 3
                                        Select Case CInt(dr.Item("ID"))
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                    Case 4
                                        Select Case CInt(dr.Item("ID"))
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                    Case 5
                                        Select Case CInt(dr.Item("ID"))
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                    Case 6
                                        Select Case CInt(dr.Item("ID"))
                                            Case 3
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_Begin, False)
                                            Case 4
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Term_End, False)
                                            Case 5
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_Begin, False)
                                            Case 6
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_2nd_Term_End, False)
                                            Case 7
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_Begin, False)
                                            Case 1
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_3rd_Term_End, False)
                                            Case 2
                                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, BrowseFieldType.evDay_Session_Term_Year, False)
                                        End Select
                                End Select
                                ' Day fields store a fixed 1 as both values, with the row's
                                ' description as the text. DateAndTime is switched off, and the
                                ' field is added right here because the loop's own AddField was
                                ' skipped.
                                clsField.SetFilter(frmFilters.Operator, 1, 1, dr.Item("Description"))
                                clsField.DateAndTime = False

                                'Add Fields To Selected List
                                Me.TELLERAObject.AddField(clsField, False)
                                'New field object
                            Else
                                ' A non-OccurFilter Academic field gets a fresh object of the
                                ' originally selected field type.
                                clsField = New BrowseFieldAcademic(Me.TELLERAObject, intSelectedField, False)
                            End If
                        Else
                            ' Every mode other than Reservation and Academic reaches this branch
                            ' and gets a BrowseFieldGroup for the next value.
                            clsField = New BrowseFieldGroup(Me.TELLERAObject, intSelectedField, False)
                        End If
                        'Is Field Value List?
                        clsField.AdvancedFilter = True
                    Next
                End If

                ' The dialog is disposed whichever button closed it.
                Call frmFilters.Dispose()
                frmFilters = Nothing

            Else
                ' The single-condition dialog handles dates, times, counts, amounts, UDF fields
                ' and any field that is not a list filter.
                Dim frmFilters As New frmBrowseFilter(clsField)

                ' When editing, the dialog opens with the stored operator and both values of the
                ' selected filter row.
                If blnEditingFilter Then
                    Dim clsExistingField As BrowseField = Nothing
                    Dim dgvFilterRow As DataGridViewRow = dgvFilter.RowSelected
                    clsExistingField = Me.TELLERAObject.FindField(CInt(dgvFilterRow.Cells(1).Value), _
                                        CBool(dgvFilterRow.Cells(2).Value), _
                                        dgvFilterRow.Cells(0).Value.ToString, False, CBool(dgvFilterRow.Cells(3).Value))
                    If Not clsExistingField Is Nothing Then
                        frmFilters.InitialValue1 = clsExistingField.Value1
                        frmFilters.InitialValue2 = clsExistingField.Value2
                        frmFilters.InitialOperator = clsExistingField.Operator
                    End If
                End If

                ' The old row is removed only after OK, so Cancel leaves the original condition in
                ' place.
                If frmFilters.ShowDialog(Me) = DialogResult.OK Then
                    If blnEditingFilter Then
                        RemoveFilterItem(dgvFilter.RowSelected)
                    End If
                    ' Value2 is passed on as the dialog returns it, together with the operator and
                    ' description.
                    clsField.SetFilter(frmFilters.Operator, frmFilters.Value1, _
                                frmFilters.Value2, frmFilters.ValueDescription)
                    clsField.DateAndTime = frmFilters.DateAndTime

                    Me.TELLERAObject.AddField(clsField, False)
                End If

                Call frmFilters.Dispose()
                frmFilters = Nothing
            End If
            ' SetFilterList redraws the filter grid from the BrowseFilter after any change made
            ' above.
            Call Me.SetFilterList()

            ' DataChanged is set whether or not either dialog returned OK.
            Me.DataChanged = True
        Catch ex As Exception
            ' Any exception raised in this method, including a failed grid read or cast, is handed
            ' to ErrorHandler. The cursor is still reset in Finally.
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the move buttons of dgvSelected from which of its rows are selected.
    ''' </summary>
    Private Sub SetMoveButtons()
        Try
            ' With nothing selected, neither move makes sense, so both buttons are disabled.
            If dgvSelected.SelectedRows.Count = 0 Then
                btnMoveDown.Enabled = False
                btnMoveUp.Enabled = False
            Else
                ' Each button is judged on its own end of the grid, and several rows can be
                ' selected at once. Example: with rows 0 and 3 of 5 selected, Up is disabled
                ' because row 0 is selected, and Down stays enabled because row 4 is not.
                btnMoveUp.Enabled = Not dgvSelected.Rows.Item(0).Selected
                btnMoveDown.Enabled = Not dgvSelected.Rows.Item(dgvSelected.Rows.Count - 1).Selected
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
