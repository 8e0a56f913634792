' Refreshes the navigator tree after user defined fields or transactions change, finds reservation
' and booking nodes by ID, and sets which child-grid buttons and context menus are available. The
' refresh methods recount on the owning node, rebuild its children when the matching display
' setting is on, update the tab caption and then bring that tab forward. SetChildButtons reads the
' selected tree node (treSelectedNode) and the rows of gvData to enable the btnChild buttons, then
' calls SetContextMenuList, which turns those button states into list menu visibility, so the
' buttons must be set first. SetContextMenu separately decides which context menu treNavigator
' shows for a given node.
Imports DevExpress.Utils.Win
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports DevExpress.XtraEditors
Imports TELLERA.Reports
Imports DevExpress.XtraReports.UI
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class frmNavigator
    Inherits GenericForm

#Region "Methods"

#Region "Tree Node Selection Methods"

    ''' <summary>
    ''' Takes either a UDF node or its owning node. For a UDF node it first updates the count on the
    ''' owner; if that count reaches zero, the UDF node is removed and the owner is handled by the
    ''' block below. It then refreshes the grid when it is showing, restores a hidden tab and
    ''' selects the node and the UDF tab.
    ''' </summary>
    Private Sub RefreshUserDefinedFields(ByVal treNode As NavigatorNode)
        'Pre: Pass this sub in a Reservation, Booking, ServiceOrderReservation, Transaction, Comment, Reminder, Drawing, Alert or UserDefinedField Node
        'This deletes or rebuilds the User Defined Field Node or it's parent node
        'Find the appropriate User Defined Field
        If TypeOf treNode Is UserDefinedFieldNode Then

            ' Each owner branch runs in the same order. The recount comes first because both
            ' UpdateDisplayText and the tab caption read UserDefinedFieldCount afterwards.
            If TypeOf treNode.Parent Is ReservationNode Then
                'Recalculate the number of user defined fields
                CType(treNode.Parent, ReservationNode).UpdateUserDefinedFields()
                'Update the grid display
                CType(treNode, UserDefinedFieldNode).UpdateDisplayText(CType(treNode.Parent, ReservationNode).UserDefinedFieldCount)
                'Update the user defined field tab's text
                tabUserDefinedFields.Text = "User Defined Fields (" & CType(treNode.Parent, ReservationNode).UserDefinedFieldCount & ")"
                ' Example: a reservation had one UDF and it was deleted, so the count is 0. The
                ' UDF node is removed and treNode becomes the ReservationNode, so the block below
                ' recounts and rebuilds that reservation.
                If CType(treNode.Parent, ReservationNode).UserDefinedFieldCount = 0 Then
                    ' The parent is read before Remove so that the owner is still known after the
                    ' node leaves the tree.
                    Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
                    treNode.Remove()
                    treNode = treParent
                End If
            ElseIf TypeOf treNode.Parent Is BookingNode Then
                'Recalculate the number of user defined fields
                CType(treNode.Parent, BookingNode).UpdateUserDefinedFields()
                'Update the grid display
                CType(treNode, UserDefinedFieldNode).UpdateDisplayText(CType(treNode.Parent, BookingNode).UserDefinedFieldCount)
                'Update the user defined field tab's text
                tabUserDefinedFields.Text = "User Defined Fields (" & CType(treNode.Parent, BookingNode).UserDefinedFieldCount & ")"
                ' Same removal and hand-over to the owner as the reservation branch, for a
                ' booking.
                If CType(treNode.Parent, BookingNode).UserDefinedFieldCount = 0 Then
                    Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
                    treNode.Remove()
                    treNode = treParent
                End If
            ElseIf TypeOf treNode.Parent Is ServiceOrderNode Then
                'Recalculate the number of user defined fields
                CType(treNode.Parent, ServiceOrderNode).UpdateUserDefinedFields()
                'Update the grid display
                CType(treNode, UserDefinedFieldNode).UpdateDisplayText(CType(treNode.Parent, ServiceOrderNode).UserDefinedFieldCount)
                'Update the user defined field tab's text
                tabUserDefinedFields.Text = "User Defined Fields (" & CType(treNode.Parent, ServiceOrderNode).UserDefinedFieldCount & ")"
                ' Same removal and hand-over to the owner as the reservation branch, for a service
                ' order.
                If CType(treNode.Parent, ServiceOrderNode).UserDefinedFieldCount = 0 Then
                    Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
                    treNode.Remove()
                    treNode = treParent
                End If
            End If
        End If

        ' treNode is an owner here, whether it was passed in or came from a removed UDF node.
        ' Children are rebuilt only when the ShowUserDefinedFields setting for that owner type is
        ' on, and Refresh is set before BuildChildNodes(True).
        If TypeOf treNode Is ReservationNode Then
            CType(treNode, ReservationNode).UpdateUserDefinedFields()
            If NavigatorNode.ShowReservationUserDefinedFields() Then
                treNode.Refresh = True
                CType(treNode, ReservationNode).BuildChildNodes(True)
            End If
            ' The caption is set after UpdateUserDefinedFields, so it shows the new count even
            ' when the rebuild was skipped.
            tabUserDefinedFields.Text = "User Defined Fields (" & CType(treNode, ReservationNode).UserDefinedFieldCount & ")"
        ElseIf TypeOf treNode Is BookingNode Then
            CType(treNode, BookingNode).UpdateUserDefinedFields()
            If NavigatorNode.ShowBookingUserDefinedFields() Then
                treNode.Refresh = True
                CType(treNode, BookingNode).BuildChildNodes(True)
            End If
            tabUserDefinedFields.Text = "User Defined Fields (" & CType(treNode, BookingNode).UserDefinedFieldCount & ")"
        ElseIf TypeOf treNode Is ServiceOrderNode Then
            CType(treNode, ServiceOrderNode).UpdateUserDefinedFields()
            If NavigatorNode.ShowServiceOrderUserDefinedFields() Then
                treNode.Refresh = True
                CType(treNode, ServiceOrderNode).BuildChildNodes(True)
            End If
            tabUserDefinedFields.Text = "User Defined Fields (" & CType(treNode, ServiceOrderNode).UserDefinedFieldCount & ")"
        End If

        ' The UDF grid is redrawn here only if its tab is already the current one.
        If tabNavigator.SelectedTab Is tabUserDefinedFields Then DisplayUDFs(treNode)

        ' When empty tabs are hidden, a zero count may have removed the UDF tab. SetTabs
        ' re-evaluates the tabs so the tab can be present before the last line selects it.
        If Variables.TELLERAUser.NavigatorHideEmptyTabs AndAlso tabNavigator.TabPages.Contains(tabUserDefinedFields) = False Then SetTabs(treNode)

        ' Selection and focus move only when the tree is not already on this node.
        If treNavigator.SelectedNode IsNot treNode Then
            treNavigator.SelectedNode = treNode
            treNavigator.Focus()
        End If
        If tabNavigator.SelectedTab IsNot tabUserDefinedFields Then tabNavigator.SelectedTab = tabUserDefinedFields
    End Sub

    ''' <summary>
    ''' Follows the same pattern for transactions, with ReservationNode as the only owner type: a
    ''' TransactionNode's parent is cast to ReservationNode. When the transaction node is removed,
    ''' treNode is not replaced by its parent, so the rebuild block runs only when a ReservationNode
    ''' is passed.
    ''' </summary>
    Private Sub RefreshTransactions(ByVal treNode As NavigatorNode)
        'Pre: Pass this sub in a Reservation, Booking, ServiceOrderReservation, Transaction, Comment, Reminder, Drawing, Alert or UserDefinedField Node
        'This deletes or rebuilds the Transaction Node or it's parent node
        'Find the appropriate Transaction
        If TypeOf treNode Is TransactionNode Then
            'Recalculate the number of transactions 
            CType(treNode.Parent, ReservationNode).UpdateTransactions()
            'Update the grid display
            CType(treNode, TransactionNode).UpdateDisplayText(CType(treNode.Parent, ReservationNode).TransactionCount)
            'Update the transaction tab's text
            tabTransactions.Text = "Transactions (" & CType(treNode.Parent, ReservationNode).TransactionCount & ")"
            ' With no transactions left, the transaction node is dropped from the tree.
            If CType(treNode.Parent, ReservationNode).TransactionCount = 0 Then
                treNode.Remove()
            End If
        End If

        ' Recounts the transactions, then rebuilds the children only when reservation transactions
        ' are configured to show in the tree.
        If TypeOf treNode Is ReservationNode Then
            CType(treNode, ReservationNode).UpdateTransactions()
            If NavigatorNode.ShowReservationTransactions() Then
                treNode.Refresh = True
                ' A NullReferenceException from the rebuild is ignored, so the caption and tab
                ' selection below still run. Any other exception is passed back to the caller.
                Try
                    CType(treNode, ReservationNode).BuildChildNodes(True)
                Catch ex As NullReferenceException
                Catch ex As Exception
                    Throw ex
                End Try
            End If
            tabTransactions.Text = "Transactions (" & CType(treNode, ReservationNode).TransactionCount & ")"
        End If

        If tabNavigator.SelectedTab Is tabTransactions Then DisplayTransactions()

        ' Restores the Transactions tab when hidden-empty-tabs mode has removed it.
        If Variables.TELLERAUser.NavigatorHideEmptyTabs AndAlso tabNavigator.TabPages.Contains(tabTransactions) = False Then SetTabs(treNode)

        ' Unlike the UDF refresh, this changes only the tab, not the tree selection.
        If tabNavigator.SelectedTab IsNot tabTransactions Then tabNavigator.SelectedTab = tabTransactions
    End Sub

    ''' <summary>
    ''' Searches only bookings that are direct children of top-level reservation nodes and selects
    ''' the first one whose ID matches. If none matches, the selection is left as it was. Errors go
    ''' to ErrorHandler, not to the caller.
    ''' </summary>
    Public Sub SelectBooking(ByVal intID As Integer)
        'Pre: Pass this sub with the ID of the Booking to be selected
        'Post: Finds the Booking node with the specified ID in treNavigator, selects it and ensures it visible
        Dim blnFound As Boolean
        Dim objNode As NavigatorNode
        Dim objChildNode As NavigatorNode
        Try
            With treNavigator
                ' Two-level search. The inner Exit For leaves only the child loop, so blnFound is
                ' needed to also break out of the reservation loop.
                For Each objNode In .Nodes
                    If TypeOf objNode Is ReservationNode Then
                        For Each objChildNode In objNode.Nodes
                            If TypeOf objChildNode Is BookingNode AndAlso CType(objChildNode, BookingNode).ID = intID Then
                                treNavigator.SelectedNode = objChildNode
                                blnFound = True
                                Exit For
                            End If
                        Next
                        If blnFound Then Exit For
                    End If
                Next
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only top-level nodes are checked. The first reservation with the given ID is selected and
    ''' expanded, and no match changes nothing.
    ''' </summary>
    Public Sub SelectReservation(ByVal intID As Integer)
        'Pre: Pass this sub an integer ID (iReservationID) as the ID of a reservation in the Navigator
        'Post: Selects the Reservation node with the ID. Expands that node to allow child nodes to be displayed.
        Dim objNode As NavigatorNode
        Try
            With treNavigator
                For Each objNode In .Nodes
                    If TypeOf objNode Is ReservationNode Then
                        If CType(objNode, ReservationNode).ID = intID Then
                            treNavigator.SelectedNode = objNode
                            objNode.Expand()
                            Exit For
                        End If
                    End If
                Next
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same top-level scan as SelectReservation but selects nothing. It returns Nothing
    ''' both when no ID matches and after an error has been reported to ErrorHandler, so callers
    ''' must test for Nothing.
    ''' </summary>
    Private Function FindReservation(ByVal intID As Integer) As ReservationNode
        'Post: Finds the Reservation node with the specified ID and returns the node
        Try
            Dim objNode As NavigatorNode = Nothing
            With treNavigator
                For Each objNode In .Nodes
                    If TypeOf objNode Is ReservationNode Then
                        If CType(objNode, ReservationNode).ID = intID Then
                            ' The TypeOf test above guarantees this NavigatorNode converts to the
                            ' ReservationNode return type.
                            Return objNode
                        End If
                    End If
                Next
            End With
            Return Nothing
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

#Region "Context Menu Methods"

    ''' <summary>
    ''' The grid lists the children of the selected tree node: bookings for a reservation, service
    ''' orders for a booking and detail items for a service order. With exactly one row selected,
    ''' the focused row's child node is checked. With several rows selected, delete requires every
    ''' non-group selected row to pass, while edit, print and select-in-tree depend on selection and
    ''' row counts.
    ''' </summary>
    Private Sub SetChildButtons()
        'Pre: Call this method to set the bottom grid buttons.
        'Post: Dependant on the Security access, related reservational objects and user rights. 

        Try

            Dim blnVisible As Boolean

            ' The focused row is read once and used only by the single-selection branches, through
            ' its ID column.
            Dim dtrChild As DataRow = gvData.GetFocusedDataRow

            If TypeOf treSelectedNode Is ReservationNode Then
                'Set values for button's depending on selected Nodes
                btnChildNew.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingNew)
                ' A reservation with a non-empty PAMID never allows a new booking, whatever the
                ' user's BookingNew right.
                If String.IsNullOrEmpty(DirectCast(treSelectedNode, ReservationNode).PAMID) = False Then
                    btnChildNew.Enabled = False
                End If


                If gvData.SelectedRowsCount = 1 Then

                    ' If no booking node matches the row's ID, the method returns before
                    ' SetContextMenuList, so the list menu keeps its previous state.
                    Dim objChild As BookingNode = FindBookingNode(treSelectedNode, dtrChild("ID"))
                    If objChild Is Nothing Then Exit Sub

                    ' Every clause must hold. Either of the two edit rights is enough, and the
                    ' booking must have ParentCrossListBookingID = 0.
                    blnVisible = (Not objChild.Deleted _
                        AndAlso Not objChild.BookingDepositExists _
                        AndAlso Not Functions.DateIsLocked(objChild.StartDate) _
                        AndAlso (Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingEdit) OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingEditAfterBillingDone)) _
                        AndAlso Not objChild.Invoiced _
                        AndAlso objChild.RoomAccess _
                        AndAlso objChild.StatusAccess _
                        AndAlso objChild.ParentCrossListBookingID = 0)

                    btnChildEdit.Enabled = blnVisible
                    ' Delete needs everything edit needs plus Tentative status. For example, a
                    ' confirmed booking the user may edit gets Edit enabled and Delete disabled.
                    btnChildDelete.Enabled = blnVisible AndAlso objChild.StatusType = StatusType.Tentative ' tentative

                    btnChildPrint.Enabled = (Not objChild.Deleted AndAlso mnuReservationConfirmation.Enabled)
                    btnSelectInTree.Enabled = True
                Else
                    ' In the multi-row branch, edit is enabled only when no row is selected and
                    ' the grid has rows. For example, 0 selected out of 5 enables it and 3
                    ' selected disables it.
                    btnChildEdit.Enabled = gvData.SelectedRowsCount <= 0 AndAlso gvData.RowCount > 0
                    blnVisible = True
                    ' The loop stops at the first failing row. Group rows and invalid handles are
                    ' skipped, so if only group rows are selected, blnVisible stays True and
                    ' delete depends only on RowCount. Here Tentative is part of the per-row test.
                    For Each i As Integer In gvData.GetSelectedRows
                        If gvData.IsGroupRow(i) = False AndAlso gvData.IsValidRowHandle(i) Then
                            Dim objChild As BookingNode = FindBookingNode(treSelectedNode, gvData.GetRowCellDisplayText(i, "ID"))
                            blnVisible = (Not objChild.Deleted _
                                AndAlso Not objChild.BookingDepositExists _
                                AndAlso Not Functions.DateIsLocked(objChild.StartDate) _
                                AndAlso (Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingEdit) OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingEditAfterBillingDone)) _
                                AndAlso Not objChild.Invoiced _
                                AndAlso objChild.RoomAccess _
                                AndAlso objChild.StatusAccess _
                                AndAlso objChild.StatusType = StatusType.Tentative _
                                AndAlso objChild.ParentCrossListBookingID = 0)
                            If blnVisible = False Then Exit For
                        End If
                    Next
                    ' Delete also needs at least one row in the grid.
                    btnChildDelete.Enabled = blnVisible AndAlso gvData.RowCount > 0
                    btnChildPrint.Enabled = gvData.SelectedRowsCount <= 0 AndAlso gvData.RowCount > 0
                    btnSelectInTree.Enabled = gvData.SelectedRowsCount <= 0 AndAlso gvData.RowCount > 0 ' Number selected = 0 AndAlso number in list >0
                End If

            ElseIf TypeOf treSelectedNode Is BookingNode Then

                ' Clauses are short-circuited, so SetNewMenu(mnuBookingNew) is called only when
                ' all earlier conditions pass, and its result is the last gate. A locked start
                ' date blocks this only when CascadeBookingLock is on.
                btnChildNew.Enabled = Not treSelectedNode.Deleted AndAlso CType(treSelectedNode, BookingNode).ParentCrossListBookingID = 0 AndAlso (Not Functions.DateIsLocked(CType(treSelectedNode, BookingNode).StartDate) OrElse Variables.TELLERASettings.CascadeBookingLock = False) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingServiceOrderNew) AndAlso CType(treSelectedNode, BookingNode).RoomAccess AndAlso SetNewMenu(mnuBookingNew)

                If gvData.SelectedRowsCount = 1 Then
                    Dim objChild As ServiceOrderNode = FindServiceOrderNode(treSelectedNode, dtrChild("ID"))
                    ' The date lock and room access come from the selected booking, not the
                    ' service order. The lock is ignored when CascadeBookingLock is False.
                    blnVisible = (Not objChild.Deleted _
                         AndAlso (Not Functions.DateIsLocked(CType(treSelectedNode, BookingNode).StartDate) OrElse Variables.TELLERASettings.CascadeBookingLock = False) _
                         AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingServiceOrderNew) _
                         AndAlso objChild.CategoryAccess _
                         AndAlso Not objChild.Invoiced _
                         AndAlso CType(treSelectedNode, BookingNode).RoomAccess())

                    ' Edit is further limited to Delivery or Program categories unless the
                    ' ManualReservations license key is present.
                    btnChildEdit.Enabled = blnVisible AndAlso (objChild.CategoryType = CategoryType.Delivery OrElse objChild.CategoryType = CategoryType.Program OrElse Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.ManualReservations))
                    btnChildDelete.Enabled = blnVisible

                    ' Print needs the print right, a service order that is not deleted, and one of
                    ' three categories: Delivery, Program or ManualActivityAudioVisual.
                    btnChildPrint.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.ServiceOrderRequestPrint) AndAlso Not objChild.Deleted AndAlso (objChild.CategoryType = CategoryType.Delivery OrElse objChild.CategoryType = CategoryType.Program OrElse objChild.CategoryType = CategoryType.ManualActivityAudioVisual)
                    btnSelectInTree.Enabled = True
                Else
                    btnChildEdit.Enabled = gvData.SelectedRowsCount = 0 AndAlso gvData.RowCount > 0
                    blnVisible = True

                    For Each i As Integer In gvData.GetSelectedRows
                        If gvData.IsGroupRow(i) = False AndAlso gvData.IsValidRowHandle(i) Then
                            Dim objChild As ServiceOrderNode = FindServiceOrderNode(treSelectedNode, gvData.GetRowCellDisplayText(i, "ID"))
                            blnVisible = (Not objChild.Deleted _
                                AndAlso (Not Functions.DateIsLocked(CType(treSelectedNode, BookingNode).StartDate) OrElse Variables.TELLERASettings.CascadeBookingLock = False) _
                                AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingServiceOrderNew) _
                                AndAlso objChild.CategoryAccess _
                                AndAlso Not objChild.Invoiced _
                                AndAlso CType(treSelectedNode, BookingNode).RoomAccess)
                            If blnVisible = False Then Exit For
                        End If
                    Next
                    btnChildDelete.Enabled = blnVisible AndAlso gvData.RowCount > 0
                    ' With zero or several rows selected, print depends only on the print right.
                    btnChildPrint.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.ServiceOrderRequestPrint)
                    btnSelectInTree.Enabled = gvData.SelectedRowsCount <= 0 AndAlso gvData.RowCount > 0
                End If

            ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then

                ' The date lock is read from treSelectedNode.Parent cast to BookingNode, which
                ' relies on a service order sitting directly under a booking. Otherwise the cast
                ' throws and ErrorHandler takes the exception.
                blnVisible = (Not treSelectedNode.Deleted _
                    AndAlso (Not Functions.DateIsLocked(CType(treSelectedNode.Parent, BookingNode).StartDate) OrElse Variables.TELLERASettings.CascadeBookingLock = False) _
                    AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingServiceOrderNew) _
                    AndAlso CType(treSelectedNode, ServiceOrderNode).CategoryAccess)

                ' New detail items use the same service order conditions as the rows, without the
                ' per-item invoiced test.
                btnChildNew.Enabled = blnVisible
                ' This branch never sets Print or Select in Tree, so those buttons keep their
                ' earlier state.
                If gvData.SelectedRowsCount = 1 Then
                    Dim objChild As ServiceOrderDetailNode = FindServiceOrderDetailNode(treSelectedNode, dtrChild("ID"))
                    blnVisible = (Not objChild.Deleted _
                    AndAlso (Not Functions.DateIsLocked(CType(treSelectedNode.Parent, BookingNode).StartDate) OrElse Variables.TELLERASettings.CascadeBookingLock = False) _
                    AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingServiceOrderNew) _
                    AndAlso CType(treSelectedNode, ServiceOrderNode).CategoryAccess _
                    AndAlso Not objChild.Invoiced)
                    btnChildEdit.Enabled = blnVisible
                    btnChildDelete.Enabled = blnVisible
                Else
                    ' Uses the same rule as the booking grid: edit is enabled only when nothing is
                    ' selected and rows exist.
                    btnChildEdit.Enabled = gvData.SelectedRowsCount <= 0 AndAlso gvData.RowCount > 0
                    blnVisible = True
                    For Each i As Integer In gvData.GetSelectedRows
                        If gvData.IsGroupRow(i) = False AndAlso gvData.IsValidRowHandle(i) Then
                            Dim objChild As ServiceOrderDetailNode = FindServiceOrderDetailNode(treSelectedNode, gvData.GetRowCellDisplayText(i, "ID"))
                            blnVisible = (Not objChild.Deleted _
                                AndAlso (Not Functions.DateIsLocked(CType(treSelectedNode.Parent, BookingNode).StartDate) OrElse Variables.TELLERASettings.CascadeBookingLock = False) _
                                AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingServiceOrderNew) _
                                AndAlso CType(treSelectedNode, ServiceOrderNode).CategoryAccess _
                                AndAlso Not objChild.Invoiced)
                            If blnVisible = False Then Exit For
                        End If
                    Next
                    btnChildDelete.Enabled = blnVisible AndAlso gvData.RowCount > 0
                End If

            End If

            ' Runs last because the list menu visibility is derived from the button states set
            ' above.
            SetContextMenuList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' First hides the status, pricing and Outlook buttons, then shows the ones that fit the node
    ''' type and assigns the tree's context menu. Node types not named below keep whatever menu was
    ''' assigned before, and Nothing clears it.
    ''' </summary>
    Private Sub SetContextMenu(ByVal treNode As NavigatorNode)
        'Pre: Pass this sub the selected node in the tremenu (treNode) 
        'Post: Sets visible and events for highest level object in the tree.
        Try
            SelectControl(treNavigator)

            btnUpdateStatus.Visible = False
            btnUpdatePricing.Visible = False
            btnOutlook.Visible = False

            If treNode IsNot Nothing Then
                If TypeOf treNode Is ReservationNode Then

                    btnUpdateStatus.Visible = True
                    btnUpdatePricing.Visible = True

                    ' treNode is the argument and treSelectedNode is the form's selection, so the
                    ' two can differ. The reservation menu is used only when both are
                    ' reservations.
                    If TypeOf treSelectedNode Is ReservationNode Then
                        'Set values for button's depending on selected Nodes
                        SetContextMenuReservation()
                        treNavigator.ContextMenu = ctxReservation
                    Else
                        treNavigator.ContextMenu = Nothing
                    End If

                ElseIf TypeOf treNode Is BookingNode Then

                    ' The Outlook button needs a non-zero OutlookVersion and permission to add
                    ' items to a personal calendar.
                    btnOutlook.Visible = (Variables.TELLERASettings.OutlookVersion <> 0 AndAlso Variables.TELLERASettings.AllowAddToPersonalCalendar)

                    SetContextMenuBooking(CType(treNode, BookingNode))
                    treNavigator.ContextMenu = ctxBooking

                ElseIf TypeOf treNode Is ServiceOrderNode Then

                    SetContextMenuServiceOrders(CType(treNode, ServiceOrderNode))
                    treNavigator.ContextMenu = ctxServiceOrder

                ElseIf TypeOf treNode Is ServiceOrderDetailNode Then

                    ' For detail nodes, the helper builds and returns the menu itself rather than
                    ' using a fixed menu.
                    treNavigator.ContextMenu = SetContextMenuServiceOrderDetails(CType(treNode, ServiceOrderDetailNode))

                ElseIf TypeOf treNode Is ReminderNode OrElse _
                TypeOf treNode Is CommentNode OrElse _
                TypeOf treNode Is AttachmentNode OrElse _
                TypeOf treNode Is UserDefinedFieldNode OrElse _
                TypeOf treNode Is HistoryNode OrElse _
                TypeOf treNode Is TransactionNode OrElse _
                TypeOf treNode Is DrawingNode Then
                    treNavigator.ContextMenu = Nothing
                    ' ctxNew is emptied, so a later SetContextMenuList for a booking copies no
                    ' leftover items from it.
                    ctxNew.MenuItems.Clear()
                End If
            Else
                treNavigator.ContextMenu = Nothing
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the captions and submenus of the grid's list menu, then shows each item only when
    ''' the matching btnChild button is enabled and visible.
    ''' </summary>
    Private Sub SetContextMenuList()
        'Pre: Use to set the buttons and menu items depending on what children are selected and the object rights.
        'Post: Based on rights and properties, sets list to allow or reject specific functions.

        Try

            Dim mnuChild As MenuItem
            ' The New and Print submenus are cleared on every call so repeated calls do not pile
            ' up items.
            mnuListNew.MenuItems.Clear()
            mnuListPrint.MenuItems.Clear()
            mnuListPrint.Text = "Confirmation"

            If TypeOf treSelectedNode Is ReservationNode Then
                mnuListNew.Text = "New Booking"
            ElseIf TypeOf treSelectedNode Is BookingNode Then
                mnuListNew.Text = "New"
                ' For a booking, each New item in ctxNew is copied except Reminder, Comment,
                ' Attachment, User Defined Field and separators. Clones are added so ctxNew keeps
                ' its own items.
                For Each mnuChild In ctxNew.MenuItems
                    Select Case mnuChild.Text
                        Case "Reminder", "Comment", "Attachment", "User Defined Field", "-"
                        Case Else
                            mnuListNew.MenuItems.Add(mnuChild.CloneMenu())
                    End Select
                Next
                mnuListPrint.Text = "Print"
            ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then
                mnuListNew.Text = "New Item"
            Else
                mnuListNew.Text = "New"
            End If

            mnuListNew.Visible = btnChildNew.Enabled AndAlso btnChildNew.Visible
            ' Edit, delete and print also need a focused data row and at least one selected row.
            ' For example, in multi-row mode btnChildEdit is enabled only with zero rows selected,
            ' so there this menu item stays hidden.
            mnuListEdit.Visible = btnChildEdit.Enabled AndAlso btnChildEdit.Visible AndAlso (gvData.GetFocusedDataRow IsNot Nothing AndAlso gvData.SelectedRowsCount <> 0)
            mnuListDelete.Visible = btnChildDelete.Enabled AndAlso btnChildDelete.Visible AndAlso (gvData.GetFocusedDataRow IsNot Nothing AndAlso gvData.SelectedRowsCount <> 0)
            mnuListPrint.Visible = btnChildPrint.Enabled AndAlso btnChildPrint.Visible AndAlso (gvData.GetFocusedDataRow IsNot Nothing AndAlso gvData.SelectedRowsCount <> 0)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub


#End Region

#End Region

End Class
