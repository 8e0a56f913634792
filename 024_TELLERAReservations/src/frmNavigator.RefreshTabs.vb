' Keeps the navigator tree and its detail tabs in step after data changes.
' RefreshBookingDetailItems refills child lists and reselects a service order node after an item
' is added. RefreshAttachments, RefreshDrawings, RefreshComments and RefreshReminders share one
' pattern: for an item node, recount through its parent, retitle the node and its tab, and drop
' the node when the count reaches zero, carrying on with the parent. For a container node they
' recount, rebuild children when the matching Show flag is set, retitle and redisplay the tab,
' then select that node and tab. SetCommentsIcon derives the Comments tab and comment node icons
' from the selected node's Alerts flag and, on the Comments tab, rederives that flag from the
' grid.
#Region " Imports "

Imports TELLERA.Client.Core
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Controls

#End Region

#Region " frmNavigator "

Partial Public Class frmNavigator
  Inherits GenericForm

#Region "Controls"


#End Region

  #Region " Fields "

#End Region

#Region "Methods"


  ''' <summary>
  ''' Picks its path from the form's treChildGridNode. For a service order node it only stores the
  ''' next sequence number, bumps the detail count and refills that node's list. Otherwise it finds
  ''' the owning booking node, updates it unless boolNewBooking was set, and then selects the
  ''' service order node found under that booking.
  ''' </summary>
  Public Sub RefreshBookingDetailItems(ByVal objServiceOrder As ServiceOrder, ByVal treServiceOrderNode As ServiceOrderNode, ByVal intNextSequenceNumber As Integer)

    Dim boolNewBooking As Boolean
    Dim treBookingNode As BookingNode

    Try

      ' The service order branch ignores treServiceOrderNode and objServiceOrder entirely.
      If TypeOf treChildGridNode Is ServiceOrderNode Then

        'Catches the following 
        'serviceorder screen
        'booking detail screens
        'sales orders
        'purchase orders

        treChildGridNode.Refresh = True
        CType(treChildGridNode, ServiceOrderNode).NextSequenceNumber = intNextSequenceNumber
        CType(treChildGridNode, ServiceOrderNode).ServiceOrderDetailCount += 1
        FillChildList(treChildGridNode)

      Else

        'new booking or added a service order from the service order tab
        If gvData.GetFocusedDataRow Is Nothing OrElse gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then
          ' When the grid has no usable row (no focused row, no selection, or a group row first),
          ' the booking is taken from the tree's current selection instead of the grid.
          treBookingNode = treNavigator.SelectedNode
        Else

          If TypeOf treChildGridNode Is ReservationNode Then

            ' With a reservation shown in the grid, the focused row's ID column names the booking,
            ' which FindBookingNode looks up under that reservation.
            treBookingNode = FindBookingNode(treChildGridNode, CInt(gvData.GetFocusedDataRow.Item("ID")))

          ElseIf TypeOf treChildGridNode Is BookingNode Then

            treBookingNode = treChildGridNode
            ' When the grid already shows a booking's children, boolNewBooking is set, so the
            ' count bump and refill of that booking below are skipped.
            boolNewBooking = True

          End If
        End If

        If boolNewBooking = False Then
          ' The booking's parent is cast to ReservationNode, so the booking must sit directly
          ' under a reservation; marking ChargeableItemsExist happens together with the count
          ' increment.
          treBookingNode.ServiceOrderCount += 1
          CType(treBookingNode.Parent, ReservationNode).ChargeableItemsExist = True
          treBookingNode.Refresh = True
          FillChildList(treBookingNode)
        End If

        Dim treServiceOrderNodeToSelect As ServiceOrderNode = Nothing

        ' An existing node passed in wins over objServiceOrder, and only that path flags the found
        ' node for Refresh. Both are looked up by ID under treBookingNode.
        If treServiceOrderNode IsNot Nothing Then
          treServiceOrderNodeToSelect = FindServiceOrderNode(treBookingNode, treServiceOrderNode.ID)
          treServiceOrderNodeToSelect.Refresh = True
        ElseIf objServiceOrder IsNot Nothing Then
          treServiceOrderNodeToSelect = FindServiceOrderNode(treBookingNode, objServiceOrder.ID)
        End If

        treNavigator.SelectedNode = treServiceOrderNodeToSelect
        FillChildList(treServiceOrderNodeToSelect)
        ' HideSelection False keeps the selected service order highlighted after focus moves away
        ' from the tree.
        treNavigator.HideSelection = False

      End If

    Catch ex As Exception
      ' Any failure along the way goes to ErrorHandler and is not rethrown, so the tree may be
      ' left partly refreshed.
      ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' An attachment node's parent must be a reservation, booking or service order node for the first
  ''' block to act. Example: deleting the last booking attachment gives a count of 0, the tab reads
  ''' "Attachments (0)", the node is removed, and the booking block below then recounts and rebuilds
  ''' it.
  ''' </summary>
  Private Sub RefreshAttachments(ByVal treNode As NavigatorNode)

    ' These checks are separate Ifs, not ElseIf. Once a node is removed, treNode becomes its
    ' former parent, whose own Parent is never of a type tested later, so no later test matches.
    If TypeOf treNode Is AttachmentNode Then
      ' The parent's UpdateAttachments runs before AttachmentCount is read, so the node text and
      ' tab caption use the count it leaves.
      If TypeOf treNode.Parent Is ReservationNode Then
        CType(treNode.Parent, ReservationNode).UpdateAttachments()
        CType(treNode, AttachmentNode).UpdateDisplayText(CType(treNode.Parent, ReservationNode).AttachmentCount)
        tabAttachments.Text = "Attachments (" & CType(treNode.Parent, ReservationNode).AttachmentCount & ")"
        If CType(treNode.Parent, ReservationNode).AttachmentCount = 0 Then
          ' The parent is held before Remove so the later blocks and the final selection work on
          ' the node that still remains in the tree.
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
      If TypeOf treNode.Parent Is BookingNode Then
        ' Only the booking-level branch flags the attachment node itself for Refresh.
        treNode.Refresh = True
        CType(treNode.Parent, BookingNode).UpdateAttachments()
        CType(treNode, AttachmentNode).UpdateDisplayText(CType(treNode.Parent, BookingNode).AttachmentCount)
        tabAttachments.Text = "Attachments (" & CType(treNode.Parent, BookingNode).AttachmentCount & ")"
        If CType(treNode.Parent, BookingNode).AttachmentCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
      If TypeOf treNode.Parent Is ServiceOrderNode Then
        CType(treNode.Parent, ServiceOrderNode).UpdateAttachments()
        CType(treNode, AttachmentNode).UpdateDisplayText(CType(treNode.Parent, ServiceOrderNode).AttachmentCount)
        tabAttachments.Text = "Attachments (" & CType(treNode.Parent, ServiceOrderNode).AttachmentCount & ")"
        If CType(treNode.Parent, ServiceOrderNode).AttachmentCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
    End If

    If TypeOf treNode Is ReservationNode Then
      CType(treNode, ReservationNode).UpdateAttachments()
      ' Without ShowReservationAttachments the count still updates but the reservation's child
      ' nodes are not rebuilt.
      If NavigatorNode.ShowReservationAttachments Then
        treNode.Refresh = True
        CType(treNode, ReservationNode).BuildChildNodes(True)
      End If
      tabAttachments.Text = "Attachments (" & CType(treNode, ReservationNode).AttachmentCount & ")"
    End If

    If TypeOf treNode Is BookingNode Then
      CType(treNode, BookingNode).UpdateAttachments()
      If NavigatorNode.ShowBookingAttachments Then
        treNode.Refresh = True
        CType(treNode, BookingNode).BuildChildNodes(True)
      End If
      tabAttachments.Text = "Attachments (" & CType(treNode, BookingNode).AttachmentCount & ")"
    End If

    If TypeOf treNode Is ServiceOrderNode Then
      CType(treNode, ServiceOrderNode).UpdateAttachments()
      If NavigatorNode.ShowServiceOrderAttachments Then
        treNode.Refresh = True
        CType(treNode, ServiceOrderNode).BuildChildNodes(True)
      End If
      tabAttachments.Text = "Attachments (" & CType(treNode, ServiceOrderNode).AttachmentCount & ")"
    End If

    ' The grid is redrawn in place only when the tab is already showing; otherwise the tab switch
    ' at the end brings it forward.
    If tabNavigator.SelectedTab Is tabAttachments Then
      DisplayAttachments()
    End If

    ' With empty tabs hidden, a tab page missing because the count was zero has to be restored by
    ' SetTabs before it can be selected.
    If TELLERAUser.NavigatorHideEmptyTabs AndAlso Not tabNavigator.TabPages.Contains(tabAttachments) Then
      SetTabs(treNode)
    End If

    ' Reselecting only when the node differs avoids reselecting a node that is already current;
    ' Focus returns keyboard focus to the tree.
    If treNavigator.SelectedNode IsNot treNode Then
      treNavigator.SelectedNode = treNode
      treNavigator.Focus()
    End If

    If tabNavigator.SelectedTab IsNot tabAttachments Then
      tabNavigator.SelectedTab = tabAttachments
    End If

  End Sub

  ''' <summary>
  ''' Unlike the other refreshes, drawing items are handled only under bookings, and only
  ''' BookingNode gets the container treatment.
  ''' </summary>
  Private Sub RefreshDrawings(ByVal treNode As NavigatorNode)

    If TypeOf treNode Is DrawingNode AndAlso TypeOf treNode.Parent Is BookingNode Then
      treNode.Refresh = True
      CType(treNode.Parent, BookingNode).UpdateDrawings()
      CType(treNode, DrawingNode).UpdateDisplayText(CType(treNode.Parent, BookingNode).DrawingCount)
      tabDrawings.Text = "Drawings (" & CType(treNode.Parent, BookingNode).DrawingCount & ")"
      ' At zero drawings the drawing node is removed and the booking carries on as treNode, so the
      ' next block recounts and rebuilds it.
      If CType(treNode.Parent, BookingNode).DrawingCount = 0 Then
        Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
        treNode.Remove()
        treNode = treParent
      End If
    End If

    If TypeOf treNode Is BookingNode Then
      CType(treNode, BookingNode).UpdateDrawings()
      If NavigatorNode.ShowBookingDrawings Then
        treNode.Refresh = True
        CType(treNode, BookingNode).BuildChildNodes(True)
      End If
      tabDrawings.Text = "Drawings (" & CType(treNode, BookingNode).DrawingCount & ")"
    End If

    If tabNavigator.SelectedTab Is tabDrawings Then
      DisplayDrawings()
    End If

    ' Restores a Drawings page that was hidden for being empty before it is selected below.
    If TELLERAUser.NavigatorHideEmptyTabs AndAlso Not tabNavigator.TabPages.Contains(tabDrawings) Then
      SetTabs(treNode)
    End If

    If treNavigator.SelectedNode IsNot treNode Then
      treNavigator.SelectedNode = treNode
      treNavigator.Focus()
    End If

    If tabNavigator.SelectedTab IsNot tabDrawings Then
      tabNavigator.SelectedTab = tabDrawings
    End If

  End Sub

  Private Sub RefreshComments(ByVal treNode As NavigatorNode)

    ' The separate Ifs rely on treNode becoming the former parent after Remove, as in
    ' RefreshAttachments.
    If TypeOf treNode Is CommentNode Then
      ' Each level recounts first so CommentCount, the node text and the tab caption agree.
      If TypeOf treNode.Parent Is ReservationNode Then
        CType(treNode.Parent, ReservationNode).UpdateComments()
        CType(treNode, CommentNode).UpdateDisplayText(CType(treNode.Parent, ReservationNode).CommentCount)
        tabComments.Text = "Comments (" & CType(treNode.Parent, ReservationNode).CommentCount & ")"
        If CType(treNode.Parent, ReservationNode).CommentCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
      If TypeOf treNode.Parent Is BookingNode Then
        ' As with attachments, only the booking-level comment node gets Refresh set.
        treNode.Refresh = True
        CType(treNode.Parent, BookingNode).UpdateComments()
        CType(treNode, CommentNode).UpdateDisplayText(CType(treNode.Parent, BookingNode).CommentCount)
        tabComments.Text = "Comments (" & CType(treNode.Parent, BookingNode).CommentCount & ")"
        If CType(treNode.Parent, BookingNode).CommentCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
      If TypeOf treNode.Parent Is ServiceOrderNode Then
        CType(treNode.Parent, ServiceOrderNode).UpdateComments()
        CType(treNode, CommentNode).UpdateDisplayText(CType(treNode.Parent, ServiceOrderNode).CommentCount)
        tabComments.Text = "Comments (" & CType(treNode.Parent, ServiceOrderNode).CommentCount & ")"
        If CType(treNode.Parent, ServiceOrderNode).CommentCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
    End If

    If TypeOf treNode Is ReservationNode Then
      CType(treNode, ReservationNode).UpdateComments()
      ' Children are rebuilt only when reservation comments are shown in the tree; the tab caption
      ' is updated either way.
      If NavigatorNode.ShowReservationComments Then
        treNode.Refresh = True
        CType(treNode, ReservationNode).BuildChildNodes(True)
      End If
      tabComments.Text = "Comments (" & CType(treNode, ReservationNode).CommentCount & ")"
    End If

    If TypeOf treNode Is BookingNode Then
      CType(treNode, BookingNode).UpdateComments()
      If NavigatorNode.ShowBookingComments Then
        treNode.Refresh = True
        CType(treNode, BookingNode).BuildChildNodes(True)
      End If
      tabComments.Text = "Comments (" & CType(treNode, BookingNode).CommentCount & ")"
    End If

    If TypeOf treNode Is ServiceOrderNode Then
      CType(treNode, ServiceOrderNode).UpdateComments()
      If NavigatorNode.ShowServiceOrderComments Then
        treNode.Refresh = True
        CType(treNode, ServiceOrderNode).BuildChildNodes(True)
      End If
      tabComments.Text = "Comments (" & CType(treNode, ServiceOrderNode).CommentCount & ")"
    End If

    ' Only an already visible Comments tab is redisplayed here.
    If tabNavigator.SelectedTab Is tabComments Then
      DisplayComments()
    End If

    ' Restores a hidden, empty Comments page through SetTabs before it is selected below.
    If TELLERAUser.NavigatorHideEmptyTabs AndAlso Not tabNavigator.TabPages.Contains(tabComments) Then
      SetTabs(treNode)
    End If

    If treNavigator.SelectedNode IsNot treNode Then
      treNavigator.SelectedNode = treNode
      treNavigator.Focus()
    End If

    If tabNavigator.SelectedTab IsNot tabComments Then
      tabNavigator.SelectedTab = tabComments
    End If

  End Sub

  ''' <summary>
  ''' Depends on treSelectedNode being current. Image index 11 is the default and 35 the alert
  ''' image, used for both the tab and the CommentNode children.
  ''' </summary>
  Private Sub SetCommentsIcon()

    Dim blnHasAlerts As Boolean
    Dim treChildNode As NavigatorNode

    Try

      ' Reset first so a node without alerts, or of another type, leaves the tab on the default
      ' image.
      tabComments.ImageIndex = 11

      If TypeOf treSelectedNode Is ReservationNode Then
        blnHasAlerts = CType(treSelectedNode, ReservationNode).Alerts
      ElseIf TypeOf treSelectedNode Is BookingNode Then
        blnHasAlerts = CType(treSelectedNode, BookingNode).Alerts
      ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then
        blnHasAlerts = CType(treSelectedNode, ServiceOrderNode).Alerts
      End If

      If blnHasAlerts = True Then

        tabComments.ImageIndex = 35

        ' Comment children get the alert image only when the node's Alerts flag was set.
        For Each treChildNode In treSelectedNode.Nodes
          If TypeOf treChildNode Is CommentNode Then
            treChildNode.ImageIndex = 35
            treChildNode.SelectedImageIndex = 35
          End If
        Next

      End If

      ' Viewing the Comments tab clears the Alerts flag and resets child icons, then the grid
      ' decides whether alerts remain.
      If tabNavigator.SelectedTab Is tabComments Then

        If TypeOf treSelectedNode Is ReservationNode Then
          CType(treSelectedNode, ReservationNode).Alerts = False
        ElseIf TypeOf treSelectedNode Is BookingNode Then
          CType(treSelectedNode, BookingNode).Alerts = False
        ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then
          CType(treSelectedNode, ServiceOrderNode).Alerts = False
        End If

        For Each treChildNode In treSelectedNode.Nodes
          If TypeOf treChildNode Is CommentNode Then
            treChildNode.ImageIndex = 11
            treChildNode.SelectedImageIndex = 11
          End If
        Next

        ' The first grid row whose Alert cell is True restores the flag and the alert images, and
        ' Exit For stops the scan. Example: rows False, True, False set the flag back at the
        ' second row and skip the third.
        For Each objectRow As System.Windows.Forms.DataGridViewRow In dgvComments.Rows
          If CBool(objectRow.Cells.Item("Alert").Value) = True Then

            tabComments.ImageIndex = 35

            If TypeOf treSelectedNode Is ReservationNode Then
              CType(treSelectedNode, ReservationNode).Alerts = True
            ElseIf TypeOf treSelectedNode Is BookingNode Then
              CType(treSelectedNode, BookingNode).Alerts = True
            ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then
              CType(treSelectedNode, ServiceOrderNode).Alerts = True
            End If

            For Each treChildNode In treSelectedNode.Nodes
              If TypeOf treChildNode Is CommentNode Then
                treChildNode.ImageIndex = 35
                treChildNode.SelectedImageIndex = 35
              End If
            Next

            Exit For

          End If
        Next

      End If

    Catch ex As Exception
      ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Reminder items follow the attachments pattern: separate Ifs, so a node removed at zero count
  ''' is replaced by its former parent, and that parent is then recounted by its own block below.
  ''' </summary>
  Private Sub RefreshReminders(ByVal treNode As NavigatorNode)

    If TypeOf treNode Is ReminderNode Then
      ' The parent recounts before ReminderCount is read, so the node text and the tab caption
      ' show the updated number.
      If TypeOf treNode.Parent Is ReservationNode Then
        CType(treNode.Parent, ReservationNode).UpdateReminders()
        CType(treNode, ReminderNode).UpdateDisplayText(CType(treNode.Parent, ReservationNode).ReminderCount)
        tabReminders.Text = "Reminders (" & CType(treNode.Parent, ReservationNode).ReminderCount & ")"
        If CType(treNode.Parent, ReservationNode).ReminderCount = 0 Then
          ' The parent is held before Remove so the blocks below continue with the reservation.
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
      If TypeOf treNode.Parent Is BookingNode Then
        ' Only under a booking is the reminder node itself flagged for Refresh.
        treNode.Refresh = True
        CType(treNode.Parent, BookingNode).UpdateReminders()
        CType(treNode, ReminderNode).UpdateDisplayText(CType(treNode.Parent, BookingNode).ReminderCount)
        tabReminders.Text = "Reminders (" & CType(treNode.Parent, BookingNode).ReminderCount & ")"
        If CType(treNode.Parent, BookingNode).ReminderCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
      If TypeOf treNode.Parent Is ServiceOrderNode Then
        CType(treNode.Parent, ServiceOrderNode).UpdateReminders()
        CType(treNode, ReminderNode).UpdateDisplayText(CType(treNode.Parent, ServiceOrderNode).ReminderCount)
        tabReminders.Text = "Reminders (" & CType(treNode.Parent, ServiceOrderNode).ReminderCount & ")"
        If CType(treNode.Parent, ServiceOrderNode).ReminderCount = 0 Then
          Dim treParent As NavigatorNode = CType(treNode.Parent, NavigatorNode)
          treNode.Remove()
          treNode = treParent
        End If
      End If
    End If

    If TypeOf treNode Is ReservationNode Then
      CType(treNode, ReservationNode).UpdateReminders()
      ' Rebuild of child nodes depends on ShowReservationReminders; the count and caption update
      ' regardless.
      If NavigatorNode.ShowReservationReminders Then
        treNode.Refresh = True
        CType(treNode, ReservationNode).BuildChildNodes(True)
      End If
      tabReminders.Text = "Reminders (" & CType(treNode, ReservationNode).ReminderCount & ")"
    End If

    If TypeOf treNode Is BookingNode Then
      CType(treNode, BookingNode).UpdateReminders()
      If NavigatorNode.ShowBookingReminders Then
        treNode.Refresh = True
        CType(treNode, BookingNode).BuildChildNodes(True)
      End If
      tabReminders.Text = "Reminders (" & CType(treNode, BookingNode).ReminderCount & ")"
    End If

    If TypeOf treNode Is ServiceOrderNode Then
      CType(treNode, ServiceOrderNode).UpdateReminders()
      If NavigatorNode.ShowServiceOrderReminders Then
        treNode.Refresh = True
        CType(treNode, ServiceOrderNode).BuildChildNodes(True)
      End If
      tabReminders.Text = "Reminders (" & CType(treNode, ServiceOrderNode).ReminderCount & ")"
    End If

    If tabNavigator.SelectedTab Is tabReminders Then
      DisplayReminders()
    End If

    ' Restores the Reminders page if it was hidden as empty, before it is selected at the end.
    If TELLERAUser.NavigatorHideEmptyTabs AndAlso Not tabNavigator.TabPages.Contains(tabReminders) Then
      SetTabs(treNode)
    End If

    If treNavigator.SelectedNode IsNot treNode Then
      treNavigator.SelectedNode = treNode
      treNavigator.Focus()
    End If

    ' Always finishes with the Reminders tab showing for the node selected above.
    If tabNavigator.SelectedTab IsNot tabReminders Then
      tabNavigator.SelectedTab = tabReminders
    End If

  End Sub
#End Region

End Class

#End Region
