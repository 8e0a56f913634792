' Rebuilds the form's BrowseFilter from the user's picks in the editing grids, and moves rows of
' the order-by grid up or down. InitializeFilter works in three passes over shared state. First,
' output columns from dgvSelected become new fields with rising sequences. Second, rows of
' dgvOrderBySelected are matched back to those fields to fill OrderByFields. Third, the conditions
' held by the filter's former fields are carried onto matching or newly added fields. The UDF
' counter i and the sequence counter iSeq run on from one pass to the next, so the passes must
' keep that order. The move methods edit OrderBySequence through the dvwFields view, commit the
' change, then rebuild and reselect the order-by grid.
Imports System.Data.SqlClient
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Reports
Imports TELLERA.Outlook
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Configuration


Partial Public Class frmDataExtractionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    'DataView to narrow the selection down

#End Region

#Region " Filter Functions "

    ''' <summary>
    ''' Each grid row gives the field type in cell 2 and, for UDF rows, the UDF id in cell 3, its
    ''' description in cell 1, its UDF field type in cell 4 and the multi-select flag in cell 10.
    ''' Clear runs before any field is rebuilt, so an exception caught below leaves the filter only
    ''' as far rebuilt as it got.
    ''' </summary>
    Private Sub InitializeFilter()
        Try
            ' i numbers UDF fields in the order they are set up and starts at 0; iSeq is the next
            ' output sequence and, after the first loop, equals the number of output columns.
            Dim i As Integer, iSeq As Integer
            Dim NewField As BrowseField = Nothing
            ' FirstField keeps the field given sequence 0, so the last pass can tell it apart from
            ' added fields that still hold the default sequence 0.
            Dim FirstField As BrowseField = Nothing
            Dim Field As BrowseField
            ' The field list is cloned before Clear so the old field objects, with their
            ' conditions, are still reachable in the last loop after the filter is rebuilt.
            Dim ArraylistFields As ArrayList = CType(CType(TELLERAObject, BrowseFilter).Fields.Clone(), ArrayList)
            CType(TELLERAObject, BrowseFilter).Clear()

            For Each dgrFields As DataGridViewRow In dgvSelected.Rows
                ' The filter type combo decides which BrowseField subclass is built; each one is
                ' added with True as its third constructor argument, where the last loop passes
                ' False. Billing rows never get UDF setup.
                Select Case CType(cboFilterType.SelectedValue, BrowseMode)
                    Case BrowseMode.Billing
                        NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldBilling(CType(TELLERAObject, BrowseFilter), CType(dgrFields.Cells(2).Value, BrowseFieldType), True))
                    Case BrowseMode.Reservation, BrowseMode.Request
                        NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldReservation(CType(TELLERAObject, BrowseFilter), CType(dgrFields.Cells(2).Value, BrowseFieldType), True))
                        If TypeOf NewField Is BrowseFieldReservation Then
                            ' Every UDF kind calls SetFieldUDF the same way, using the current i
                            ' and then incrementing it, so UDF rows get 0, 1, 2 in grid order.
                            ' Example: rows Name, UDF, HouseUDF give the UDF index 0 and the
                            ' HouseUDF index 1.
                            Select Case CInt(dgrFields.Cells(2).Value)
                                Case BrowseFieldType.UDF
                                    CType(NewField, BrowseFieldReservation).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.HouseUDF
                                    CType(NewField, BrowseFieldReservation).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.GroupUDF
                                    CType(NewField, BrowseFieldReservation).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.ScheduleUDF
                                    CType(NewField, BrowseFieldReservation).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.BookingUDF
                                    CType(NewField, BrowseFieldReservation).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                            End Select
                        End If
                    Case BrowseMode.Academic
                        NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldAcademic(CType(TELLERAObject, BrowseFilter), CType(dgrFields.Cells(2).Value, BrowseFieldType), True))
                        If TypeOf NewField Is BrowseFieldAcademic Then
                            ' Academic mode takes AcademicGroupUDF rows as well as the reservation
                            ' UDF kinds.
                            Select Case CInt(dgrFields.Cells(2).Value)
                                Case BrowseFieldType.UDF
                                    CType(NewField, BrowseFieldAcademic).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.HouseUDF
                                    CType(NewField, BrowseFieldAcademic).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.GroupUDF
                                    CType(NewField, BrowseFieldAcademic).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.ScheduleUDF
                                    CType(NewField, BrowseFieldAcademic).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.BookingUDF
                                    CType(NewField, BrowseFieldAcademic).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                                Case BrowseFieldType.AcademicGroupUDF
                                    CType(NewField, BrowseFieldAcademic).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                            End Select
                        End If
                    Case BrowseMode.Group
                        NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldGroup(CType(TELLERAObject, BrowseFilter), CType(dgrFields.Cells(2).Value, BrowseFieldType), True))
                        ' In Group mode only GroupScheduleUDF rows get UDF setup, and the field is
                        ' cast without a type check.
                        Select Case CInt(dgrFields.Cells(2).Value)
                            Case BrowseFieldType.GroupScheduleUDF
                                CType(NewField, BrowseFieldGroup).SetFieldUDF(CInt(dgrFields.Cells(3).Value), CStr(dgrFields.Cells(1).Value), CType(dgrFields.Cells(4).Value, UDFFieldType), i, CBool(dgrFields.Cells(10).Value)) : i += 1
                        End Select
                End Select
                ' The first grid row becomes FirstField with sequence 0; later rows get 1, 2 and
                ' so on in grid order.
                If iSeq = 0 Then FirstField = NewField
                NewField.Sequence = iSeq : iSeq += 1
            Next

            ' Order-by rows create no fields; each is matched to a field added by the first loop,
            ' and a row that matches nothing is left out.
            For Each dgrFields As DataGridViewRow In dgvOrderBySelected.Rows
                ' NewField is reset so a row with no match cannot reuse the previous row's field.
                NewField = Nothing
                Select Case CType(cboFilterType.SelectedValue, BrowseMode)
                    Case BrowseMode.Reservation, BrowseMode.Request
                        ' UDF rows are matched by parent type plus the UDF id in cell 3, because
                        ' one UDF field type can appear on several fields.
                        Select Case CType(dgrFields.Cells(2).Value, BrowseFieldType)
                            Case BrowseFieldType.UDF
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Reservation, CInt(dgrFields.Cells(3).Value))

                            Case BrowseFieldType.HouseUDF
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Organization, CInt(dgrFields.Cells(3).Value))

                            Case BrowseFieldType.GroupUDF
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Group, CInt(dgrFields.Cells(3).Value))

                            Case BrowseFieldType.ScheduleUDF
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ReservationScheduleDetail, CInt(dgrFields.Cells(3).Value))

                            Case BrowseFieldType.BookingUDF
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Booking, CInt(dgrFields.Cells(3).Value))

                        End Select
                    Case BrowseMode.Academic
                        Select Case CInt(dgrFields.Cells(2).Value)
                            Case BrowseFieldType.AcademicGroupUDF
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.AcademicGroup, CInt(dgrFields.Cells(3).Value))
                        End Select
                    Case BrowseMode.Group
                        Select Case CInt(dgrFields.Cells(2).Value)
                            Case BrowseFieldType.GroupScheduleUDF
                                ' GroupScheduleUDF rows are looked up under ParentType.Group.
                                NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Group, CInt(dgrFields.Cells(3).Value))
                        End Select
                End Select
                ' Non-UDF rows, and UDF rows with no match, are looked up by field type, first
                ' passing False as the second argument and then through the overload without it.
                If NewField Is Nothing Then
                    NewField = CType(TELLERAObject, BrowseFilter).FindField(CType(dgrFields.Cells(2).Value, BrowseFieldType), False)
                    If NewField Is Nothing Then NewField = CType(TELLERAObject, BrowseFilter).FindField(CType(dgrFields.Cells(2).Value, BrowseFieldType))
                End If
                If Not NewField Is Nothing Then
                    ' Space description and space id count as a pair. A partner already in
                    ' OrderByFields causes this row to be skipped; otherwise the row is added.
                    ' Example: grid order SpaceId, SpaceDescription adds only SpaceId.
                    Select Case NewField.Field
                        Case BrowseFieldType.SpaceDescription
                            Dim PairedField As BrowseField = CType(TELLERAObject, BrowseFilter).FindField(BrowseFieldType.SpaceId, False)
                            If PairedField Is Nothing Then PairedField = CType(TELLERAObject, BrowseFilter).FindField(BrowseFieldType.SpaceId)
                            If Not PairedField Is Nothing Then
                                If CType(TELLERAObject, BrowseFilter).OrderByFields.Contains(PairedField) Then
                                    ' Continue For moves on to the next order-by row without
                                    ' adding this one.
                                    Continue For
                                Else
                                    CType(TELLERAObject, BrowseFilter).OrderByFields.Add(NewField)
                                End If
                            Else
                                CType(TELLERAObject, BrowseFilter).OrderByFields.Add(NewField)
                            End If
                        Case BrowseFieldType.SpaceId
                            Dim PairedField As BrowseField = CType(TELLERAObject, BrowseFilter).FindField(BrowseFieldType.SpaceDescription, False)
                            If PairedField Is Nothing Then PairedField = CType(TELLERAObject, BrowseFilter).FindField(BrowseFieldType.SpaceDescription)
                            If Not PairedField Is Nothing Then
                                If CType(TELLERAObject, BrowseFilter).OrderByFields.Contains(PairedField) Then
                                    Continue For
                                Else
                                    CType(TELLERAObject, BrowseFilter).OrderByFields.Add(NewField)
                                End If
                            Else
                                CType(TELLERAObject, BrowseFilter).OrderByFields.Add(NewField)
                            End If
                        Case Else
                            CType(TELLERAObject, BrowseFilter).OrderByFields.Add(NewField)
                    End Select
                End If
            Next

            ' Only old fields with a non-empty FilterDescription carry a condition. The others are
            ' not reapplied, since the first loop has already rebuilt the output columns.
            For Each Field In ArraylistFields
                If Not (Field.FilterDescription = String.Empty) Then
                    Select Case Field.Field
                        ' A condition on one of these billing, deposit, payment or bill-to fields
                        ' sets Having, and any other condition sets Where. Mixed conditions leave
                        ' both flags True, and neither flag is reset here.
                        Case BrowseFieldType.InsuranceLimit, _
                            BrowseFieldType.InsuredBy, _
                            BrowseFieldType.MaxTaxPercent, _
                            BrowseFieldType.MinTaxPercent, _
                            BrowseFieldType.ProfessionalOrganization, _
                            BrowseFieldType.ProfessionalTitle, _
                            BrowseFieldType.VendorCode, _
                            BrowseFieldType.DepositCharge, _
                            BrowseFieldType.DepositRule, _
                            BrowseFieldType.DepositType, _
                            BrowseFieldType.DepositPaymentDueDate, _
                            BrowseFieldType.DepositPercent, _
                            BrowseFieldType.DeadlineForPayment, _
                            BrowseFieldType.DeadlinePercent, _
                            BrowseFieldType.DepositDeadline, _
                            BrowseFieldType.PaymentType, _
                            BrowseFieldType.CreditCardType, _
                            BrowseFieldType.BILLTO_ADDR1, _
                            BrowseFieldType.BILLTO_ADDR2, _
                            BrowseFieldType.BILLTO_ADDR3, _
                            BrowseFieldType.BILLTO_CITY, _
                            BrowseFieldType.BILLTO_STATE
                            CType(TELLERAObject, BrowseFilter).Having = True
                        Case Else
                            CType(TELLERAObject, BrowseFilter).Where = True
                    End Select
                    ' A reservation UDF field is looked up under the parent type tied to its field
                    ' type. ScheduleUDF, HouseUDF and BookingUDF have their own parent types, and
                    ' every other type, GroupUDF included, falls back to ParentType.Reservation.
                    If TypeOf Field Is BrowseFieldReservation AndAlso CType(Field, BrowseFieldReservation).UDF Then
                        If Field.Field = BrowseFieldType.ScheduleUDF Then
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ReservationScheduleDetail, Field.UDFID)
                        ElseIf Field.Field = BrowseFieldType.HouseUDF Then
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Organization, Field.UDFID)
                        ElseIf Field.Field = BrowseFieldType.BookingUDF Then
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Booking, Field.UDFID)
                        Else
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Reservation, Field.UDFID)
                        End If
                        ' A new field is added when there is no match or when the match already
                        ' holds a condition, so each field carries at most one condition; a second
                        ' condition on the same UDF gets a field of its own.
                        If NewField Is Nothing OrElse Not (NewField.FilterDescription = String.Empty) Then
                            If NewField Is Nothing Then
                                ' In this branch i is only ever raised, never lowered. The
                                ' filter's UDFCount is then set past i.
                                If CType(TELLERAObject, BrowseFilter).UDFCount > i Then
                                    i = CType(TELLERAObject, BrowseFilter).UDFCount
                                End If
                                ' UDFCount ends one past the index just handed out. Example: with
                                ' UDFCount 5 and i at 2, i becomes 5 and UDFCount 6.
                                CType(TELLERAObject, BrowseFilter).UDFCount = i + 1
                            Else
                                If NewField.UDFCount > i Then
                                    i = NewField.UDFCount
                                End If
                            End If
                            ' Here AddField gets False as a second argument, and the field is
                            ' built with False, unlike the output columns of the first loop.
                            NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldReservation(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                        Else
                            If NewField.UDFCount > i Then
                                i = NewField.UDFCount
                            End If
                        End If
                        ' The new or matched field takes the old field's UDF id, description, UDF
                        ' type and multi-select flag, with i as its index.
                        CType(NewField, BrowseFieldReservation).SetFieldUDF(CType(Field, BrowseFieldReservation).UDFID, CType(Field, BrowseFieldReservation).UDFDescription, CType(Field, BrowseFieldReservation).UDFFieldType, i, CType(Field, BrowseFieldReservation).MultiSelectUDF)
                    ElseIf TypeOf Field Is BrowseFieldAcademic AndAlso CType(Field, BrowseFieldAcademic).UDF Then
                        ' Academic UDF fields map field types to parent types the same way as the
                        ' reservation branch.
                        If Field.Field = BrowseFieldType.ScheduleUDF Then
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.ReservationScheduleDetail, Field.UDFID)
                        ElseIf Field.Field = BrowseFieldType.HouseUDF Then
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Organization, Field.UDFID)
                        ElseIf Field.Field = BrowseFieldType.BookingUDF Then
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Booking, Field.UDFID)
                        Else
                            NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Reservation, Field.UDFID)
                        End If
                        If NewField Is Nothing OrElse Not (NewField.FilterDescription = String.Empty) Then
                            If NewField Is Nothing Then
                                ' Unlike the reservation branch, i is set straight from UDFCount
                                ' rather than only raised to it, and UDFCount then goes up by one.
                                i = CType(TELLERAObject, BrowseFilter).UDFCount
                                CType(TELLERAObject, BrowseFilter).UDFCount += 1
                            Else
                                i = NewField.UDFCount
                            End If
                            NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldAcademic(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                        Else
                            i = NewField.UDFCount
                        End If
                        CType(NewField, BrowseFieldAcademic).SetFieldUDF(CType(Field, BrowseFieldAcademic).UDFID, CType(Field, BrowseFieldAcademic).UDFDescription, CType(Field, BrowseFieldAcademic).UDFFieldType, i, CType(Field, BrowseFieldAcademic).MultiSelectUDF)
                    ElseIf TypeOf Field Is BrowseFieldGroup AndAlso CType(Field, BrowseFieldGroup).UDF Then
                        ' Group UDF fields are always looked up under ParentType.Group, whatever
                        ' their field type.
                        NewField = CType(TELLERAObject, BrowseFilter).FindFieldUDF(ParentType.Group, Field.UDFID)
                        If NewField Is Nothing OrElse Not (NewField.FilterDescription = String.Empty) Then
                            If NewField Is Nothing Then
                                i = CType(TELLERAObject, BrowseFilter).UDFCount
                                CType(TELLERAObject, BrowseFilter).UDFCount += 1
                            Else
                                i = NewField.UDFCount
                            End If
                            NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldGroup(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                        Else
                            i = NewField.UDFCount
                        End If
                        CType(NewField, BrowseFieldGroup).SetFieldUDF(CType(Field, BrowseFieldGroup).UDFID, CType(Field, BrowseFieldGroup).UDFDescription, CType(Field, BrowseFieldGroup).UDFFieldType, i, CType(Field, BrowseFieldGroup).MultiSelectUDF)
                    Else
                        ' Non-UDF fields are matched by field type together with the old field's
                        ' AdvancedFilter flag.
                        NewField = CType(TELLERAObject, BrowseFilter).FindField(Field.Field, Field.AdvancedFilter)
                        If NewField Is Nothing OrElse Not (NewField.FilterDescription = String.Empty) Then
                            'New Field
                            Select Case CType(TELLERAObject, BrowseFilter).BrowseMode
                                ' The subclass here follows the filter's own BrowseMode property,
                                ' not the combo box used in the first loop.
                                Case BrowseMode.Billing : NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldBilling(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                                Case BrowseMode.Reservation, BrowseMode.Request : NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldReservation(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                                Case BrowseMode.Group : NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldGroup(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                                Case BrowseMode.Academic : NewField = CType(TELLERAObject, BrowseFilter).AddField(New BrowseFieldAcademic(CType(TELLERAObject, BrowseFilter), Field.Field, False), False)
                            End Select
                        End If
                    End If
                    ' These copies and SetFilter run for every conditioned field, matched or new,
                    ' so a matched output column also takes on the old condition.
                    NewField.AdvancedFilter = Field.AdvancedFilter
                    NewField.DateAndTime = Field.DateAndTime
                    ' An added field still at sequence 0 takes iSeq, which places it after all
                    ' output columns. Example: with 3 output columns it gets 3.
                    If NewField.Sequence = 0 AndAlso Not NewField Is FirstField Then NewField.Sequence = iSeq : iSeq += 1
                    NewField.SetFilter(Field.Operator, Field.Value1, Field.Value2, Field.ValueDescription)
                End If
            Next
        Catch ex As Exception
            ' Any error in the three passes goes to the shared handler and the method returns
            ' normally.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected order-by rows up one place as a block. OrderBySequence is treated as
    ''' 1-based and the grid rows as sorted by it, so the row just above the topmost selected row is
    ''' at index smallest sequence minus 2. That row takes the largest selected sequence and drops
    ''' below the block. Example: selected 3 and 4 become 2 and 3, and the row at index 1, sequence
    ''' 2, becomes 4.
    ''' </summary>
    Private Sub MoveOrderByFieldsUp()

        Try
            'Put selected values into an array so you can add them back later, also find highest seq or current row
            Dim rowsToMove As New List(Of DataGridViewRow)
            Dim rowIndex As New List(Of Integer)
            Dim seq As Integer
            ' seqLimitCheck starts at the row count and seq at 0, so the selected rows bring them
            ' to the smallest and largest selected sequence. The smallest must be at least 2 for
            ' the row above to exist.
            Dim seqLimitCheck As Integer = dgvOrderBySelected.Rows.Count
            ' The selected sequences are expected to be consecutive. Only then do the shifted rows
            ' and the swapped row together keep one distinct sequence each.
            For Each dgrItem As DataGridViewRow In dgvOrderBySelected.SelectedRows
                rowsToMove.Add(dgrItem)
                rowIndex.Add(CInt(dgrItem.Cells("ID").Value))
                If dgrItem.Cells("OrderBySequence").Value < seqLimitCheck Then
                    seqLimitCheck = dgrItem.Cells("OrderBySequence").Value
                End If
                If dgrItem.Cells("OrderBySequence").Value > seq Then
                    seq = dgrItem.Cells("OrderBySequence").Value
                End If
            Next

            'gets columnd id for the selected column to be moved down.
            Dim swapID As Integer = CInt(dgvOrderBySelected.Rows(seqLimitCheck - 2).Cells("ID").Value)

            ' find the row in the dataview for the selected row and decreases the seq by 1
            ' move selected column up.
            For Each dgrCols As DataGridViewRow In rowsToMove
                ' The backing row is found by filtering dvwFields to a single ID; if the ID
                ' matches no row, or more than one, nothing is changed. The filter stays set after
                ' the method.
                dvwFields.RowFilter = "ID = " & dgrCols.Cells("ID").Value
                If dvwFields.Count = 1 Then
                    With dvwFields.Item(0)
                        .Item("OrderBySequence") = .Item("OrderBySequence") - 1
                    End With
                End If
            Next

            ' move swapped column down.
            For Each dgr As DataGridViewRow In dgvOrderBySelected.Rows
                ' The swap target's backing row is found by ID in the same way and takes the
                ' largest selected sequence.
                If dgr.Cells("ID").Value = swapID Then
                    dvwFields.RowFilter = "ID = " & dgr.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        With dvwFields.Item(0)
                            .Item("OrderBySequence") = seq
                        End With
                    End If
                End If
            Next

            ' AcceptChanges commits the new sequences in the table before SetOrderByFields
            ' rebuilds the grid from them.
            dvwFields.Table.AcceptChanges()

            'Reset dgvSelected
            SetOrderByFields()

            'Reselect previously selected columns
            dgvOrderBySelected.ClearSelection()
            ' Selection is restored by the saved IDs, since the grid rows have been rebuilt.
            For Each index As Integer In rowIndex
                dgvOrderBySelected.SelectItem(index)
            Next
            ' The move buttons are refreshed for the new positions, and DataChanged marks the form
            ' as edited.
            SetOrderByMoveButtons()
            DataChanged = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of MoveOrderByFieldsUp. The row just below the bottom-most selected row is at an
    ''' index equal to the largest selected sequence. Each selected row goes down one place and that
    ''' row takes the smallest selected sequence. Example: selected 2 and 3 become 3 and 4, and the
    ''' row at index 3, sequence 4, becomes 2.
    ''' </summary>
    Private Sub MoveOrderByFieldsDown()

        Try
            'Put selected values into an array so you can add them back later, also find highest seq or current row
            Dim rowsToMove As New List(Of DataGridViewRow)
            Dim rowIndex As New List(Of Integer)
            Dim seq As Integer
            ' The largest selected sequence must be below the row count for the row underneath to
            ' exist, and the selection is again expected to be consecutive.
            Dim seqLimitCheck As Integer = dgvOrderBySelected.Rows.Count
            For Each dgrItem As DataGridViewRow In dgvOrderBySelected.SelectedRows
                rowsToMove.Add(dgrItem)
                rowIndex.Add(CInt(dgrItem.Cells("ID").Value))
                If dgrItem.Cells("OrderBySequence").Value < seqLimitCheck Then
                    seqLimitCheck = dgrItem.Cells("OrderBySequence").Value

                End If
                If dgrItem.Cells("OrderBySequence").Value > seq Then
                    seq = dgrItem.Cells("OrderBySequence").Value

                End If
            Next

            'gets columnd id for the selected column to be moved down.
            Dim swapID As Integer = CInt(dgvOrderBySelected.Rows(seq).Cells("ID").Value)

            ' find the row in the dataview for the selected row and increases the seq + 1
            ' move selected column down.
            For Each dgrCols As DataGridViewRow In rowsToMove
                ' Each selected backing row, found by ID, gets its sequence raised by one.
                dvwFields.RowFilter = "ID = " & dgrCols.Cells("ID").Value
                If dvwFields.Count = 1 Then
                    With dvwFields.Item(0)
                        .Item("OrderBySequence") = .Item("OrderBySequence") + 1
                    End With
                End If
            Next

            ' move swapped column up.
            For Each dgr As DataGridViewRow In dgvOrderBySelected.Rows
                ' The swap target's backing row takes the smallest selected sequence, so it moves
                ' above the block.
                If dgr.Cells("ID").Value = swapID Then
                    dvwFields.RowFilter = "ID = " & dgr.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        With dvwFields.Item(0)
                            .Item("OrderBySequence") = seqLimitCheck
                        End With
                    End If
                End If
            Next

            ' The edits are committed before the grid is rebuilt from the table.
            dvwFields.Table.AcceptChanges()

            'Reset dgvSelected
            SetOrderByFields()

            'Reselect previously selected columns
            dgvOrderBySelected.ClearSelection()
            ' Rows are reselected by ID after the rebuild, so the moved block stays selected for
            ' further moves.
            For Each index As Integer In rowIndex
                dgvOrderBySelected.SelectItem(index)
            Next
            ' Refreshing the buttons lets them reflect whether the block can move again, and
            ' DataChanged marks the form as edited.
            SetOrderByMoveButtons()
            DataChanged = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
