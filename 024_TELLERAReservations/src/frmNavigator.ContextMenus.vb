' Builds the right-click menus for the navigator tree's reservation, booking, service order and
' service order detail nodes. In the same pass it enables or disables the matching toolbar
' buttons. Each method empties its target menu and refills it with CloneMenu copies of template
' items held on the form. Each item is gated by the user's SecurityAccess rights, DateIsLocked on
' the owning booking's start date, lock settings, and node flags such as Invoiced, RoomAccess,
' StatusAccess and ParentCrossListBookingID. A Boolean flag records whether a group has already
' been added, so a splitter is placed only between groups and never first. The methods share form
' state: treSelectedNode, the copy buffer (intCopyType, aintCopy), aintReservations, and the
' ctxTreeCommon and ctxCommonNew item lists that are appended or filtered into each menu.
Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataObject
Imports TELLERA.Common.Files
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports TELLERA.Common.LocalData
Imports ActiveReports.Export.Pdf
Imports TELLERA.Kernel.Reports.ReportHelper
Imports TELLERA.Kernel.Functions
Imports TELLERA.Kernel.Reports
Imports TELLERA.Kernel.Functions.StringHelper
Imports TELLERA.Kernel.Queries
Imports TELLERA.Kernel.Utility.VB.VisualBasic
Imports TELLERA.Kernel.Utility
Imports TELLERA.Kernel.Reports.ReportObjects
Imports TELLERA.Kernel.Collections
Imports TELLERA.Kernel.Context
Imports TELLERA.Kernel.Data
Imports TELLERA.Kernel.CustomExceptions
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class frmNavigator
    Inherits GenericForm

    ''' <summary>
    ''' Rebuilds ctxReservation for the selected reservation and sets the toolbar buttons.
    ''' treSelectedNode must be a ReservationNode, because the DirectCast calls throw
    ''' InvalidCastException for any other node type. Menu order is Edit, New, Tools, Confirmation,
    ''' Reminders, the common tree items, the Outlook items and then Remove From List.
    ''' </summary>
    Private Sub SetContextMenuReservation()

        'Be sure to clear the Reservation menu each time.
        Me.ctxReservation.MenuItems.Clear()

        'Set the Print Confirmation buttons
        If DirectCast(treSelectedNode, ReservationNode).BookingCount = 0 Then
            ' With no bookings there is nothing to confirm, so the print button and both
            ' confirmation items are disabled whatever the user's rights.
            btnPrint.Enabled = False
            mnuReservationConfirmation.Enabled = False
            mnuConfirmation.Enabled = False
        Else
            ' Confirmation is allowed for administrators, for users with ExtendedInformation
            ' access, or when DepartmentIsValid; the print button and mnuConfirmation copy this
            ' result.
            mnuReservationConfirmation.Enabled = (TELLERAUser.Type = UserType.Administrator OrElse _
                TELLERAUser.SecurityAccess(SecurityProcess.ExtendedInformation) OrElse _
                TELLERAUser.DepartmentIsValid)
            btnPrint.Enabled = mnuReservationConfirmation.Enabled
            mnuConfirmation.Enabled = mnuReservationConfirmation.Enabled

        End If
        ' Depends only on the UpdateStatus right and ignores the booking count and the lock checks
        ' that follow.
        btnUpdateStatus.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.UpdateStatus)

        'Many of the security options are available to the user via the Booking Detail.  They should not be available
        'here unless they are a managing user.
        Dim blnSeparatorFlag As Boolean

        ' Without the WebReservations right, the Else branch at the end disables edit, properties
        ' edit and pricing, and no Edit item is added.
        If TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) Then

            ' Edit is offered if the first booking is later than GetNowOffset(), if
            ' LockOccurringReservation is off, or if the user is an administrator. For example, a
            ' reservation that started yesterday, with the lock setting on and a non-administrator
            ' user, falls through to the Else branch.
            If DirectCast(treSelectedNode, ReservationNode).FirstBooking > GetNowOffset() OrElse _
                TELLERASettings.LockOccurringReservation = False OrElse TELLERAUser.Type = UserType.Administrator Then

                'Edit
                Me.ctxReservation.MenuItems.Add(mnuCommonEdit.CloneMenu)
                ' Records that a group exists, so the New group below is preceded by a splitter.
                blnSeparatorFlag = True

                'Set the Top Toolbar as well
                btnEdit.Enabled = False
                ' Both buttons start disabled, and the loop turns them on if any single child
                ' booking qualifies.
                btnPropertiesEdit.Enabled = False

                ' Becomes True as soon as any child is a BookingNode; children of other node types
                ' are skipped by the checks below.
                Dim bkgManaging As Boolean

                'Check all the bookings to see if the user can edit any.  If they 
                'can, be sure to show that option on the toolbar
                For Each treBooking As NavigatorNode In treSelectedNode.Nodes

                    'Check if there are any nodes at all
                    If TypeOf treBooking Is BookingNode Then bkgManaging = True

                    If TypeOf treBooking Is BookingNode Then

                        ' The booking's own start date must be unlocked, and the user needs
                        ' UpdateStatus or BookingDeskAccess.
                        If DateIsLocked(DirectCast(treBooking, BookingNode).StartDate) = False Then
                            If TELLERAUser.SecurityAccess(SecurityProcess.UpdateStatus) OrElse _
                            TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) Then
                                ' The booking must not be invoiced, the user needs room and status
                                ' access, and the booking must not belong to a cross-listed parent
                                ' (ParentCrossListBookingID of 0).
                                If DirectCast(treBooking, BookingNode).Invoiced = False _
                                AndAlso DirectCast(treBooking, BookingNode).RoomAccess _
                                AndAlso DirectCast(treBooking, BookingNode).StatusAccess _
                                AndAlso DirectCast(treBooking, BookingNode).ParentCrossListBookingID = 0 Then
                                    btnEdit.Enabled = True
                                    btnPropertiesEdit.Enabled = True
                                End If
                            End If
                        End If
                    End If
                Next

                'Be sure to disable the edit when there are no managing bookings
                If bkgManaging = False Then
                    ' A reservation with no booking children can be edited from the toolbar only
                    ' by an administrator.
                    btnEdit.Enabled = (TELLERAUser.Type = UserType.Administrator)
                    btnPropertiesEdit.Enabled = (TELLERAUser.Type = UserType.Administrator)
                End If

                ' Inside the editable branch, pricing depends only on the
                ' ModifyBookingDetailItemPricing right.
                btnUpdatePricing.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetailItemPricing])

            Else

                btnEdit.Enabled = False
                btnPropertiesEdit.Enabled = False
                btnUpdatePricing.Enabled = False

            End If

        Else

            btnEdit.Enabled = False
            btnPropertiesEdit.Enabled = False
            btnUpdatePricing.Enabled = False

        End If

        ' The billing reference and PO allocation buttons follow the final state of btnEdit, so
        ' these lines must come after every branch that sets it.
        btnBillingReferenceAllocationEdit.Enabled = btnEdit.Enabled
        btnBRAReset.Enabled = btnEdit.Enabled
        btnPONumberAllocationEdit.Enabled = btnEdit.Enabled
        btnPOAReset.Enabled = btnEdit.Enabled

        'Get Reservation New
        SetNewMenu(mnuReservationNew)

        ' New is shown for users with Inquiries or WebReservations access, and it gets a leading
        ' splitter only if Edit was added.
        If (TELLERAUser.SecurityAccess(SecurityProcess.Inquiries) OrElse TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations])) Then
            If blnSeparatorFlag Then Me.ctxReservation.MenuItems.Add(mnuReservationSplitter.CloneMenu)
            Me.ctxReservation.MenuItems.Add(mnuReservationNew.CloneMenu)
            blnSeparatorFlag = True
        End If

        'Separator
        If blnSeparatorFlag Then Me.ctxReservation.MenuItems.Add(mnuReservationSplitter.CloneMenu)

        'Tools
        Me.ctxReservation.MenuItems.Add(mnuCommonTools.CloneMenu)
        ' Tools is always added, so from here on the flag is True and each later splitter check
        ' passes.
        blnSeparatorFlag = True
        'Now Add the Confirmation in the Context Menu
        'Separator
        If blnSeparatorFlag Then Me.ctxReservation.MenuItems.Add(mnuReservationSplitter.CloneMenu)
        'Print Confirmation
        Me.ctxReservation.MenuItems.Add(mnuReservationConfirmation.CloneMenu)
        ' The confirmation item is added even when it was disabled for a reservation with zero
        ' bookings, so it then appears greyed out.
        blnSeparatorFlag = True

        'Separator
        If blnSeparatorFlag Then Me.ctxReservation.MenuItems.Add(mnuReservationSplitter.CloneMenu)

        'Reminders / Comments
        If TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso _
            TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders]) Then
            ' Reminders and comments need both the WebReservations and the AccessReminders rights.
            Me.ctxReservation.MenuItems.Add(mnuReservationAddRemindersComments.CloneMenu)
        End If

        Dim mnuContext As MenuItem
        ' The shared tree items are copied into every rebuild, so the templates in ctxTreeCommon
        ' stay untouched.
        For Each mnuContext In Me.ctxTreeCommon.MenuItems
            Me.ctxReservation.MenuItems.Add(mnuContext.CloneMenu)
        Next

        'Booking information must be available in Outlook but only if an Outlook version is set and adding to the personal calendar is allowed
        If Not TELLERASettings.OutlookVersion = ApplicationName.None AndAlso _
            TELLERASettings.AllowAddToPersonalCalendar AndAlso _
            (DirectCast(treSelectedNode, ReservationNode)).BookingCount > 0 Then
            ' The Outlook group needs an Outlook version, AllowAddToPersonalCalendar and at least
            ' one booking, and it always opens with its own splitter.
            Me.ctxReservation.MenuItems.Add(mnuReservationSplitter.CloneMenu)
            Me.ctxReservation.MenuItems.Add(mnuReservationAddToCalendar.CloneMenu)
            Me.ctxReservation.MenuItems.Add(mnuReservationSendInvitation.CloneMenu)
        End If

        ' Remove From List appears only while more than one reservation is listed, so the last
        ' remaining one cannot be removed.
        If Me.aintReservations.Count > 1 Then Me.ctxReservation.MenuItems.Add(mnuReservationRemoveFromList.CloneMenu)

    End Sub

    ''' <summary>
    ''' Rebuilds the mnuBookingNew submenu and then ctxBooking for a booking node, setting the edit
    ''' and print buttons along the way. A deleted booking gets disabled buttons, an empty menu and
    ''' a hidden drawing item, and the method returns early.
    ''' </summary>
    Private Sub SetContextMenuBooking(ByVal treNode As BookingNode)

        'Be sure to remove all the New options each time.
        Me.mnuBookingNew.MenuItems.Clear()
        ' Left visible while the New submenu is built and cloned into ctxBooking, then hidden
        ' again after the New group is placed.
        Me.mnuNewDrawing.Visible = True

        If treNode.Deleted Then
            btnEdit.Enabled = False
            btnPrint.Enabled = False
            btnPropertiesEdit.Enabled = False
            btnPropertiesPrint.Enabled = False
            Me.ctxBooking.MenuItems.Clear()
            Me.mnuNewDrawing.Visible = False
            Exit Sub
        End If

        'Set the toggle to add this line on the first occasion (Ugly but it works.)
        Dim blnStart As Boolean

        'Add all the new room categories
        If treNode IsNot Nothing Then

            ' Room categories are offered when the booking's date is unlocked, or when
            ' CascadeBookingLock is off, which ignores the lock.
            If ((DateIsLocked(treNode.StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False)) Then
                ' Also requires the ReservationsMultiDetail right, room access, and a booking that
                ' is not a cross-list child.
                If TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso _
                treNode.ParentCrossListBookingID = 0 AndAlso
                treNode.RoomAccess Then
                    'Add allowed room categories to the list of new rooms it's possible to add.
                    Dim aintBkgCategories As New ArrayList
                    'Get the list of categories at the Room level.
                    Dim dvwLocalCategories As DataView = Categories(CategoryParentType.Room, treNode.BuildingID)
                    'Only get historical information if it is required, assigned or it's already selected.
                    dvwLocalCategories.RowFilter = "Selected <> 0"
                    ' Collects into aintBkgCategories the IDs of the room-level categories marked
                    ' Selected for the booking's building.
                    Dim drvRoomCategory As DataRowView
                    For Each drvRoomCategory In dvwLocalCategories
                        aintBkgCategories.Add(drvRoomCategory.Item("ID"))
                    Next
                    ' A category from the form's dvwCategories is added only if three checks pass:
                    ' it is in the building list, it is not already on the booking, and it is in
                    ' CategoriesAvailable. For example, building IDs {3,5}, existing {5} and
                    ' available {3,7} yield only category 3.
                    For Each drvRoomCategory In Me.dvwCategories

                        'Be sure it is in the list.
                        If Not aintBkgCategories.Contains(drvRoomCategory("ID")) Then Continue For
                        'Be sure it is not already set to the room category.
                        If treNode.ExistingCategories.Contains(drvRoomCategory("ID")) Then Continue For
                        'Be sure it is available for selection.
                        If treNode.CategoriesAvailable.Contains(drvRoomCategory("ID")) = False Then Continue For

                        'If all the checks pass, add it to the list.
                        Dim mnuCategory As New MenuItem(CStr(drvRoomCategory("Description")))
                        ' These items are created new rather than cloned, so the click handler is
                        ' attached here; the Clear at the top of the method discards them on the
                        ' next rebuild.
                        AddHandler mnuCategory.Click, AddressOf Me.mnuBookingDetailSpecific_Click
                        Me.mnuBookingNew.MenuItems.Add(mnuCategory)

                    Next

                End If
            End If

            'Separator
            If dvwCategories.Count <> 0 Then
                ' VB evaluates AndAlso before OrElse, so CascadeBookingLock being off is enough on
                ' its own to add the splitter. Otherwise the splitter needs an unlocked date, room
                ' and status access, and BookingDeskAccess.
                If ((TELLERASettings.CascadeBookingLock = False) OrElse _
                (DateIsLocked(treNode.StartDate) = False) AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess AndAlso _
                 TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess)) Then
                    Me.mnuBookingNew.MenuItems.Add(Me.mnuBookingNewSplitter.CloneMenu)
                End If
            End If

            Dim mnuContext As MenuItem

            For Each mnuContext In Me.ctxCommonNew.MenuItems
                ' The reminder item also needs AccessReminders. Every other common New item needs
                ' only an unlocked date, BookingDeskAccess, and room and status access.
                If mnuContext Is Me.mnuNewReminder AndAlso (DateIsLocked(treNode.StartDate) = False) AndAlso _
                TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders]) AndAlso _
                treNode.RoomAccess AndAlso treNode.StatusAccess Then
                    Me.mnuBookingNew.MenuItems.Add(mnuContext.CloneMenu)
                ElseIf mnuContext IsNot Me.mnuNewReminder AndAlso (DateIsLocked(treNode.StartDate) = False) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess Then
                    Me.mnuBookingNew.MenuItems.Add(mnuContext.CloneMenu)
                End If
            Next

            If DateIsLocked(treNode.StartDate) = False AndAlso TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess Then
                ' The user-defined field item uses the same conditions as the non-reminder common
                ' items.
                Me.mnuBookingNew.MenuItems.Add(Me.mnuBookingNewUDF.CloneMenu)
            End If


        End If

        'Add all the Edit stuff
        Me.ctxBooking.MenuItems.Clear()
        'Need to be sure to set the buttons correctly.
        If DateIsLocked(treNode.StartDate) = False AndAlso _
        (TELLERAUser.SecurityAccess(SecurityProcess.UpdateStatus) OrElse _
        TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess)) Then
            ' Edit, and the Outlook appointment and invitation items, need a booking that is not
            ' invoiced, is accessible, and is not a cross-list child. The same conditions turn on
            ' the edit buttons.
            If treNode.Invoiced = False AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess AndAlso treNode.ParentCrossListBookingID = 0 Then
                Me.ctxBooking.MenuItems.Add(mnuCommonEdit.CloneMenu)
                If Not TELLERASettings.OutlookVersion = ApplicationName.None AndAlso TELLERASettings.AllowAddToPersonalCalendar Then
                    Me.ctxBooking.MenuItems.Add(Me.mnuAddAppointment.CloneMenu)
                    Me.ctxBooking.MenuItems.Add(Me.mnuSendInvitation.CloneMenu)
                End If
                ' Marks the edit group as added, so the next group gets a leading splitter.
                blnStart = True
                btnEdit.Enabled = True
                btnPropertiesEdit.Enabled = True
            Else
                btnEdit.Enabled = False
                btnPropertiesEdit.Enabled = False
            End If
        Else
            btnEdit.Enabled = False
            btnPropertiesEdit.Enabled = False
        End If

        If DateIsLocked(treNode.StartDate) = False AndAlso treNode.ParentCrossListBookingID = 0 Then
            If (TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) OrElse (TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess)) Then

                ' The Boolean returned by SetNewMenu decides whether the New submenu is added at
                ' all, and whether a splitter goes before it.
                Dim blnSeparate As Boolean = Me.SetNewMenu(Me.mnuBookingNew)

                If blnStart Then
                    If blnSeparate Then Me.ctxBooking.MenuItems.Add(Me.mnuBookingSplitter.CloneMenu)
                End If
                If blnSeparate Then
                    Me.ctxBooking.MenuItems.Add(Me.mnuBookingNew.CloneMenu)
                    blnStart = True
                End If

            End If

        End If

        'Separator
        Me.mnuNewDrawing.Visible = False

        ' Delete needs an unlocked date, UpdateStatus, no invoice, room and status access, no
        ' cross-list parent, a Definite status and no booking deposit.
        If DateIsLocked(treNode.StartDate) = False AndAlso TELLERAUser.SecurityAccess(SecurityProcess.UpdateStatus) AndAlso treNode.Invoiced = False AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess AndAlso treNode.ParentCrossListBookingID = 0 AndAlso treNode.StatusType = BookingStatusType.Definite AndAlso Not treNode.BookingDepositExists Then
            If blnStart Then Me.ctxBooking.MenuItems.Add(Me.mnuBookingSplitter.CloneMenu)
            Me.ctxBooking.MenuItems.Add(Me.mnuCommonDelete.CloneMenu)
            blnStart = True
        End If

        ' Paste appears only while the copy buffer holds bookings (intCopyType is Bookings and
        ' aintCopy is non-empty), and never on a cross-list child; no date lock is checked here.
        If intCopyType = CopyType.Bookings AndAlso aintCopy.Count > 0 AndAlso treNode.ParentCrossListBookingID = 0 Then
            If blnStart Then Me.ctxBooking.MenuItems.Add(Me.mnuBookingSplitter.CloneMenu)
            Me.ctxBooking.MenuItems.Add(Me.mnuCommonPaste.CloneMenu)
            blnStart = True
        End If

        ' Tools is always added, so the splitter before the confirmation items is always present.
        If blnStart Then Me.ctxBooking.MenuItems.Add(Me.mnuBookingSplitter.CloneMenu)

        Me.ctxBooking.MenuItems.Add(Me.mnuCommonTools.CloneMenu)
        blnStart = True

        If blnStart Then Me.ctxBooking.MenuItems.Add(Me.mnuBookingSplitter.CloneMenu)
        ' Print confirmation and the banquet event order are offered for every booking that is not
        ' deleted.
        Me.ctxBooking.MenuItems.Add(Me.mnuBookingPrintConfirmation.CloneMenu)
        Me.ctxBooking.MenuItems.Add(Me.mnuBookingBanquetEventOrder.CloneMenu)

        'Reminders / Comments
        If treNode.Deleted = False AndAlso DateIsLocked(treNode.StartDate) = False AndAlso _
        TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) AndAlso _
        TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders]) AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess AndAlso treNode.ParentCrossListBookingID = 0 Then
            Me.ctxBooking.MenuItems.Add(Me.mnuBookingAddRemindersComments.CloneMenu)
        End If

        'Check for explode combination.
        If treNode.ComboRoom Then
            ' Exploding a combined room uses the same conditions as Edit, and is offered only when
            ' ComboRoom is set.
            If DateIsLocked(treNode.StartDate) = False Then
                If TELLERAUser.SecurityAccess(SecurityProcess.UpdateStatus) OrElse TELLERAUser.SecurityAccess(SecurityProcess.BookingDeskAccess) Then
                    If treNode.Invoiced = False AndAlso treNode.RoomAccess AndAlso treNode.StatusAccess AndAlso treNode.ParentCrossListBookingID = 0 Then
                        Me.ctxBooking.MenuItems.Add(Me.mnuBookingExplodeCombination.CloneMenu)
                    End If
                End If
            End If
        End If

        'Finally, Add Go to Online Booking
        If treNode.Deleted = False AndAlso TELLERAUser.SecurityAccess(SecurityProcess.OnlineReservationAccess) Then
            ' The item itself is added rather than a clone; the Clear before the Edit group
            ' removes it again on each rebuild.
            Me.ctxBooking.MenuItems.Add(Me.mnuBookingGoToBook)
        End If

        'Set blnStart
        blnStart = True

        ' Tests the selected tree node's children rather than treNode. Because blnStart was just
        ' forced to True, a splitter always precedes the shared tree items.
        If Me.treSelectedNode.Nodes.Count > 0 Then
            If blnStart Then Me.ctxBooking.MenuItems.Add(Me.mnuBookingSplitter.CloneMenu)

            Dim mnuContext As MenuItem

            For Each mnuContext In Me.ctxTreeCommon.MenuItems
                Me.ctxBooking.MenuItems.Add(mnuContext.CloneMenu)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds and returns a new ContextMenu for a service order detail, or Nothing for a deleted
    ''' node. treNode.Parent must be a ServiceOrderNode and its parent a BookingNode, because the
    ''' DirectCast calls throw otherwise.
    ''' </summary>
    Private Function SetContextMenuServiceOrderDetails(ByVal treNode As ServiceOrderDetailNode) As ContextMenu

        Dim ctxServiceOrderDetail As New ContextMenu

        ' A deleted detail gets no menu, and all three edit buttons are disabled.
        If treNode.Deleted Then
            btnEdit.Enabled = False
            btnPropertiesEdit.Enabled = False
            btnSelectionsEdit.Enabled = False
            Return Nothing
        End If

        Dim blnSeparator As Boolean

        'Edit
        If ((DateIsLocked(DirectCast(treNode.Parent.Parent, BookingNode).StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False)) Then
            ' Editing needs the ReservationsMultiDetail right, CategoryAccess on the parent
            ' service order, and a detail that is not invoiced. The selections edit button follows
            ' the same result.
            If TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso DirectCast(treNode.Parent, ServiceOrderNode).CategoryAccess AndAlso treNode.Invoiced = False Then
                ctxServiceOrderDetail.MenuItems.Add(Me.mnuCommonEdit.CloneMenu)
                blnSeparator = True
                Me.btnEdit.Enabled = True
                Me.btnPropertiesEdit.Enabled = True
                Me.btnSelectionsEdit.Enabled = True
            Else
                Me.btnEdit.Enabled = False
                Me.btnPropertiesEdit.Enabled = False
                Me.btnSelectionsEdit.Enabled = False
            End If
        Else
            Me.btnEdit.Enabled = False
            Me.btnPropertiesEdit.Enabled = False
            Me.btnSelectionsEdit.Enabled = False
        End If


        'Delete (yes it's possible)
        'Copy (yes it's possible)
        If ((DateIsLocked(DirectCast(treNode.Parent.Parent, BookingNode).StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False)) Then
            ' Delete and Copy use exactly the conditions of Edit, so they appear together with it,
            ' separated from it by a splitter.
            If TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso DirectCast(treNode.Parent, ServiceOrderNode).CategoryAccess AndAlso treNode.Invoiced = False Then

                If blnSeparator Then ctxServiceOrderDetail.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
                ctxServiceOrderDetail.MenuItems.Add(Me.mnuCommonDelete.CloneMenu)
                ctxServiceOrderDetail.MenuItems.Add(Me.mnuCommonCopy.CloneMenu)
                blnSeparator = True

            End If
        End If

        'Separator line before tools
        If blnSeparator Then ctxServiceOrderDetail.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
        ' Tools is always added.
        ctxServiceOrderDetail.MenuItems.Add(Me.mnuCommonTools.CloneMenu)
        blnSeparator = True

        Dim mnuContext As MenuItem

        ' As in the other menus, the shared tree items depend on the selected node having
        ' children, and are always preceded by a splitter.
        If Me.treSelectedNode.Nodes.Count > 0 Then
            If blnSeparator Then ctxServiceOrderDetail.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
            For Each mnuContext In Me.ctxTreeCommon.MenuItems
                ctxServiceOrderDetail.MenuItems.Add(mnuContext.CloneMenu)
            Next
        End If

        If ctxServiceOrderDetail.MenuItems.Count = 0 Then Return Nothing Else Return ctxServiceOrderDetail

    End Function

    ''' <summary>
    ''' Rebuilds ctxServiceOrder and the mnuServiceOrderNew submenu for a service order node, and
    ''' sets the edit and properties buttons. The booking lock and access checks are read from the
    ''' parent BookingNode, so treNode.Parent must be one.
    ''' </summary>
    Private Sub SetContextMenuServiceOrders(ByVal treNode As ServiceOrderNode)

        'Be sure to remove all the New options each time.
        Me.ctxServiceOrder.MenuItems.Clear()
        'Set the toggle to add this line on the first occasion (Ugly but it works.)
        Dim blnStart As Boolean

        ' The menu was already cleared above, so a deleted order is left with an empty menu and
        ' disabled buttons.
        If treNode.Deleted Then
            btnEdit.Enabled = False
            btnPrint.Enabled = False
            btnPropertiesEdit.Enabled = False
            btnPropertiesPrint.Enabled = False
            Exit Sub
        End If

        Dim blnManaging As Boolean
        Dim blnPrint As Boolean

        ' Only housekeeping, special event and subcontractor orders can be edited and printed;
        ' every other category is not managed here.
        Select Case treNode.CategoryType
            Case CategoryType.Housekeeping, CategoryType.SpecialEvent, CategoryType.Subcontractor
                ' Managing needs an unlocked parent booking date (or CascadeBookingLock off),
                ' ReservationsMultiDetail, CategoryAccess, no invoice, and room access on the
                ' parent booking.
                If ((DateIsLocked(DirectCast((treNode.Parent), BookingNode).StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False)) _
                AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso treNode.CategoryAccess AndAlso treNode.Invoiced = False _
                AndAlso DirectCast(treNode.Parent, BookingNode).RoomAccess _
                AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) Then
                    If treNode.CategoryType = CategoryType.SpecialEvent Then
                        ' Special events also need the FoodAndBeverage license key to be editable,
                        ' though they remain printable without it.
                        blnManaging = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.FoodAndBeverage)
                    Else
                        blnManaging = True
                    End If
                Else
                    blnManaging = False
                End If
                blnPrint = True
            Case Else
                blnManaging = False
                blnPrint = treNode.CategoryType = CategoryType.SpecialEvent
        End Select

        If blnManaging = True Then
            Me.ctxServiceOrder.MenuItems.Add(Me.mnuCommonEdit.CloneMenu)
            blnStart = True
            btnEdit.Enabled = True
            btnPropertiesEdit.Enabled = True
        Else
            btnEdit.Enabled = False
            btnPropertiesEdit.Enabled = False
        End If
        ' Properties print follows the category result even when editing is refused.
        btnPropertiesPrint.Enabled = blnPrint

        ' The template submenu is emptied and refilled, and then a copy of it is added to the
        ' context menu.
        Me.mnuServiceOrderNew.MenuItems.Clear()

        'Only include new when they can manage the booking.
        If ((DateIsLocked(DirectCast((treNode.Parent), BookingNode).StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False)) AndAlso _
        TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso treNode.CategoryAccess AndAlso DirectCast(treNode.Parent, BookingNode).RoomAccess Then
            ' Unlike Delete below, the New group does not check Invoiced or the parent booking's
            ' StatusAccess.
            If blnStart Then Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
            Me.mnuServiceOrderNew.MenuItems.Add(Me.mnuServiceOrderNewItem.CloneMenu)

            Select Case treNode.CategoryType

                ' Housekeeping and subcontractor orders get every common New item except
                ' attachments (reminders only with the Reminders right), plus a user-defined field.
                ' Special events get only the user-defined field. Other categories get only the
                ' new item.
                Case CategoryType.Housekeeping, CategoryType.Subcontractor
                    ' Housekeeping and subcontractor orders take every common New item except
                    ' attachments, and take reminders only with AccessReminders, so the existing
                    ' comment's rule is applied item by item here.
                    Me.mnuServiceOrderNew.MenuItems.Add(Me.mnuServiceOrderNewSplitter.CloneMenu)
                    Dim mnuContext As MenuItem
                    For Each mnuContext In Me.ctxCommonNew.MenuItems
                        If Not mnuContext Is Me.mnuNewAttachment AndAlso (Not mnuContext Is Me.mnuNewReminder OrElse TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders])) Then
                            Me.mnuServiceOrderNew.MenuItems.Add(mnuContext.CloneMenu)
                        End If
                    Next
                    Me.mnuServiceOrderNew.MenuItems.Add(Me.mnuServiceOrderNewUserDefinedField.CloneMenu)
                Case CategoryType.SpecialEvent
                    Me.mnuServiceOrderNew.MenuItems.Add(Me.mnuServiceOrderNewSplitter.CloneMenu)
                    Me.mnuServiceOrderNew.MenuItems.Add(Me.mnuServiceOrderNewUserDefinedField.CloneMenu)

            End Select

            Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderNew.CloneMenu)

            Me.SetNewMenu(Me.mnuServiceOrderNew)

            blnStart = True
        End If

        ' Delete and Copy add the Invoiced and parent StatusAccess checks to the New conditions.
        If ((DateIsLocked(DirectCast((treNode.Parent), BookingNode).StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False)) AndAlso _
        TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso treNode.CategoryAccess AndAlso treNode.Invoiced = False AndAlso DirectCast(treNode.Parent, BookingNode).RoomAccess AndAlso DirectCast(treNode.Parent, BookingNode).StatusAccess AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) Then
            If blnStart Then Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
            Me.ctxServiceOrder.MenuItems.Add(Me.mnuCommonDelete.CloneMenu)
            Me.ctxServiceOrder.MenuItems.Add(Me.mnuCommonCopy.CloneMenu)

            If (DateIsLocked(DirectCast((treNode.Parent), BookingNode).StartDate) = False) OrElse (TELLERASettings.CascadeBookingLock = False) Then
                ' Paste appears only while the copy buffer holds service order details, that is,
                ' intCopyType is ServiceOrderDetail and aintCopy is non-empty.
                If TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) AndAlso treNode.CategoryAccess AndAlso Me.intCopyType = CopyType.ServiceOrderDetail AndAlso Me.aintCopy.Count > 0 AndAlso DirectCast(treNode.Parent, BookingNode).RoomAccess AndAlso DirectCast(treNode.Parent, BookingNode).StatusAccess AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReservationsMultiDetail) Then
                    Me.ctxServiceOrder.MenuItems.Add(Me.mnuCommonPaste.CloneMenu)
                End If
            End If

            blnStart = True
        End If

        ' Tools is always added, which makes the splitter before Print unconditional.
        If blnStart Then Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
        Me.ctxServiceOrder.MenuItems.Add(Me.mnuCommonTools.CloneMenu)
        blnStart = True

        If blnPrint Then
            If blnStart Then Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
            ' Print appears only for the categories that set blnPrint above.
            Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderPrint.CloneMenu)
            blnStart = True
        End If

        ' Tests the selected tree node's children, and because blnStart is True here the shared
        ' tree items always get a leading splitter.
        If Me.treSelectedNode.Nodes.Count > 0 Then
            If blnStart Then Me.ctxServiceOrder.MenuItems.Add(Me.mnuServiceOrderSplitter.CloneMenu)
            Dim mnuContext As MenuItem
            For Each mnuContext In Me.ctxTreeCommon.MenuItems
                Me.ctxServiceOrder.MenuItems.Add(mnuContext.CloneMenu)
            Next
        End If

    End Sub

End Class
