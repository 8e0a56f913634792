' Rebuilds the navigator tree from the reservation IDs in aintReservations, then puts the user
' back where they were. FillTree first captures the selected node's reservation, booking, service
' order and detail IDs, along with the expanded top-level nodes. It then clears and reloads the
' tree and walks the new nodes by those IDs to reselect them and, through ExpandNodes, re-expand
' them. On the first fill, when treSelectedNode is Nothing, it instead selects the first
' reservation or a node named by intLoadServiceOrderID or intLoadBookingID. The Find helpers
' search one level of children by ID, InitializeContextMenus builds menus from the user's security
' rights, and the LoadTool overloads forward to a three-argument LoadTool.
Option Strict Off
Option Explicit On

Partial Public Class frmNavigator
	Inherits TELLERA.Common.BaseObjects.GenericForm


	''' <summary>
	''' Callers rely on treSelectedNode being Nothing to get first-fill behaviour, and that path
	''' sets treSelectedNode itself. Errors are passed to ErrorHandler and not rethrown.
	''' </summary>
	Private Sub FillTree()

        'The _Navigator node will contain all reservation nodes
        'Code optimization:          Reservation nodes contain all booking nodes
        '                            Booking nodes contain all service order nodes
        '                            Service order nodes contain all service order detail nodes
        Dim intID As Integer
        Dim intReservationID As Integer
        Dim intBookingID As Integer
        Dim intServiceOrderID As Integer
        Dim intServiceOrderDetailID As Integer
        Dim rnResNode As Common.Controls.ReservationNode
		Dim tpgTabPage As TabPage
        Dim treTreeNode As Common.Controls.NavigatorNode
        Dim treSavedTreeNode As Common.Controls.NavigatorNode
        Dim treBookingNode As Common.Controls.NavigatorNode
		Dim eNodeType As NodeType
		' Despite its name, this holds the expanded top-level node objects taken from the tree
		' before it is cleared, not integer IDs.
		Dim aintExpandedNodes As Collections.ArrayList
		Dim blnInitialLoad As Boolean

		Try

			' WM_SETREDRAW with wParam 0 stops the form repainting. The Finally block
			' always sends 1 again, so every exit path, including an error, turns drawing back on.
			SendMessage(Me.Handle, WM_SETREDRAW, 0, 0) 'Disables screen redrawing

			tpgTabPage = tabNavigator.SelectedTab
			treSavedTreeNode = Nothing

			aintExpandedNodes = New System.Collections.ArrayList
			' A first fill is detected by no node having been selected yet, and blnInitialFormLoad
			' shares that result with the rest of the form.
			blnInitialLoad = treSelectedNode Is Nothing
			blnInitialFormLoad = blnInitialLoad

			' Only a refill has state to remember. The saved root objects keep their own child
			' collections after the tree is cleared, and ExpandNodes reads those later.
			If Not blnInitialLoad Then
				' Only roots are checked here; deeper expansion is read later from each saved
				' root's own subtree.
				For Each treTreeNode In treNavigator.Nodes
					If treTreeNode.IsExpanded Then
						aintExpandedNodes.Add(treTreeNode)
					End If
				Next

				' These node types are not matched by ID below, so the selection moves to their
				' parent and is restored there; a comment under booking 12, for example, comes
				' back as booking 12 selected.
				If TypeOf treSelectedNode Is Common.Controls.ReminderNode OrElse _
					TypeOf treSelectedNode Is Common.Controls.CommentNode OrElse _
					TypeOf treSelectedNode Is Common.Controls.AttachmentNode OrElse _
                    TypeOf treSelectedNode Is Common.Controls.UserDefinedFieldNode OrElse _
                    TypeOf treSelectedNode Is Common.Controls.HistoryNode OrElse _
					TypeOf treSelectedNode Is Common.Controls.TransactionNode OrElse _
                    TypeOf treSelectedNode Is Common.Controls.DrawingNode Then

					treSelectedNode = CType(treSelectedNode.Parent, Common.Controls.NavigatorNode)
				End If

				' The IDs are copied out now because the Clear that follows discards these node
				' objects, and the restore step matches new nodes by these values alone.
				If TypeOf treSelectedNode Is Common.Controls.ReservationNode Then
					eNodeType = NodeType.Reservation
					intReservationID = CType(treSelectedNode, Common.Controls.ReservationNode).ID
				ElseIf TypeOf treSelectedNode Is Common.Controls.BookingNode Then
					eNodeType = NodeType.Booking
					intReservationID = CType(treSelectedNode, Common.Controls.BookingNode).ReservationID
					intBookingID = CType(treSelectedNode, Common.Controls.BookingNode).ID
				ElseIf TypeOf treSelectedNode Is Common.Controls.ServiceOrderNode Then
					eNodeType = NodeType.ServiceOrder
					intReservationID = CType(treSelectedNode, Common.Controls.ServiceOrderNode).ReservationID
					intBookingID = CType(treSelectedNode, Common.Controls.ServiceOrderNode).BookingID
					intServiceOrderID = CType(treSelectedNode, Common.Controls.ServiceOrderNode).ID
				ElseIf TypeOf treSelectedNode Is Common.Controls.ServiceOrderDetailNode Then
					eNodeType = NodeType.ServiceOrderDetail
					intReservationID = CType(treSelectedNode, Common.Controls.ServiceOrderDetailNode).ReservationID
					intBookingID = CType(treSelectedNode, Common.Controls.ServiceOrderDetailNode).BookingID
					intServiceOrderID = CType(treSelectedNode, Common.Controls.ServiceOrderDetailNode).ServiceOrderID
					intServiceOrderDetailID = CType(treSelectedNode, Common.Controls.ServiceOrderDetailNode).ID
				End If
			End If

            ' treChildGridNode is reset together with the tree so it does not keep referring to a
            ' node from the old one.
            treNavigator.Nodes.Clear()
            treChildGridNode = Nothing

			' This stays on only for the load loop and is reset right after it and again in
			' Finally, so an exception during LoadReservation cannot leave it set.
			Common.DataAccessComponent.PersistConnection = True

			' One root is added per ID, in list order, and each ID is also registered with the
			' current user.
			For Each intID In aintReservations

				' Add the reservation ID to the list of reservations that the user is working on
                Common.Globals.Variables.TELLERAUser.AddReservationID(intID)

                ' Create a reservation node, give it a key, load the node text and
                ' data fields, and add it to the treeview
                rnResNode = New Common.Controls.ReservationNode
                rnResNode.ParentNode = True
                ' LoadReservation fills the node before BuildChildNodes creates its children, and
                ' only then is the node added to the tree.
                rnResNode.LoadReservation(intID)
                rnResNode.BuildChildNodes()
                treNavigator.Nodes.Add(rnResNode)

                ' Add the Course CRN number to the list of course CRNs that the user is working on
                If rnResNode.CourseID <> 0 Then
                    Common.Globals.Variables.TELLERAUser.AddCourseCRN(rnResNode.CRN)
                End If

                ' If we are loading all reservation nodes, select the first node added
                If blnInitialLoad Then
                    treNavigator.SelectedNode = rnResNode
                    treSelectedNode = rnResNode
                    ' If we just have a single parent, show it expanded
                End If

				' On a refill only a single reservation is expanded; on the first fill every root
				' is.
				If blnInitialLoad OrElse aintReservations.Count = 1 Then
					rnResNode.Expand()
				End If
			Next

			Common.DataAccessComponent.PersistConnection = False

			If blnInitialLoad Then
				treNavigator.SelectedNode = treNavigator.Nodes(0)
				treSelectedNode = treNavigator.SelectedNode

				' A pending service order is searched for under each booking of the first
				' reservation. BuildChildNodes runs first so the booking's service order children
				' exist to be searched.
				If intLoadServiceOrderID <> 0 Then
					For Each treTreeNode In treNavigator.SelectedNode.Nodes
						If TypeOf treTreeNode Is Common.Controls.BookingNode Then
							CType(treTreeNode, Common.Controls.BookingNode).BuildChildNodes()
							treBookingNode = FindServiceOrderNode(CType(treTreeNode, Common.Controls.BookingNode), intLoadServiceOrderID)

							If Not treBookingNode Is Nothing Then
								treNavigator.SelectedNode = treBookingNode
								' The ID is cleared after a match so a later refill does not jump
								' to it again.
								intLoadServiceOrderID = 0
								Exit For
							End If
						End If
					Next

					' If no booking holds that service order, intLoadBookingID is used to select
					' its booking instead.
					If intLoadServiceOrderID <> 0 Then
						treBookingNode = FindBookingNode(CType(treNavigator.SelectedNode, Common.Controls.ReservationNode), intLoadBookingID)

						If Not treBookingNode Is Nothing Then
							treNavigator.SelectedNode = treBookingNode
						End If
					End If
				ElseIf intLoadBookingID <> 0 Then
					' FindBookingNode returns Nothing when the ID is absent, which leaves no
					' selection until the check further down picks the first node.
					treNavigator.SelectedNode = FindBookingNode(CType(treNavigator.SelectedNode, Common.Controls.ReservationNode), intLoadBookingID)
					intLoadBookingID = 0
				End If
			Else
				' The tree stays hidden while nodes are reselected and re-expanded, and it is
				' shown again below and in Finally.
				treNavigator.Visible = False

				' Each case descends from the saved reservation ID to the saved level, building
				' children at each level before searching it and leaving every loop at the first
				' match. For example, a saved booking 12 of reservation 5 finds root 5, builds its
				' children and selects booking 12.
				Select Case eNodeType
					Case NodeType.Reservation
						For Each treTreeNode In treNavigator.Nodes
							If TypeOf treTreeNode Is Common.Controls.ReservationNode Then
								If CType(treTreeNode, Common.Controls.ReservationNode).ID = intReservationID Then
									treNavigator.SelectedNode = treTreeNode
									Exit For
								End If
							End If
						Next
					Case NodeType.Booking
						For Each treTreeNode In treNavigator.Nodes
							If TypeOf treTreeNode Is Common.Controls.ReservationNode Then
								If CType(treTreeNode, Common.Controls.ReservationNode).ID = intReservationID Then
									CType(treTreeNode, Common.Controls.ReservationNode).BuildChildNodes()

									For Each treSavedTreeNode In treTreeNode.Nodes
										If TypeOf treSavedTreeNode Is Common.Controls.BookingNode Then
											If CType(treSavedTreeNode, Common.Controls.BookingNode).ID = intBookingID Then
												treNavigator.SelectedNode = treSavedTreeNode
												Exit For
											End If
										End If
									Next

									Exit For
								End If
							End If
						Next
					Case NodeType.ServiceOrder
						For Each treTreeNode In treNavigator.Nodes
							If TypeOf treTreeNode Is Common.Controls.ReservationNode Then
								If CType(treTreeNode, Common.Controls.ReservationNode).ID = intReservationID Then
									treTreeNode.BuildChildNodes()

									For Each treSavedTreeNode In treTreeNode.Nodes
										If TypeOf treSavedTreeNode Is Common.Controls.BookingNode Then
											If CType(treSavedTreeNode, Common.Controls.BookingNode).ID = intBookingID Then
												treSavedTreeNode.BuildChildNodes()

												For Each treTempTreeNode As Common.Controls.NavigatorNode In treSavedTreeNode.Nodes
													If TypeOf treTempTreeNode Is Common.Controls.ServiceOrderNode Then
														If CType(treTempTreeNode, Common.Controls.ServiceOrderNode).ID = intServiceOrderID Then
															treNavigator.SelectedNode = treTempTreeNode
															Exit For
														End If
													End If
												Next

												Exit For
											End If
										End If
									Next

									Exit For
								End If
							End If
						Next
					Case NodeType.ServiceOrderDetail
						For Each treTreeNode In treNavigator.Nodes
							If TypeOf treTreeNode Is Common.Controls.ReservationNode Then
								If CType(treTreeNode, Common.Controls.ReservationNode).ID = intReservationID Then
									treTreeNode.BuildChildNodes()

									For Each treSavedTreeNode In treTreeNode.Nodes
										If TypeOf treSavedTreeNode Is Common.Controls.BookingNode Then
											If CType(treSavedTreeNode, Common.Controls.BookingNode).ID = intBookingID Then
												treSavedTreeNode.BuildChildNodes()

												For Each treTempTreeNode As Common.Controls.NavigatorNode In treSavedTreeNode.Nodes
													If TypeOf treTempTreeNode Is Common.Controls.ServiceOrderNode Then
														If CType(treTempTreeNode, Common.Controls.ServiceOrderNode).ID = intServiceOrderID Then
															treTempTreeNode.BuildChildNodes()

															For Each treTempTreeNode2 As Common.Controls.NavigatorNode In treTempTreeNode.Nodes
																If TypeOf treTempTreeNode2 Is Common.Controls.ServiceOrderDetailNode Then
																	If CType(treTempTreeNode2, Common.Controls.ServiceOrderDetailNode).ID = intServiceOrderDetailID Then
																		treNavigator.SelectedNode = treTempTreeNode2
																		Exit For
																	End If
																End If
															Next

															Exit For
														End If
													End If
												Next

												Exit For
											End If
										End If
									Next

									Exit For
								End If
							End If
						Next
				End Select

				' If the saved node no longer exists in the reloaded data, the first reservation
				' is selected.
				If treNavigator.SelectedNode Is Nothing Then
					treNavigator.SelectedNode = treNavigator.Nodes(0)
				End If

				' The tab captured at the start is restored only if that page is still among the
				' tabs.
				If tabNavigator.TabPages.Count <> 0 Then
					If tabNavigator.TabPages.Contains(tpgTabPage) Then
						tabNavigator.SelectedTab = tpgTabPage
					End If
				End If

				' The old roots are handed to ExpandNodes, which finds the matching new nodes by
				' ID and expands them to the same depth.
				For Each treTreeNode In aintExpandedNodes
					ExpandNodes(CType(treTreeNode, Common.Controls.ReservationNode))
				Next

				treNavigator.Visible = True
			End If

			SelectControl(treNavigator)

			' This covers the first-fill path, where a booking lookup that finds nothing leaves no
			' selection.
			If treNavigator.SelectedNode Is Nothing Then
				treNavigator.SelectedNode = treNavigator.Nodes(0)
			End If

			treNavigator.SelectedNode.EnsureVisible()

			' treSelectedNode may have been moved to a parent above or kept from before; this
			' field holds the node the tree actually shows as selected.
			treActualSelectedNode = treNavigator.SelectedNode
			SetContextMenu(treActualSelectedNode)

			' A reservation flagged ShowCourseInfo switches to the course info tab, overriding the
			' tab restored above.
			If TypeOf treActualSelectedNode Is Common.Controls.ReservationNode Then
				If CType(treActualSelectedNode, Common.Controls.ReservationNode).ShowCourseInfo Then
					tabNavigator.SelectedTab = tabCourseInfo
				End If
			End If

			' This is a one-shot request: the flag is cleared and the timer is enabled so the
			' check runs later.
			If blnForceInventoryCheck Then
				blnForceInventoryCheck = False
				tmrForceInventoryCheck.Enabled = True
			End If
		Catch exError As System.Exception
			Common.Globals.Functions.ErrorHandler(exError)
		Finally
			' These lines repeat the try body's cleanup so that an exception still leaves the
			' connection flag off, the tree visible and drawing enabled.
			Common.DataAccessComponent.PersistConnection = False
			treNavigator.Visible = True
			SendMessage(Me.Handle, WM_SETREDRAW, 1, 0) 'Enables screen redrawing
			' Invalidate(True) repaints the form and its child controls, since nothing was drawn
			' while redraw was off.
			Me.Invalidate(True)
			System.Windows.Forms.Cursor.Current = Cursors.Default
			' DoEvents processes pending messages, including the repaint, before the method
			' returns.
			System.Windows.Forms.Application.DoEvents()
		End Try
	End Sub

	''' <summary>
	''' Mirrors the expanded state of a saved root and its subtree onto the rebuilt tree, matching
	''' each level by ID through FindReservation and the Find helpers. Bookings, service orders and
	''' details missing from the new tree are skipped. Service orders are looked at only once a
	''' matching booking node has been found.
	''' </summary>
	Private Sub ExpandNodes(ByRef treNode As Common.Controls.ReservationNode)

        Dim treReservationNode As Common.Controls.ReservationNode
        Dim treSavedTreeNode As Common.Controls.NavigatorNode
        Dim treBookingNode As Common.Controls.BookingNode
        Dim treTreeNode As Common.Controls.NavigatorNode
        Dim treServiceOrderNode As Common.Controls.ServiceOrderNode
        Dim treServiceOrderDetailNode As Common.Controls.ServiceOrderDetailNode

		Try

			treReservationNode = FindReservation(treNode.ID)

			treBookingNode = Nothing

			' The new root is expanded only if the saved one was expanded before the Clear.
			If treNode.IsExpanded Then
				treReservationNode.Expand()
			End If

			For Each treSavedTreeNode In treNode.Nodes
				If treSavedTreeNode.IsExpanded Then
					treBookingNode = FindBookingNode(treReservationNode, CType(treSavedTreeNode, Common.Controls.BookingNode).ID)

					If Not treBookingNode Is Nothing Then
						treBookingNode.Expand()
					End If
				End If

				If Not treBookingNode Is Nothing Then
					For Each treTreeNode In treSavedTreeNode.Nodes
						If treTreeNode.IsExpanded Then
							' Service order and detail nodes are searched among the new nodes'
							' existing children, since the Find helpers do not build children
							' themselves.
							treServiceOrderNode = FindServiceOrderNode(treBookingNode, CType(treTreeNode, Common.Controls.ServiceOrderNode).ID)

							If Not treServiceOrderNode Is Nothing Then
								treServiceOrderNode.Expand()

								For Each treTempTreeNode As Common.Controls.NavigatorNode In treTreeNode.Nodes
									If treTempTreeNode.IsExpanded Then
										treServiceOrderDetailNode = FindServiceOrderDetailNode(treServiceOrderNode, CType(treTempTreeNode, Common.Controls.ServiceOrderDetailNode).ID)

										If Not treServiceOrderDetailNode Is Nothing Then
											treServiceOrderDetailNode.Expand()
										End If
									End If
								Next
							End If
						End If
					Next
				End If
			Next
		Catch exError As System.Exception
			Common.Globals.Functions.ErrorHandler(exError)
		End Try
	End Sub

	''' <summary>
	''' Performs a linear search of the reservation's direct children only, skipping non-booking
	''' children and returning the first booking with the ID. It returns Nothing when none matches
	''' or the children are not built yet. For example, children Comment, Booking 7, Booking 9
	''' searched for ID 9 return the third child.
	''' </summary>
	Private Function FindBookingNode(ByVal treReservationNode As Common.Controls.ReservationNode, ByVal intBookingID As Integer) As Common.Controls.BookingNode

		Dim treTreeNode As Common.Controls.NavigatorNode = Nothing
		'Return booking node
		For Each treTreeNode In treReservationNode.Nodes
			If TypeOf treTreeNode Is Common.Controls.BookingNode Then
				If CType(treTreeNode, Common.Controls.BookingNode).ID = intBookingID Then
					Return CType(treTreeNode, Common.Controls.BookingNode)
				End If
			End If
		Next
		Return Nothing
	End Function

	''' <summary>
	''' Uses the same pattern one level down, scanning the booking's direct children for a
	''' ServiceOrderNode with the ID and returning Nothing when absent.
	''' </summary>
	Private Function FindServiceOrderNode(ByVal treBookingNode As Common.Controls.BookingNode, ByVal intServiceOrderID As Integer) As Common.Controls.ServiceOrderNode

		Dim treTreeNode As Common.Controls.NavigatorNode = Nothing
		'Return service order node
		For Each treTreeNode In treBookingNode.Nodes
			If TypeOf treTreeNode Is Common.Controls.ServiceOrderNode Then
				If CType(treTreeNode, Common.Controls.ServiceOrderNode).ID = intServiceOrderID Then
					Return CType(treTreeNode, Common.Controls.ServiceOrderNode)
				End If
			End If
		Next
		Return Nothing
	End Function

	''' <summary>
	''' Uses the same pattern for service order detail nodes directly under a service order.
	''' </summary>
	Private Function FindServiceOrderDetailNode(ByVal treServiceOrderNode As Common.Controls.ServiceOrderNode, ByVal intServiceOrderDetailID As Integer) As Common.Controls.ServiceOrderDetailNode

		Dim treTreeNode As Common.Controls.NavigatorNode = Nothing
		'Return service order detail node
		For Each treTreeNode In treServiceOrderNode.Nodes
			If TypeOf treTreeNode Is Common.Controls.ServiceOrderDetailNode Then
				If CType(treTreeNode, Common.Controls.ServiceOrderDetailNode).ID = intServiceOrderDetailID Then
					Return CType(treTreeNode, Common.Controls.ServiceOrderDetailNode)
				End If
			End If
		Next
		Return Nothing
	End Function

	''' <summary>
	''' Rebuilds the reservation "New" submenu from clones of menu items, filtered by the current
	''' user's security rights, and sets the report items' enabled state from the same rights. The
	''' submenu is cleared first so repeated calls do not duplicate entries.
	''' </summary>
	Private Sub InitializeContextMenus()

		Dim mnuMenuItem As MenuItem

		mnuReservationNew.MenuItems.Clear()

		If Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.BookingAdd) = True Then
			' CloneMenu is used because a Windows Forms MenuItem can belong to only one menu, and
			' the originals stay in their own menus.
			mnuReservationNew.MenuItems.Add(mnuReservationNewBooking.CloneMenu)
			mnuReservationNew.MenuItems.Add(mnuReservationNewSplitter.CloneMenu)
		End If

		' Every common "New" item needs ReservationAdd, and the reminder item also needs
		' AccessReminders.
		For Each mnuMenuItem In ctxCommonNew.MenuItems
			If mnuMenuItem Is mnuNewReminder AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReservationAdd) = True AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[AccessReminders]) = True Then
				mnuReservationNew.MenuItems.Add(mnuMenuItem.CloneMenu)
			ElseIf Not mnuMenuItem Is mnuNewReminder AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReservationAdd) = True Then
				mnuReservationNew.MenuItems.Add(mnuMenuItem.CloneMenu)
			End If
		Next

		If Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReservationAdd) = True Then
			mnuReservationNew.MenuItems.Add(mnuReservationNewUDF.CloneMenu)
		End If

		If Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReservationAdd) = True Then
			mnuReservationNew.MenuItems.Add(mnuReservationNewAttendee.CloneMenu)
		End If
		' The separator, invoice and payment items are added whatever the user's rights.
		mnuReservationNew.MenuItems.Add(mnuReservationNewSplitter2.CloneMenu) '-
		mnuReservationNew.MenuItems.Add(mnuReservationNewInvoice.CloneMenu)
		mnuReservationNew.MenuItems.Add(mnuReservationNewPayment.CloneMenu)

		' dvwCategories is reloaded for the current user here as well.
		dvwCategories = Common.List.Categories(Common.Globals.Variables.TELLERAUser.ID, True)

		' Confirmation is open to system admins, to users with report rights or to users whose
		' department is valid.
		mnuReservationConfirmation.Enabled = (Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.SystemAdmin OrElse Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReservationReportsProduce) OrElse Common.Globals.Variables.TELLERAUser.DepartmentIsValid)
		' The transaction report needs the same report access as confirmation plus
		' TransactionReport.
		mnuTransactionReport.Enabled = (Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.SystemAdmin OrElse Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReservationReportsProduce) OrElse Common.Globals.Variables.TELLERAUser.DepartmentIsValid) AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[TransactionReport])
		mnuSetupWorksheet.Enabled = Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.SetupWorksheet)
		mnuServiceOrders.Enabled = Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[ServiceOrderForms])
		mnuBanquetEventOrder.Enabled = Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[Confirmations])

		' The booking-level and print items copy the enabled state set just above, so these lines
		' must stay after those assignments.
		mnuBookingBanquetEventOrder.Enabled = mnuBanquetEventOrder.Enabled
		mnuConfirmation.Enabled = mnuReservationConfirmation.Enabled
		mnuServiceOrderPrint.Enabled = mnuServiceOrders.Enabled
	End Sub

	''' <summary>
	''' Looks up the reservation node for the form's intReservationID field and forwards it with
	''' False as the third argument.
	''' </summary>
	Private Sub LoadTool(ByVal intType As frmNavigatorTools.Tool)

		Me.LoadTool(intType, FindReservation(intReservationID), False)

	End Sub

	''' <summary>
	''' Forwards the given node with False as the third argument.
	''' </summary>
	Private Sub LoadTool(ByVal intType As frmNavigatorTools.Tool, ByVal treReservationNode As Common.Controls.ReservationNode)

		Me.LoadTool(intType, treReservationNode, False)

	End Sub
End Class
