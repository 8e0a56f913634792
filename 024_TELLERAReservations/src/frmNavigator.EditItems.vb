' Handles the navigator's edit actions. EditItem opens the edit dialog that matches the chosen
' tree node: a reservation, booking, service order or service order detail. When the dialog
' reports changes, it copies the edited values back onto that node, flags nodes for refresh and
' reloads the History or Properties list that is on screen. EditComment edits the comment row
' highlighted in the comments grid. EditCharges and EditCounts work out reservation, booking and
' category IDs from the grid row or the tree selection, open a charges or counts dialog, and
' rebuild the tree with FillTree when it reports changes. Every handler sends exceptions to
' ErrorHandler instead of letting them escape.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.ComponentModel
Imports TELLERA.Common.Controls
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Client.Core.CoreClient
Imports TELLERA.Kernel.Account
Imports TELLERA.Kernel.Account.Base

Partial Public Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Component Declarations"

#End Region

    'Navigator specific data members

#Region "Private Methods"

    ''' <summary>
    ''' Returns True only when a dialog closed with OK and reported DataChanged. When this happens
    ''' the tree node already holds the edited values and its parent is flagged for refresh.
    ''' </summary>
    Private Function EditItem(ByVal treNode As Common.Controls.NavigatorNode) As Boolean

        Try
            ' Leaf nodes such as comments, attachments, history or allocations cannot be edited
            ' themselves, so the edit goes to their direct parent. The parent is only one level
            ' up, and it is the node whose type decides which branch below runs.
            If TypeOf treNode Is PropertyNode OrElse TypeOf treNode Is ReminderNode OrElse TypeOf treNode Is CommentNode OrElse TypeOf treNode Is AttachmentNode _
                OrElse TypeOf treNode Is UserDefinedFieldNode OrElse TypeOf treNode Is TransactionNode OrElse TypeOf treNode Is HistoryNode _
                OrElse TypeOf treNode Is EmailNode OrElse TypeOf treNode Is BillingReferenceAllocationNode OrElse TypeOf treNode Is PONumberAllocationNode Then treNode = CType(treNode.Parent, NavigatorNode)

            ' A deleted node opens no dialog. This early return also skips the SetContextMenu call
            ' at the end.
            If treNode.Deleted Then Return False

            ' True when the node being edited is of a different type than the selected node. The
            ' booking, service order and detail branches then gate on the child Edit button
            ' instead of the main Edit button.
            Dim blnSameLevelNode As Boolean = treSelectedNode.GetType.ToString <> treNode.GetType.ToString

            'Reservation
            If TypeOf treNode Is ReservationNode Then

                ' Reservations are edited only while the main Edit button is enabled. The booking
                ' and lower branches instead choose between the two buttons.
                If btnEdit.Enabled = True Then
                    Dim treReservation As ReservationNode = CType(treNode, ReservationNode)

                    Dim objReservation As New Reservation
                    ' The dialog works on a fresh Reservation loaded from the node's ID, not on
                    ' the node's cached values.
                    objReservation.Load(treReservation.ID)

                    Dim f As New frmReservationEdit(objReservation)

                    If f.ShowDialog(MdiParent) = DialogResult.OK Then
                        If f.DataChanged Then

                            ' Refresh is forced only when the event name changes. The other fields
                            ' below are just copied onto the node.
                            If treReservation.EventName <> f.EventName Then treReservation.Refresh = True

                            treReservation.EventName = f.EventName
                            treReservation.EventCoordinator = f.EventCoordinator
                            treReservation.Salesperson = f.Salesperson
                            treReservation.GroupID = f.GroupID
                            treReservation.Group = f.Group
                            treReservation.GroupEmailAddress = f.GroupEmailAddress
                            treReservation.Contact = f.Contact
                            treReservation.Phone = f.ContactPhone
                            treReservation.EmailAddress = f.ContactEmailAddress
                            treReservation.Status = f.Status
                            treReservation.RatePlanID = f.RatePlanID
                            treReservation.BillToGroup = f.BillToGroup
                            treReservation.BillToGroupID = f.BillToGroupID

                            treReservation.WebUser = f.WebUser
                            treReservation.WebUserEmailAddress = f.WebUserEmailAddress

                            treReservation.VideoConference = f.VideoConference

                            ' UpdateDisplayText is called after all fields are copied, so the node
                            ' text reflects the new values. UpdateHistory(True) then marks the
                            ' node as having history.
                            treReservation.UpdateDisplayText()

                            treReservation.UpdateHistory(True)

                            SetHeader(treNode)
                            ' A trailing asterisk on the History tab marks a reservation that has
                            ' history entries.
                            tabHistory.Text = "History" & IIf(treReservation.History, "*", String.Empty)
                            SetBillingReferenceAllocationTab(treReservation.BRAllocation)
                            SetPONumberAllocationTab(treReservation.POAllocation)
                            ' Only the tab currently on screen is reloaded. A fresh HistoryNode or
                            ' PropertyNode that carries just the reservation ID tells
                            ' FillHeaderList which records to list.
                            If tabNavigator.SelectedTab Is tabHistory Then
                                Dim treHistory As New HistoryNode
                                treHistory.ReservationID = treReservation.ID
                                FillHeaderList(treHistory, True)
                            ElseIf tabNavigator.SelectedTab Is tabProperties Then
                                Dim treProperty As New PropertyNode
                                treProperty.ReservationID = treReservation.ID
                                FillHeaderList(treProperty, True)
                            End If
                            SelectControl(treNavigator)
                            EditItem = True
                            SetHeader(treNode)
                        End If
                    End If

                    ' The dialog is disposed whether or not it returned OK.
                    f.Dispose()
                    f = Nothing

                End If

            End If

            'Booking Added or updated
            If TypeOf treNode Is BookingNode AndAlso IIf(blnSameLevelNode, btnChildEdit.Enabled, btnEdit.Enabled) Then

                ' Entered only for booking nodes whose relevant Edit button is enabled, either the
                ' child button or the main one as chosen by blnSameLevelNode. The parent node is
                ' assumed to be a ReservationNode throughout this branch.
                Dim treBooking As BookingNode = CType(treNode, BookingNode)

                Dim objBooking As New Booking
                ' The Booking object is loaded before the dialog opens. The branch below also
                ' reads its AutoAdjustedServiceOrders and MultiLocationPAM flags after the dialog
                ' closes.
                objBooking.Load(treBooking.ID)

                Dim f As New frmBookingEdit(objBooking)

                If f.ShowDialog(MdiParent) = DialogResult.OK Then
                    If f.DataChanged Then
                        'Adjust the dates of the reservation if necessary
                        If treBooking.StartDate = CType(treNode.Parent, ReservationNode).FirstBooking OrElse treBooking.StartDate = CType(treNode.Parent, ReservationNode).LastBooking Then
                            ' The booking's old start date was one of the reservation's boundary
                            ' dates, so moving it may shrink the range. The parent is refreshed so
                            ' the range is recomputed, not patched here.
                            CType(treNode.Parent, ReservationNode).Refresh = True
                        ElseIf f.StartDate < CType(treNode.Parent, ReservationNode).FirstBooking Then
                            ' Extends the range in place. Example: with FirstBooking on the 5th
                            ' and LastBooking on the 10th, a booking moved from the 7th to the 2nd
                            ' sets FirstBooking to the 2nd.
                            CType(treNode.Parent, ReservationNode).FirstBooking = f.StartDate
                        ElseIf f.StartDate > CType(treNode.Parent, ReservationNode).LastBooking Then
                            CType(treNode.Parent, ReservationNode).LastBooking = f.StartDate
                        End If

                        'refreshing is required for any changes in a booking start date to or from complimentary setup types to refresh the Setup column or
                        'if auto adjust is ON then changes in setup timeframe can alter service orders attributes of the BookingNode.  Also, adjust calculations used
                        'to color code service order nodes may change on changing the setup type, therefore refreshing is repuired when setup type is changed.
                        If Not f.RoomType = RoomClassification.ComboRoom AndAlso Not (DateOnly(treBooking.StartDate) >= GetTodayOffSet AndAlso DateOnly(f.StartDate) < GetTodayOffSet OrElse
                            DateOnly(treBooking.StartDate) < GetTodayOffSet AndAlso DateOnly(f.StartDate) >= GetTodayOffSet OrElse objBooking.AutoAdjustedServiceOrders OrElse CType(treBooking.Parent, ReservationNode).CrossListed OrElse
                            objBooking.MultiLocationPAM) Then


                            ' In-place update, taken only for non-combo rooms whose start date
                            ' stays on the same side of GetTodayOffSet and whose booking has no
                            ' auto-adjusted service orders, no cross-listed parent and no
                            ' multi-location flag. Example: a booking moved from tomorrow to
                            ' yesterday, relative to the offset, crosses that line and falls to
                            ' the Else branch, which rebuilds the whole tree.
                            treBooking.EventName = f.EventName
                            treBooking.EventType = f.EventType
                            treBooking.StartDate = f.StartDate
                            ' The form supplies times of day, which are attached to the booking
                            ' date here. An end or event time earlier than the booking start time
                            ' rolls to the next day. Example: booking start 22:00 and booking end
                            ' 02:00 gives an end on the following day.
                            treBooking.TimeBookingStart = CombineDateTime(DateOnly(f.StartDate), f.TimeBookingStart)
                            treBooking.TimeBookingEnd = CombineDateTime(DateOnly(f.StartDate).AddDays(IIf(f.TimeBookingEnd < f.TimeBookingStart, 1, 0)), f.TimeBookingEnd)
                            treBooking.TimeEventStart = CombineDateTime(DateOnly(f.StartDate).AddDays(IIf(f.TimeEventStart < f.TimeBookingStart, 1, 0)), f.TimeEventStart)
                            treBooking.TimeEventEnd = CombineDateTime(DateOnly(f.StartDate).AddDays(IIf(f.TimeEventEnd < f.TimeBookingStart, 1, 0)), f.TimeEventEnd)
                            treBooking.Building = f.Building
                            treBooking.BuildingID = f.BuildingID
                            treBooking.RoomID = f.RoomID
                            ' The RoomDisplay setting decides whether the node shows the room code
                            ' or the room name.
                            If Variables.TELLERASettings.RoomDisplay = RoomDisplay.Room Then
                                treBooking.Room = f.RoomCode
                            Else
                                treBooking.Room = f.Room
                            End If
                            treBooking.ComboRoom = f.RoomType = RoomClassification.ComboRoom
                            treBooking.Status = f.Status
                            treBooking.StatusID = f.StatusID
                            treBooking.StatusType = f.StatusType
                            treBooking.SetupType = f.SetupType
                            treBooking.SetupCount = f.SetupCount
                            treBooking.CommitsInventory = f.CommitsInventory
                            treBooking.UpdateDisplayText()
                            treBooking.UpdateHistory(True)

                            'if reservation status update has changed and this booking's reservation is a non-booked reservation,
                            'then update each booking's status to values selected from frmBookingEdit and update parent reservation history
                            If f.UpdateReservationStatus Then
                                DirectCast(treBooking.Parent, ReservationNode).Status = f.Status
                                DirectCast(treBooking.Parent, ReservationNode).UpdateHistory(True)
                            End If

                            ' The History tab and the visible list are updated only while a
                            ' booking is the selected node. Their filter carries the reservation
                            ' and booking IDs.
                            If TypeOf treSelectedNode Is BookingNode Then
                                If CType(treSelectedNode, BookingNode).History Then
                                    tabHistory.Text = "History*"
                                Else
                                    tabHistory.Text = "History"
                                End If

                                If tabNavigator.SelectedTab Is tabHistory Then
                                    Dim treHistory As New HistoryNode
                                    treHistory.ReservationID = treBooking.ReservationID
                                    treHistory.BookingID = treBooking.ID
                                    FillHeaderList(treHistory, True)
                                    SelectControl(treNavigator)
                                ElseIf tabNavigator.SelectedTab Is tabProperties Then
                                    Dim treProperty As New PropertyNode
                                    treProperty.ReservationID = treBooking.ReservationID
                                    treProperty.BookingID = treBooking.ID
                                    FillHeaderList(treProperty, True)
                                    SelectControl(treNavigator)
                                End If
                                SetHeader(treNode)
                            ElseIf f.UpdateReservationStatus Then

                                ' Here the selected node is not a booking, and it is treated as
                                ' the reservation so that its history flag and header are
                                ' refreshed after the status change.
                                CType(treSelectedNode, ReservationNode).UpdateHistory()
                                SetHeader(treSelectedNode)
                            End If

                            ' Records which booking changed so the parent reservation's refresh
                            ' can target it, then flags that refresh.
                            CType(treBooking.Parent, ReservationNode).RefreshBookingIDs.Add(treBooking.ID)
                            CType(treBooking.Parent, ReservationNode).Refresh = True
                            EditItem = True

                            'Ssue 36038 - add alert for resource inventory conflicts on update of booking to conflicting time
                            If TELLERASettings.CheckResourceInventory Then
                                ' Uses the form-level intReservationID, not the booking node's
                                ' ReservationID, when checking for resource inventory conflicts.
                                PrintResourceInventoryConflicts(Me, intReservationID, treBooking.ID, True)
                            End If
                        Else
                            ' A full FillTree rebuild replaces the in-place update. This path
                            ' disposes the dialog and returns True right away, so it skips
                            ' SetContextMenu and the shared disposal below.
                            CType(treBooking.Parent, ReservationNode).Refresh = True
                            FillTree()
                            f.Dispose()
                            Return True
                        End If
                    End If
                End If

                ' Reached when the dialog was cancelled, reported no change, or the in-place
                ' update finished.
                f.Dispose()
                f = Nothing

            End If

            'ServiceOrder Added or updated
            If TypeOf treNode Is ServiceOrderNode AndAlso IIf(blnSameLevelNode, btnChildEdit.Enabled, btnEdit.Enabled) Then

                ' Entered only for service order nodes whose relevant Edit button is enabled,
                ' chosen the same way as for bookings.
                Dim treServiceOrder As ServiceOrderNode = CType(treNode, ServiceOrderNode)
                ' Only billing item and custom category service orders can be edited, plus live
                ' streaming when the LiveStreaming license key is present. AndAlso binds tighter
                ' than OrElse, so the unlicensed live streaming case is rejected on its own.
                ' Rejected orders reset the cursor and return False without opening a dialog.
                If treServiceOrder.CategoryType <> CategoryType.Billing_items AndAlso treServiceOrder.CategoryType <> CategoryType.CustomCategory _
                AndAlso treServiceOrder.CategoryType <> CategoryType.Live_Streaming OrElse (treServiceOrder.CategoryType = CategoryType.Live_Streaming AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.LiveStreaming)) Then
                    Me.Cursor = Cursors.Default
                    Return False
                End If


                Dim objServiceOrder As New ServiceOrder
                objServiceOrder.Load(treServiceOrder.ID)

                Dim f As New frmServiceOrderEdit(objServiceOrder)
                If f.ShowDialog(MdiParent) = DialogResult.OK Then
                    If f.DataChanged Then
                        ' Fields are copied back only for the categories accepted by the gate
                        ' above. The node text and history are updated in every case.
                        Select Case treServiceOrder.CategoryType
                            Case CategoryType.Billing_items, CategoryType.Live_Streaming, CategoryType.CustomCategory
                                treServiceOrder.Service = f.Service
                                treServiceOrder.StartTime = f.StartTime
                                treServiceOrder.EndTime = f.EndTime
                                ' Reviewed is stored on the node as the text "Yes" or "No", taken
                                ' from the dialog's checkbox.
                                treServiceOrder.Reviewed = IIf(f.chkReviewed.Checked, "Yes", "No")
                                treServiceOrder.State = f.State
                        End Select

                        treServiceOrder.UpdateDisplayText()
                        treServiceOrder.UpdateHistory(True)
                        ' The tab and list are reloaded only while a service order is selected.
                        ' The History and Properties filters carry the reservation, booking and
                        ' service order IDs.
                        If TypeOf treSelectedNode Is ServiceOrderNode Then
                            If CType(treSelectedNode, ServiceOrderNode).History Then
                                tabHistory.Text = "History*"
                            Else
                                tabHistory.Text = "History"
                            End If
                            If tabNavigator.SelectedTab Is tabHistory Then
                                Dim treHistory As New HistoryNode
                                treHistory.ReservationID = treServiceOrder.ReservationID
                                treHistory.BookingID = treServiceOrder.BookingID
                                treHistory.ServiceOrderID = treServiceOrder.ID
                                FillHeaderList(treHistory, True)
                                SelectControl(treNavigator)
                            ElseIf tabNavigator.SelectedTab Is tabProperties Then
                                Dim treProperty As New PropertyNode
                                treProperty.ReservationID = treServiceOrder.ReservationID
                                treProperty.BookingID = treServiceOrder.BookingID
                                treProperty.ServiceOrderID = treServiceOrder.ID
                                FillHeaderList(treProperty, True)
                                SelectControl(treNavigator)
                            End If
                            SetHeader(treNode)
                        End If

                        ' The parent booking, not the service order node, is flagged for refresh.
                        CType(treServiceOrder.Parent, BookingNode).Refresh = True
                        EditItem = True

                        'Ssue 36038 - add alert for resource inventory conflicts on update of booking to conflicting time
                        If TELLERASettings.CheckResourceInventory Then
                            ' This conflict check is scoped to the service order's booking and to
                            ' the service order itself.
                            PrintResourceInventoryConflicts(Me, intReservationID, treServiceOrder.BookingID, treServiceOrder.ID, True)
                        End If

                    End If
                End If

                f.Dispose()
                f = Nothing

            End If

            'ServiceOrderDetail added or updated
            If TypeOf treNode Is ServiceOrderDetailNode AndAlso IIf(blnSameLevelNode, btnChildEdit.Enabled, btnEdit.Enabled) Then

                ' Entered only for detail nodes whose relevant Edit button is enabled. The detail
                ' must sit directly under a service order, which sits directly under a booking.
                Dim treDetail As ServiceOrderDetailNode = CType(treNode, ServiceOrderDetailNode)

                Dim objServiceOrderDetail As New ServiceOrderDetail
                objServiceOrderDetail.Load(treDetail.ID)

                Dim f As New frmServiceOrderDetailEdit(objServiceOrderDetail)
                ' The grandparent booking decides whether the dialog checks inventory, and the
                ' parent service order decides whether notes may be edited.
                f.CheckInventory = CType(treNode.Parent.Parent, BookingNode).CommitsInventory
                f.AllowNotesEdit = CType(treNode.Parent, ServiceOrderNode).AllowNotesEdit

                If f.ShowDialog(MdiParent) = DialogResult.OK Then

                    If f.DataChanged Then

                        ' The category comes from the loaded detail object, not from the tree
                        ' node. Each category copies only the fields it displays, and Notes copies
                        ' nothing.
                        Select Case objServiceOrderDetail.CategoryType
                            Case CategoryType.Activity_Based_Setup
                                treDetail.Activity = f.Activity
                                treDetail.StartTime = f.StartTime
                            Case CategoryType.Attendees
                                treDetail.Attendee = f.Attendee
                            Case CategoryType.Billing_items, CategoryType.Live_Streaming, CategoryType.CustomCategory
                                treDetail.Resource = f.Resource
                                treDetail.Quantity = f.ResourceQuantity
                                treDetail.SubItemsExist = f.SubItemsExist

                                ' Sub-item selections are saved under the detail's ID only when
                                ' sub-items exist and a selection form was created. The selection
                                ' form is disposed either way.
                                If f.SubItemsExist AndAlso f.SelectionForm IsNot Nothing Then
                                    f.SelectionForm.SaveSelections(objServiceOrderDetail.ID)
                                End If

                                If f.SelectionForm IsNot Nothing Then f.SelectionForm.Dispose()

                            Case CategoryType.Staff
                                treDetail.Sequence = f.Sequence

                            Case CategoryType.Notes
                        End Select
                        ' Both the detail and its parent service order are flagged for refresh, so
                        ' both nodes rebuild their display.
                        treDetail.Refresh = True
                        treDetail.UpdateDisplayText()
                        treDetail.UpdateHistory(True)

                        If TypeOf treSelectedNode Is ServiceOrderDetailNode Then
                            ' SetTabs is called again because the edit may change which tabs apply
                            ' to the selected detail.
                            SetTabs(treSelectedNode)
                            If CType(treSelectedNode, ServiceOrderDetailNode).History Then
                                tabHistory.Text = "History*"
                            Else
                                tabHistory.Text = "History"
                            End If
                            If tabNavigator.SelectedTab Is tabHistory Then
                                Dim treHistory As New HistoryNode
                                treHistory.ReservationID = treDetail.ReservationID
                                treHistory.BookingID = treDetail.BookingID
                                treHistory.ServiceOrderID = treDetail.ServiceOrderID
                                treHistory.ServiceOrderDetailID = treDetail.ID
                                FillHeaderList(treHistory, True)
                                SelectControl(treNavigator)
                            ElseIf tabNavigator.SelectedTab Is tabProperties Then
                                ' For Properties, the detail node itself serves as the filter
                                ' instead of a new PropertyNode.
                                FillHeaderList(treDetail, True)
                                SelectControl(treNavigator)
                            End If
                        End If

                        CType(treDetail.Parent, ServiceOrderNode).Refresh = True
                        EditItem = True
                    End If
                End If

                f.Dispose()
                f = Nothing

            End If


            ' Rebuilds the context menu for the selected node after every path that reaches here.
            ' The early returns above skip it.
            SetContextMenu(treSelectedNode)

            ' Returns False when no branch matched, the dialog was cancelled or nothing changed.
            Return EditItem

        Catch ex As Exception
            ' After an exception the function returns whatever EditItem already held, which is
            ' False unless it was set before the failure.
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Edits the comment row highlighted in the comments grid. The list is redrawn only if the
    ''' Comments tab is still selected afterwards.
    ''' </summary>
    Private Sub EditComment()
        Try


            Dim drwReservation As DataGridViewRow = dgvComments.RowSelected
            Dim treReservation As NavigatorNode = dgvComments.NavigatorNode
            ' The exception carries a TELLERA-specific inner exception and reaches the user
            ' through ErrorHandler in the Catch block.
            If drwReservation Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' Rows whose Deleted cell is non-zero are skipped without a message. Exit Try leaves
            ' before any dialog is created.
            If drwReservation.Cells("Deleted").Value <> 0 Then Exit Try
            Dim objComment As New Comment

            objComment.Load(CInt(drwReservation.Cells("ID").Value))

            Dim f As New frmCommentEdit(objComment)
            If f.ShowDialog(MdiParent) = DialogResult.OK Then
                If tabNavigator.SelectedTab Is tabComments Then
                    ' After a save the comments are redrawn, the comments icon is updated, and the
                    ' edited comment is selected again by its ID so the highlight survives the
                    ' reload.
                    DisplayComments()

                    SetCommentsIcon()

                    dgvComments.Focus()

                    dgvComments.SelectItem(objComment.ID)
                End If
            End If

            f.Dispose()
            objComment = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Finds the reservation, booking and service order category that the charges dialog should
    ''' cover. An ID left at 0 leaves that level unset.
    ''' </summary>
    Private Sub EditCharges()
        Try
            Dim clsBooking As BookingNode = Nothing
            Dim intReservationID As Integer
            Dim intBookingID As Integer
            Dim intCategoryID As Integer
            Dim chargableItemsExist As Boolean
            Dim ChargeableItem As NavigatorNode
            Dim drwBooking As DataRow = gvData.GetFocusedDataRow
            ' A focused row is ignored when no rows are actually selected, so the tree selection
            ' decides instead.
            If gvData.SelectedRowsCount = 0 Then drwBooking = Nothing

            ' A selected grid row takes priority over the tree selection unless the selected tree
            ' node is a service order.
            If drwBooking IsNot Nothing AndAlso Not TypeOf treSelectedNode Is ServiceOrderNode Then

                If TypeOf treSelectedNode Is ReservationNode Then
                    ' While a reservation is selected, the grid rows are its bookings, so the
                    ' row's ID is used to find the booking node under treChildGridNode.
                    clsBooking = FindBookingNode(treChildGridNode, CInt(drwBooking("ID")))
                Else
                    clsBooking = treSelectedNode
                End If
                intReservationID = clsBooking.ReservationID
                chargableItemsExist = CType(clsBooking.Parent, ReservationNode).ChargeableItemsExist
                ' A deleted booking still supplies its reservation, but its ID stays 0, so the
                ' dialog is not tied to that booking.
                If Not clsBooking.Deleted Then
                    intBookingID = clsBooking.ID
                End If

            ElseIf TypeOf treNavigator.SelectedNode Is ReservationNode Then
                intReservationID = CType(treNavigator.SelectedNode, ReservationNode).ID
                chargableItemsExist = CType(treNavigator.SelectedNode, ReservationNode).ChargeableItemsExist
            ElseIf TypeOf treNavigator.SelectedNode Is BookingNode Then
                clsBooking = CType(treNavigator.SelectedNode, BookingNode)
                intReservationID = clsBooking.ReservationID
                chargableItemsExist = CType(clsBooking.Parent, ReservationNode).ChargeableItemsExist
                If Not clsBooking.Deleted Then
                    intBookingID = clsBooking.ID
                End If
            ElseIf TypeOf treNavigator.SelectedNode.Parent Is ReservationNode Then
                ' A non-booking node directly under a reservation, such as a leaf node, scopes the
                ' dialog to the reservation. chargableItemsExist is not assigned in this branch.
                intReservationID = CType(treNavigator.SelectedNode.Parent, ReservationNode).ID
            Else
                If TypeOf treNavigator.SelectedNode Is ServiceOrderNode Then
                    intCategoryID = CType(treNavigator.SelectedNode, ServiceOrderNode).CategoryID
                End If
                ' Walks up from the selected node's parent to the first booking. Each service
                ' order passed on the way overwrites intCategoryID, so the highest service order
                ' below the booking supplies the category. Example: selecting a detail leaves its
                ' own service order's category.
                ChargeableItem = CType(treNavigator.SelectedNode.Parent, NavigatorNode)
                Do Until TypeOf ChargeableItem Is BookingNode
                    If TypeOf ChargeableItem Is ServiceOrderNode Then
                        intCategoryID = CType(ChargeableItem, ServiceOrderNode).CategoryID
                    End If
                    ChargeableItem = CType(ChargeableItem.Parent, NavigatorNode)
                Loop
                clsBooking = ChargeableItem
                intReservationID = clsBooking.ReservationID
                chargableItemsExist = CType(clsBooking.Parent, ReservationNode).ChargeableItemsExist
                If Not clsBooking.Deleted Then
                    intBookingID = clsBooking.ID
                End If
            End If

            ' The message names a Booking when one was resolved and a Reservation otherwise. No
            ' dialog opens in either case.
            If Not chargableItemsExist Then
                Dim msg As String
                If clsBooking Is Nothing Then
                    msg = "No chargeable items exist on this Reservation."
                Else
                    msg = "No chargeable items exist on this Booking"
                End If
                MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Try
            End If

            Dim f As New frmNavigatorEditCharges(intReservationID, intBookingID, intCategoryID)
            f.ShowDialog(MdiParent)

            ' The whole tree is rebuilt only when the dialog reports changes.
            If f.DataChanged Then
                FillTree()
            End If

            f.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Resolves reservation, booking and category IDs the same way as EditCharges, but opens the
    ''' counts dialog with no check for chargeable items.
    ''' </summary>
    Private Sub EditCounts()
        Try
            Dim clsBooking As BookingNode = Nothing
            Dim intReservationID As Integer
            Dim intBookingID As Integer
            Dim intCategoryID As Integer
            Dim ChargeableItem As NavigatorNode
            Dim drwBooking As DataRow = gvData.GetFocusedDataRow
            ' With no selected grid rows the focused row is ignored and the tree selection decides
            ' the scope.
            If gvData.SelectedRowsCount = 0 Then drwBooking = Nothing
            If drwBooking IsNot Nothing AndAlso Not TypeOf treSelectedNode Is ServiceOrderNode Then
                If TypeOf treSelectedNode Is ReservationNode Then
                    ' The grid row's ID is used to find the matching booking node under
                    ' treChildGridNode.
                    clsBooking = FindBookingNode(treChildGridNode, CInt(drwBooking("ID")))
                Else
                    clsBooking = treSelectedNode
                End If
                intReservationID = clsBooking.ReservationID
                If Not clsBooking.Deleted Then
                    intBookingID = clsBooking.ID
                End If
            ElseIf TypeOf treNavigator.SelectedNode Is ReservationNode Then
                intReservationID = CType(treNavigator.SelectedNode, ReservationNode).ID
            ElseIf TypeOf treNavigator.SelectedNode Is BookingNode Then
                clsBooking = CType(treNavigator.SelectedNode, BookingNode)
                intReservationID = clsBooking.ReservationID
                ' A booking selected in the tree with a non-zero ParentCrossListBookingID leaves
                ' intBookingID at 0, so its counts are edited for the whole reservation.
                If Not clsBooking.Deleted AndAlso clsBooking.ParentCrossListBookingID = 0 Then
                    intBookingID = clsBooking.ID
                End If
            ElseIf TypeOf treNavigator.SelectedNode.Parent Is ReservationNode Then
                intReservationID = CType(treNavigator.SelectedNode.Parent, ReservationNode).ID
            Else
                If TypeOf treNavigator.SelectedNode Is ServiceOrderNode Then
                    intCategoryID = CType(treNavigator.SelectedNode, ServiceOrderNode).CategoryID
                End If
                ' Climbs to the owning booking. Each service order passed on the way sets
                ' intCategoryID, so the highest one below the booking wins.
                ChargeableItem = CType(treNavigator.SelectedNode.Parent, NavigatorNode)
                Do Until TypeOf ChargeableItem Is BookingNode
                    If TypeOf ChargeableItem Is ServiceOrderNode Then
                        intCategoryID = CType(ChargeableItem, ServiceOrderNode).CategoryID
                    End If
                    ChargeableItem = CType(ChargeableItem.Parent, NavigatorNode)
                Loop
                clsBooking = ChargeableItem
                intReservationID = clsBooking.ReservationID
                If Not clsBooking.Deleted Then
                    intBookingID = clsBooking.ID
                End If
            End If

            Dim f As New frmNavigatorEditCounts(intReservationID, intBookingID, intCategoryID)
            f.ShowDialog(MdiParent)

            If f.DataChanged Then
                FillTree()
                'Ssue 36038 - add alert for resource inventory conflicts on update of booking to conflicting time
                If TELLERASettings.CheckResourceInventory Then
                    ' After a change, resource inventory conflicts are checked across the whole
                    ' reservation, using the locally resolved reservation ID.
                    PrintResourceInventoryConflicts(Me, intReservationID, True)
                End If
            End If

            f.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
