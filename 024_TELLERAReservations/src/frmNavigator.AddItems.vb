' Adds new child records under the node selected in the reservation navigator tree: service orders
' with their detail lines, attachments, drawings, comments, reminders and user-defined fields. It
' also sends a reservation's bookings to Outlook as one appointment and copies the tools context
' menu into the common tools menu. Each add routine reads the form's treSelectedNode to choose the
' parent type and ID, builds a new business object, and shows its edit dialog modally over the MDI
' parent. When that dialog returns OK, the routine reselects the node, rebuilds its children and
' refreshes the matching list. Errors go to ErrorHandler, and routines that set a wait cursor
' restore it in Finally.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports System.Text
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class frmNavigator
    Inherits GenericForm


    ' Private variables

#Region "Treeview functions"

#Region "Edit Functions"

#Region "Add Service Order Detail"
    ''' <summary>
    ''' Adds a service order of the category whose description equals the clicked menu item's text,
    ''' under the selected booking. Catering, Guestroom, Setup, Labor and Other orders are saved at
    ''' once. Audio and Video orders are first edited in the service order dialog. Either path then
    ''' opens the resource picker or a loop of detail dialogs, and finally refreshes the tree or the
    ''' context menu.
    ''' </summary>
    Private Sub AddNewBookingDetail(ByVal mnuItem As MenuItem)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim strCurrentRowFilter As String

            Dim drvCategory As DataRowView
            Dim intCategoryID As Integer
            Dim intServiceOrderSequenceNumber As Integer
            Dim enmCategoryType As CategoryType
            Dim intServeTypeID As Integer
            Dim blnAllowNotesEdit As Boolean
            Dim intDefaultStateID As Integer
            Dim blnUseStates As Boolean
            Dim blnDone As Boolean
            Dim ndeBooking As BookingNode
            Dim ndeServiceOrder As ServiceOrderNode
            Dim sorServiceOrder As ServiceOrder

            Dim sodServiceOrderDetail As ServiceOrderDetail
            Dim frmServiceOrderDetail As frmServiceOrderDetailEdit

            Dim frmServiceOrderEdit As frmServiceOrderEdit
            Dim resPicker As frmResourcePicker

            ' Kept so the category view's filter can be put back once the order has been handled.
            strCurrentRowFilter = dvwCategories.RowFilter
            ' Single quotes are doubled for the DataView filter syntax, so a menu text of Chef's
            ' Table becomes the filter Description = 'Chef''s Table'.
            dvwCategories.RowFilter = "Description" & " = '" & _
                                      Replace(mnuItem.Text, "'", "''") & "'"
            ' Only the first matching category row is used if several share a description;
            ' indexing an empty view throws, and the Catch passes that to ErrorHandler.
            drvCategory = dvwCategories(0)
            If Not (drvCategory Is Nothing) Then
                intCategoryID = CInt(drvCategory("ID"))

                ' These columns supply the category's defaults for the new order and its details;
                ' a DBNull in any of them makes the conversion throw.
                enmCategoryType = GetCategoryType(CStr(drvCategory("ResourceCategoryTypeCode")))
                intServeTypeID = CInt(drvCategory("DefaultServeTypeID"))
                blnAllowNotesEdit = CType(drvCategory("AllowNotesEdit"), Boolean)
                blnUseStates = CType(drvCategory("UseStates"), Boolean)
                intDefaultStateID = CInt(drvCategory("DefaultStateID"))

                ' The caller must have a BookingNode selected; any other node type makes
                ' DirectCast throw.
                ndeBooking = DirectCast(treSelectedNode, BookingNode)
                sorServiceOrder = New ServiceOrder(ndeBooking.ID, intCategoryID, enmCategoryType, mnuItem.Text, intServeTypeID, blnUseStates, intDefaultStateID)
                ' Detail lines are numbered in steps of 100 from this start, so successive details
                ' get 100, 200, 300 and so on.
                intServiceOrderSequenceNumber = 100

                ' Category types not named in either Case add nothing, but the filter restore and
                ' tree refresh below still run.
                Select Case enmCategoryType
                    Case CategoryType.Catering, CategoryType.Guestroom, CategoryType.Setup, CategoryType.Labor, CategoryType.Other
                        ' If Save returns False, nothing else in this branch runs and no detail is
                        ' added.
                        If sorServiceOrder.Save() Then
                            If enmCategoryType = CategoryType.Setup OrElse enmCategoryType = CategoryType.Labor Then
                                ' Setup and Labor orders are reloaded by the ID Save assigned, so
                                ' the properties read below come from the stored record.
                                sorServiceOrder.Load(sorServiceOrder.ID)
                            End If

                            ' The count is raised and Refresh set before BuildChildNodes, so the
                            ' rebuild includes the new order and FindServiceOrderNode can locate
                            ' it by ID.
                            ndeBooking.ServiceOrderCount += 1
                            ndeBooking.Refresh = True
                            ndeBooking.BuildChildNodes()
                            ndeServiceOrder = FindServiceOrderNode(ndeBooking, sorServiceOrder.ID)
                            treNavigator.SelectedNode = ndeServiceOrder
                            ' Lets pending window messages, such as those from the selection
                            ' change, be handled before a modal dialog opens.
                            System.Windows.Forms.Application.DoEvents()
                            ' For Setup with the resource selector enabled, the picker replaces
                            ' the detail loop and uses the form's current intRatePlanID.
                            If enmCategoryType = CategoryType.Setup AndAlso TELLERASettings.UseResourceSelector Then
                                resPicker = New frmResourcePicker(Me, ndeServiceOrder, sorServiceOrder, intRatePlanID, ndeBooking.CommitsInventory, ndeBooking.RoomID)
                                resPicker.ShowDialog(Me.MdiParent)
                                treNavigator.Focus()
                                ' Conflicts are printed only when the picker asks for an inventory
                                ' check and the global setting also allows it.
                                If resPicker.CheckInventory AndAlso TELLERASettings.CheckResourceInventory Then
                                    PrintResourceInventoryConflicts(Me, Me.intReservationID, True)
                                End If
                                resPicker.Dispose()
                            Else
                                frmServiceOrderDetail = Nothing
                                ' Each pass creates one detail with the next sequence number and
                                ' shows its dialog. The loop ends when the dialog is cancelled,
                                ' when it was closed with ShiftKey set, or after one pass for
                                ' Other and Guestroom. blnDone starts False, so the body always
                                ' runs at least once.
                                Do Until blnDone
                                    sodServiceOrderDetail = New ServiceOrderDetail(sorServiceOrder.ID, intServiceOrderSequenceNumber, sorServiceOrder.CategoryID, sorServiceOrder.Category, sorServiceOrder.CategoryType, intRatePlanID, sorServiceOrder.DefaultTimeInUseMethod, sorServiceOrder.RoomID)
                                    ' Only this branch copies the order's Visitor onto the detail;
                                    ' the Audio/Video loop does not.
                                    sodServiceOrderDetail.ExternalAttendee = sorServiceOrder.Visitor
                                    sodServiceOrderDetail.ServiceOrderIsNew = True
                                    ' Default quantity: One gives 1, Setup gives the booking's
                                    ' setup count, Estimated gives the order's estimate, with 0
                                    ' replaced by 1. For example, a setup count of 0 gives 1 and
                                    ' 45 gives 45. Any other DefaultQuantityType leaves the value
                                    ' the constructor set.
                                    Select Case sorServiceOrder.DefaultQuantityType
                                        Case DefaultQuantityType.One
                                            sodServiceOrderDetail.Quantity = 1
                                        Case DefaultQuantityType.Setup
                                            If ndeBooking.SetupCount = 0 Then
                                                sodServiceOrderDetail.Quantity = 1
                                            Else
                                                sodServiceOrderDetail.Quantity = ndeBooking.SetupCount
                                            End If
                                        Case DefaultQuantityType.Estimated
                                            If sorServiceOrder.EstimatedCount = 0 Then
                                                sodServiceOrderDetail.Quantity = 1
                                            Else
                                                sodServiceOrderDetail.Quantity = sorServiceOrder.EstimatedCount
                                            End If
                                    End Select
                                    ' The previous pass's dialog is disposed before a new one
                                    ' replaces it; the last one is disposed after the loop.
                                    If Not frmServiceOrderDetail Is Nothing Then
                                        frmServiceOrderDetail.Dispose()
                                    End If
                                    frmServiceOrderDetail = New frmServiceOrderDetailEdit(sodServiceOrderDetail)
                                    ' Only Setup details get an inventory check, and only when the
                                    ' booking commits inventory and the order maintains it.
                                    If enmCategoryType = CategoryType.Setup Then
                                        frmServiceOrderDetail.CheckInventory = (ndeBooking.CommitsInventory AndAlso sorServiceOrder.MaintainInventory)
                                    End If
                                    ' Only Audio, Video and Setup details pass the category's
                                    ' notes-edit flag; other types keep the dialog's default.
                                    Select Case enmCategoryType
                                        Case CategoryType.Audio, CategoryType.Video, CategoryType.Setup
                                            frmServiceOrderDetail.AllowNotesEdit = blnAllowNotesEdit
                                    End Select
                                    ' On OK the order node is marked for refresh and its child
                                    ' list refilled, so each saved detail appears before the next
                                    ' dialog opens.
                                    If frmServiceOrderDetail.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                                        If frmServiceOrderDetail.SubItemsExist Then
                                            ndeServiceOrder.SelectionsExist = True
                                        End If
                                        ndeServiceOrder.Refresh = True
                                        Me.FillChildList(ndeServiceOrder)
                                        If frmServiceOrderDetail.ShiftKey Then
                                            blnDone = True
                                        End If
                                    Else
                                        blnDone = True
                                    End If
                                    ' Other and Guestroom orders get exactly one detail pass,
                                    ' whatever the dialog returned.
                                    If enmCategoryType = CategoryType.Other OrElse enmCategoryType = CategoryType.Guestroom Then
                                        blnDone = True
                                    End If
                                    ' The number advances even after a cancelled pass, but the
                                    ' loop ends then, so that number is never used.
                                    intServiceOrderSequenceNumber += 100
                                Loop
                                ' The loop ran at least once, so a dialog instance always exists
                                ' to dispose here.
                                frmServiceOrderDetail.Dispose()
                                frmServiceOrderDetail = Nothing
                                If Not ndeServiceOrder Is Nothing Then
                                    ndeServiceOrder.UpdateSequenceNumber()
                                End If
                            End If
                        End If
                    ' Audio and Video orders are not saved here. Only when the service order
                    ' dialog returns OK is the order reloaded by ID and added to the tree.
                    Case CategoryType.Audio, CategoryType.Video
                        ' The order's times come from either the booking or the event times,
                        ' depending on the setting; any other setting keeps the constructor's
                        ' times and count. Both named cases use the booking's setup count as the
                        ' estimate.
                        If TELLERASettings.DefaultServiceOrderTimesAndCount = DefaultSOTimeAndCount.Booking Then
                            sorServiceOrder.TimeStart = ndeBooking.TimeBookingStart
                            sorServiceOrder.TimeEnd = ndeBooking.TimeBookingEnd
                            sorServiceOrder.EstimatedCount = ndeBooking.SetupCount
                        ElseIf TELLERASettings.DefaultServiceOrderTimesAndCount = DefaultSOTimeAndCount.Event Then
                            sorServiceOrder.TimeStart = ndeBooking.TimeEventStart
                            sorServiceOrder.TimeEnd = ndeBooking.TimeEventEnd
                            sorServiceOrder.EstimatedCount = ndeBooking.SetupCount
                        End If
                        frmServiceOrderEdit = New frmServiceOrderEdit(sorServiceOrder)
                        If frmServiceOrderEdit.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                            sorServiceOrder.Load(sorServiceOrder.ID)
                            ndeBooking.ServiceOrderCount += 1
                            ndeBooking.Refresh = True
                            ndeBooking.BuildChildNodes()
                            ndeServiceOrder = FindServiceOrderNode(ndeBooking, sorServiceOrder.ID)
                            treNavigator.SelectedNode = ndeServiceOrder
                            If TELLERASettings.UseResourceSelector Then
                                ' The rate plan is read from the parent reservation node here and
                                ' stored in the form field that the picker and detail constructors
                                ' use.
                                intRatePlanID = (DirectCast(ndeBooking.Parent, ReservationNode).RatePlanID)
                                resPicker = New frmResourcePicker(Me, ndeServiceOrder, sorServiceOrder, intRatePlanID, ndeBooking.CommitsInventory, ndeBooking.RoomID)
                                resPicker.ShowDialog(Me.MdiParent)
                                treNavigator.Focus()
                                If resPicker.CheckInventory AndAlso TELLERASettings.CheckResourceInventory Then
                                    PrintResourceInventoryConflicts(Me, Me.intReservationID, True)
                                End If
                                resPicker.Dispose()
                            Else
                                ' Same detail loop as above, except that no single-pass rule
                                ' applies and no visitor is copied.
                                frmServiceOrderDetail = Nothing
                                Do Until blnDone
                                    sodServiceOrderDetail = New ServiceOrderDetail(sorServiceOrder.ID, intServiceOrderSequenceNumber, sorServiceOrder.CategoryID, sorServiceOrder.Category, sorServiceOrder.CategoryType, intRatePlanID, sorServiceOrder.DefaultTimeInUseMethod, sorServiceOrder.RoomID)
                                    sodServiceOrderDetail.ServiceOrderIsNew = True
                                    Select Case sorServiceOrder.DefaultQuantityType
                                        Case DefaultQuantityType.One
                                            sodServiceOrderDetail.Quantity = 1
                                        Case DefaultQuantityType.Setup
                                            If ndeBooking.SetupCount = 0 Then
                                                sodServiceOrderDetail.Quantity = 1
                                            Else
                                                sodServiceOrderDetail.Quantity = ndeBooking.SetupCount
                                            End If
                                        Case DefaultQuantityType.Estimated
                                            If sorServiceOrder.EstimatedCount = 0 Then
                                                sodServiceOrderDetail.Quantity = 1
                                            Else
                                                sodServiceOrderDetail.Quantity = sorServiceOrder.EstimatedCount
                                            End If
                                    End Select
                                    If Not frmServiceOrderDetail Is Nothing Then
                                        frmServiceOrderDetail.Dispose()
                                    End If
                                    frmServiceOrderDetail = New frmServiceOrderDetailEdit(sodServiceOrderDetail)
                                    ' Here the inventory check and notes-edit flag are set for
                                    ' every detail, not only for some category types.
                                    frmServiceOrderDetail.CheckInventory = (ndeBooking.CommitsInventory AndAlso sorServiceOrder.MaintainInventory)
                                    frmServiceOrderDetail.AllowNotesEdit = blnAllowNotesEdit
                                    If frmServiceOrderDetail.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                                        If frmServiceOrderDetail.SubItemsExist Then
                                            ndeServiceOrder.SelectionsExist = True
                                        End If
                                        ndeServiceOrder.Refresh = True
                                        Me.FillChildList(ndeServiceOrder)
                                        If frmServiceOrderDetail.ShiftKey Then
                                            blnDone = True
                                        End If
                                    Else
                                        blnDone = True
                                    End If
                                    ' Cancelling or closing with ShiftKey is the only way out of
                                    ' this loop.
                                    intServiceOrderSequenceNumber += 100
                                Loop
                                frmServiceOrderDetail.Dispose()
                                frmServiceOrderDetail = Nothing
                                If Not ndeServiceOrder Is Nothing Then
                                    ndeServiceOrder.UpdateSequenceNumber()
                                End If
                            End If
                        End If
                        ' The order dialog is disposed whether or not it returned OK.
                        frmServiceOrderEdit.Dispose()
                        frmServiceOrderEdit = Nothing
                End Select
                ' Restores the filter saved before the lookup, so other users of dvwCategories see
                ' their original rows.
                dvwCategories.RowFilter = strCurrentRowFilter
                ' While the reservation has no chargeable items, Audio, Video, Setup and Other
                ' additions rebuild the whole tree. Catering, Guestroom and Labor additions only
                ' reset the context menu for the selected node.
                If Not DirectCast(ndeBooking.Parent, ReservationNode).ChargeableItemsExist Then
                    Select Case enmCategoryType
                        Case CategoryType.Audio, CategoryType.Video, CategoryType.Setup, CategoryType.Other
                            FillTree()
                        Case Else
                            SetContextMenu(treSelectedNode)
                    End Select
                End If
                ' References are dropped; the order and detail objects are not used after this
                ' point.
                sorServiceOrder = Nothing
                sodServiceOrderDetail = Nothing
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Add Attachment"
    ''' <summary>
    ''' Creates an attachment for the selected reservation, booking or service order. If the node is
    ''' none of these, the parent type keeps its default enum value and the parent ID stays 0.
    ''' </summary>
    Private Sub AddNewAttachment()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim eParentType As ParentType
            Dim intParentID As Integer

            ' Three separate type checks; at most one can match, because each node has exactly one
            ' runtime type.
            If TypeOf treSelectedNode Is ReservationNode Then
                eParentType = ParentType.Reservation
                intParentID = CType(treSelectedNode, ReservationNode).ID
            End If
            If TypeOf treSelectedNode Is BookingNode Then
                eParentType = ParentType.Booking
                intParentID = CType(treSelectedNode, BookingNode).ID
            End If
            If TypeOf treSelectedNode Is ServiceOrderNode Then
                eParentType = ParentType.ServiceOrder
                intParentID = CType(treSelectedNode, ServiceOrderNode).ID
            End If

            Dim aAttachment As New Attachment(eParentType, intParentID)
            Dim frmAttachment As New frmAttachmentEdit(aAttachment)
            If frmAttachment.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                ' Reselecting the node before rebuilding keeps it as the tree's selection while
                ' the new attachment is added under it.
                treNavigator.SelectedNode = treSelectedNode
                treSelectedNode.BuildChildNodes()
                RefreshAttachments(treSelectedNode)
            End If
            ' The dialog is disposed whether or not it returned OK.
            frmAttachment.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Add drawing"
    ''' <summary>
    ''' Starts the user's configured drawing application as a separate process; a path that cannot
    ''' be started raises an exception that goes to ErrorHandler.
    ''' </summary>
    Private Sub CreateNewDrawing()
        Try
            System.Diagnostics.Process.Start(TELLERAUser.DefaultDrawingApplication)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Adds a room drawing to the selected booking; any other node type makes the cast throw, which
    ''' is passed to ErrorHandler.
    ''' </summary>
    Private Sub AddNewDrawing()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim eParentType As ParentType
            Dim intParentID As Integer

            eParentType = ParentType.Booking
            intParentID = CType(treSelectedNode, BookingNode).ID

            ' The drawing is always parented to a booking, as set just above.
            Dim drRoomDrawing As New RoomDrawing(eParentType, intParentID)
            Dim frmRoomDrawing As New frmRoomDrawingEdit(drRoomDrawing)
            If frmRoomDrawing.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                treNavigator.SelectedNode = treSelectedNode
                treSelectedNode.BuildChildNodes()
                RefreshDrawings(treSelectedNode)
            End If
            frmRoomDrawing.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Add Comment"
    ''' <summary>
    ''' Same parent selection as AddNewAttachment, then opens the comment editor. A node of any
    ''' other type leaves the default parent type and ID 0.
    ''' </summary>
    Private Sub AddNewComment()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim eParentType As ParentType
            Dim intParentID As Integer

            If TypeOf treSelectedNode Is ReservationNode Then
                eParentType = ParentType.Reservation
                intParentID = CType(treSelectedNode, ReservationNode).ID
            End If
            If TypeOf treSelectedNode Is BookingNode Then
                eParentType = ParentType.Booking
                intParentID = CType(treSelectedNode, BookingNode).ID
            End If
            If TypeOf treSelectedNode Is ServiceOrderNode Then
                eParentType = ParentType.ServiceOrder
                intParentID = CType(treSelectedNode, ServiceOrderNode).ID
            End If

            Dim cComment As New Comment(eParentType, intParentID)
            Dim frmComment As New frmCommentEdit(cComment)
            If frmComment.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                ' On OK the node's children are rebuilt and its comment list refreshed, the same
                ' way the attachment routine refreshes after its dialog.
                treNavigator.SelectedNode = treSelectedNode
                treSelectedNode.BuildChildNodes()
                RefreshComments(treSelectedNode)
            End If
            frmComment.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Add Reminder"
    ''' <summary>
    ''' Creates a reminder whose event date defaults from the selected node. A reservation uses its
    ''' FirstBooking. A booking uses its start time passed through DateOnly. A service order uses
    ''' the start of its parent booking, so that parent must be a BookingNode or the cast throws.
    ''' </summary>
    Private Sub AddNewReminder()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim eParentType As ParentType
            Dim intParentID As Integer
            Dim dtmEventDate As Date

            If TypeOf treSelectedNode Is ReservationNode Then
                eParentType = ParentType.Reservation
                intParentID = CType(treSelectedNode, ReservationNode).ID
                dtmEventDate = CType(treSelectedNode, ReservationNode).FirstBooking
            End If
            If TypeOf treSelectedNode Is BookingNode Then
                eParentType = ParentType.Booking
                intParentID = CType(treSelectedNode, BookingNode).ID
                dtmEventDate = DateOnly(CType(treSelectedNode, BookingNode).TimeBookingStart)
            End If
            If TypeOf treSelectedNode Is ServiceOrderNode Then
                eParentType = ParentType.ServiceOrder
                intParentID = CType(treSelectedNode, ServiceOrderNode).ID
                dtmEventDate = DateOnly(CType(treSelectedNode.Parent, BookingNode).TimeBookingStart)
            End If

            ' Event date is set after construction so the edit dialog opens with the default
            ' already filled in.
            Dim rReminder As New Reminder(eParentType, intParentID)
            rReminder.EventDate = dtmEventDate
            Dim frmReminder As New frmReminderEdit(rReminder, True)
            If frmReminder.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                treNavigator.SelectedNode = treSelectedNode
                treSelectedNode.BuildChildNodes()
                RefreshReminders(treSelectedNode)
                ' Returns input focus to the tree after the reminder list refresh.
                Me.SelectControl(treNavigator)
            End If
            frmReminder.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Add User Defined Field"
    ''' <summary>
    ''' Creates a user-defined field for the selected node. Reservations and bookings pass -9999 as
    ''' the category ID, while service orders pass their own CategoryID. If none match, parent ID,
    ''' type and category all stay at their defaults.
    ''' </summary>
    Private Sub AddNewUserDefinedField()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim intParentID As Integer
            Dim eParentType As ParentType
            Dim intCategoryID As Integer

            If TypeOf treSelectedNode Is ReservationNode Then
                intParentID = CType(treSelectedNode, ReservationNode).ID
                eParentType = ParentType.Reservation
                intCategoryID = -9999
            ElseIf TypeOf treSelectedNode Is BookingNode Then
                intParentID = CType(treSelectedNode, BookingNode).ID
                eParentType = ParentType.Booking
                intCategoryID = -9999
            ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then
                intParentID = CType(treSelectedNode, ServiceOrderNode).ID
                eParentType = ParentType.ServiceOrder
                intCategoryID = CType(treSelectedNode, ServiceOrderNode).CategoryID
            End If

            Dim usfField As New UserDefinedField(eParentType, intParentID, intCategoryID)
            Dim frmFieldEdit As New frmUserDefinedFieldEdit(usfField)
            ' On OK the node's children are rebuilt, its field list refreshed and focus returned
            ' to the tree.
            If frmFieldEdit.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                treNavigator.SelectedNode = treSelectedNode
                treSelectedNode.BuildChildNodes()
                RefreshUserDefinedFields(treSelectedNode)
                Me.SelectControl(treNavigator)
            End If
            frmFieldEdit.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Send to Outlook"
    ''' <summary>
    ''' Builds an Outlook appointment for the selected reservation from a stored procedure that
    ''' returns four tables in a fixed order. They are: bookings outside any pattern, the pattern
    ''' row, weekdays and exception dates. The body lists the reservation's bookings, and blnMeeting
    ''' marks the appointment as a meeting. The selected node must be a ReservationNode.
    ''' </summary>
    Private Sub AddReservationAppointment(ByVal blnMeeting As Boolean)
        Try
            Dim dsDatePattern As New DataSet("Dates")
            Dim dcoDataAccess As New DataAccessComponent
            Dim pcolParameters As SqlClient.SqlParameterCollection = dcoDataAccess.ParameterCollection()
            Dim outAppointment As New TELLERA.Outlook.Appointment
            Dim sbBody As New StringBuilder

            pcolParameters.Add("@ReservationID", SqlDbType.Int).Value = DirectCast(treSelectedNode, ReservationNode).ID
            pcolParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            ' The table indexes below rely on the procedure returning its result sets in this
            ' order.
            dsDatePattern = dcoDataAccess.RetrieveDataset("tellera_RES_GetOutlookDatePattern", pcolParameters)
            Dim tblNoRecurrencePattern As DataTable = dsDatePattern.Tables(0)
            ' Any row here means the bookings cannot be expressed as one pattern, so the export
            ' stops before anything is sent to Outlook.
            If tblNoRecurrencePattern.Rows.Count > 0 Then
                ' TELLERAException is passed as the inner exception, and ErrorHandler below
                ' receives it.
                Throw New Exception("Some Bookings do not fall into a pattern.", TELLERAException)
            End If

            Dim tblDates As DataTable = dsDatePattern.Tables(1)
            Dim tblWeekDays As DataTable = dsDatePattern.Tables(2)
            Dim tblExceptions As DataTable = dsDatePattern.Tables(3)


            ' Only the first pattern row is used. With no row, subject, times and recurrence stay
            ' unset, but the body is still built and CreateAppointment still runs.
            If tblDates.Rows.Count > 0 Then
                Dim drwDate As DataRow = tblDates.Rows(0)

                outAppointment.Subject = CStr(drwDate("EventName"))
                outAppointment.Location = CStr(drwDate("Location"))
                outAppointment.StartDateTime = CDate(drwDate("Start"))
                outAppointment.EndDateTime = CDate(drwDate("End"))

                ' Recurrence is set up only when the first occurrence's end differs from the
                ' pattern end date. If the pattern is NoRecurrence and there are more than 10
                ' exception dates, the export stops instead: 11 exceptions throw, while 10
                ' continue.
                If Not drwDate("End") = drwDate("PatternEndDate") Then
                    If CType(drwDate("Recurrence"), TELLERA.Outlook.Appointment.RecurrenceType) = TELLERA.Outlook.Appointment.RecurrenceType.NoRecurrence AndAlso tblExceptions.Rows.Count > 10 Then
                        Throw New Exception("Some Bookings do not fall into a pattern.", TELLERAException)
                    End If
                    outAppointment.PatternEndDate = CDate(drwDate("PatternEndDate"))
                    outAppointment.RecurrencePattern = CType(drwDate("Recurrence"), TELLERA.Outlook.Appointment.RecurrenceType)
                    outAppointment.Interval = CInt(drwDate("Interval"))
                    outAppointment.UseRecurrence = True
                    ' Monthly patterns also need a day of month, and YearlyCalendar patterns need
                    ' a weekday and week number; the others use only interval and weekdays.
                    Select Case outAppointment.RecurrencePattern
                        Case TELLERA.Outlook.Appointment.RecurrenceType.Monthly
                            outAppointment.MonthDay = CInt(drwDate("MonthDay"))
                        Case TELLERA.Outlook.Appointment.RecurrenceType.YearlyCalendar
                            outAppointment.MonthWeekday = CInt(drwDate("MonthWeekday"))
                            outAppointment.MonthNthWeek = CInt(drwDate("NthWeek"))
                    End Select

                End If

                If blnMeeting Then
                    outAppointment.Meeting = True
                End If

                ' Weekday rows holding 0 are skipped, so only non-zero weekday values reach the
                ' appointment.
                For Each drwWeekDay As DataRow In tblWeekDays.Rows
                    If Not drwWeekDay("WeekDay") = 0 Then
                        outAppointment.WeekDays.Add(drwWeekDay("WeekDay"))
                    End If
                Next

                ' Each exception row adds one date on which the recurring appointment is excluded.
                For Each drwException As DataRow In tblExceptions.Rows
                    outAppointment.ExceptionDates.Add(drwException("Exception"))
                Next
            End If

            ' Filters the booking view to status type -14 rows that are not deleted while the body
            ' is built; the original filter is restored after the loop.
            Dim dvwBookings As DataView = DirectCast(treSelectedNode, ReservationNode).GetBookings
            Dim strRowFilter As String = dvwBookings.RowFilter
            dvwBookings.RowFilter = "StatusTypeID = -14 AND Deleted = 0"

            For Each drvBooking As DataRowView In DirectCast(treSelectedNode, ReservationNode).GetBookings
                ' Each booking becomes one tab-separated line: date with weekday, event start,
                ' event end, event name, room and status, ending in CRLF. The formats come from
                ' the current user's settings.
                sbBody.Append(Format(drvBooking("Date"), TELLERAUser.FormatDateShortPlusDay) & vbTab & _
                        Format(drvBooking("TimeEventStart"), TELLERAUser.FormatTime) & vbTab & _
                        Format(drvBooking("TimeEventEnd"), TELLERAUser.FormatTime) & vbTab & _
                        drvBooking("Event") & vbTab & _
                        drvBooking("Room") & vbTab & _
                        drvBooking("Status") & vbCrLf)
            Next

            ' Restores the view's filter so the reservation node's bookings list is left as it
            ' was.
            dvwBookings.RowFilter = strRowFilter
            ' Disposal happens only on success; if an exception is thrown earlier, these objects
            ' are left for the garbage collector.
            dsDatePattern.Dispose()
            tblDates.Dispose()
            tblNoRecurrencePattern.Dispose()
            tblWeekDays.Dispose()
            tblExceptions.Dispose()
            outAppointment.Body = sbBody.ToString
            ' Called last, after every property including the body has been set.
            outAppointment.CreateAppointment()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#End Region

#Region "Buttons"

#Region "Tools"
    ''' <summary>
    ''' Rebuilds the common tools menu from the tools context menu, copying only visible items.
    ''' Clearing first means repeated calls do not add duplicates.
    ''' </summary>
    Private Sub BuildToolsMenu()
        mnuCommonTools.MenuItems.Clear()

        For Each mnuToolsItem As MenuItem In ctxTools.MenuItems
            If mnuToolsItem.Visible Then
                ' A clone is added because a MenuItem can belong to only one menu; adding the
                ' original would remove it from ctxTools.
                Dim newMenu As MenuItem = mnuToolsItem.CloneMenu
                mnuCommonTools.MenuItems.Add(newMenu)
            End If

        Next

    End Sub
#End Region

#End Region

#End Region

End Class
