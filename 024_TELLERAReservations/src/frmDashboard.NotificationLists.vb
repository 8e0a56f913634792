' This dashboard code runs the notifications area. It refreshes the notification rule list and the
' campus domain term list, turns action buttons on or off, and fills the detail panel for the
' selected notification. Each refresh routine first saves dashboard settings and checks again for
' pending items. It then marks the matching toolbar button with a trailing asterisk, rebinds its
' grid and reselects the row that was selected before. Tab pages in tabNotification are added and
' removed at run time from intNotificationType and the selected row, so ButtonControlNotifications
' and FillNotificationLists work on the same tab state.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Types
Imports TELLERA.Outlook
Imports TELLERA.Common.LocalData

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Class Methods "

    ''' <summary>
    ''' Sets button states and shows or hides the history tabs from the current notification type
    ''' and selection. It reads only form state, so it can be called after any grid change.
    ''' </summary>
    Private Sub ButtonControlNotifications()

        Try
            ' Security and tab control is based on the last selected row
            If intNotificationType = NotificationType.Requests Then
                ' For requests, Go To needs at least one row, no multi-select and service order
                ' update rights. The history tab is never shown for requests.
                btnGoTo.Enabled = dgvNotifications.Rows.Count > 0 AndAlso _
                                    dgvNotifications.SelectedRows.Count <= 1 AndAlso _
                                    Variables.TELLERAUser.SecurityAccess(SecurityProcess.Service_Orders_Update)
                If tabNotification.TabPages.Contains(tabHistory) Then _
                    tabNotification.TabPages.Remove(tabHistory)
            Else
                ' Other types check Security_Display access instead of service order rights. With
                ' zero or one selected row, the button is enabled as long as the grid has rows.
                btnGoTo.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.Security_Display) AndAlso _
                                    dgvNotifications.Rows.Count > 0 AndAlso _
                                    dgvNotifications.SelectedRows.Count <= 1
                ' Only 1 row can be selected for tab control processing
                If dgvNotifications.SelectedRows.Count = 1 Then
                    ' Determine to show or hide the notification history based on trigger type 
                    Select Case intNotificationType
                        Case NotificationType.Cancellations
                            ' Cancellation rows keep their trigger type in column 15. A None
                            ' trigger has no history, so the new, deleted and history tabs are all
                            ' removed.
                            Select Case CType(dgvNotifications.RowSelected.Cells(15).Value, NotificationTriggerType)
                                Case NotificationTriggerType.None
                                    If tabNotification.TabPages.Contains(tabNew) Then _
                                        tabNotification.TabPages.Remove(tabNew)
                                    If tabNotification.TabPages.Contains(tabDeleted) Then _
                                        tabNotification.TabPages.Remove(tabDeleted)
                                    If tabNotification.TabPages.Contains(tabHistory) Then _
                                        tabNotification.TabPages.Remove(tabHistory)
                                Case Else
                                    ' Column 13 of a cancellation row is the key passed to the
                                    ' history loader.
                                    GetNotificationHistory(dgvNotifications.RowSelected.Cells(13).Value, HistoryType.Cancellations)
                            End Select
                        Case NotificationType.Changes
                            ' Changes rows pass column 11, the same cell FillNotificationLists
                            ' uses to load the reservation.
                            GetNotificationHistory(dgvNotifications.RowSelected.Cells(11).Value, HistoryType.Changes)
                        Case NotificationType.Service_Orders
                            ' Service order rows are read by column name. Only a Deleted trigger
                            ' loads history; any other trigger hides the three history-related
                            ' tabs.
                            If CInt(dgvNotifications.RowSelected.Cells("TriggerType").Value) = NotificationTriggerType.Deleted Then
                                GetNotificationHistory(dgvNotifications.RowSelected.Cells("ServiceOrderID").Value, HistoryType.Service_Orders)
                            Else
                                If tabNotification.TabPages.Contains(tabNew) Then _
                                    tabNotification.TabPages.Remove(tabNew)
                                If tabNotification.TabPages.Contains(tabDeleted) Then _
                                    tabNotification.TabPages.Remove(tabDeleted)
                                If tabNotification.TabPages.Contains(tabHistory) Then _
                                    tabNotification.TabPages.Remove(tabHistory)
                            End If
                        Case NotificationType.VIP_Guests
                            ' VIP guests use a separate history loader but still pass the Changes
                            ' history type.
                            GetNotificationHistoryVIP(dgvNotifications.RowSelected.Cells(11).Value, HistoryType.Changes)
                    End Select
                Else
                    ' With no row or several rows selected, the history tabs are hidden because
                    ' they describe a single notification.
                    If tabNotification.TabPages.Contains(tabNew) Then _
                       tabNotification.TabPages.Remove(tabNew)
                    If tabNotification.TabPages.Contains(tabDeleted) Then _
                        tabNotification.TabPages.Remove(tabDeleted)
                    If tabNotification.TabPages.Contains(tabHistory) Then _
                        tabNotification.TabPages.Remove(tabHistory)
                End If
            End If

            ' The last visible column holds the reviewed flag. Reviewed stays enabled when nothing
            ' is selected; otherwise it is enabled only while that cell is not "Yes", and a null
            ' cell counts as empty.
            btnReviewed.Enabled = dgvNotifications.Rows.Count > 0 AndAlso _
                                    (dgvNotifications.RowSelected Is Nothing OrElse _
                                        Nz(dgvNotifications.RowSelected.Cells(dgvNotifications.ColumnsVisible - 1).Value, String.Empty) <> "Yes")

            ' Deletion depends on a global setting rather than on selection, so it is enabled
            ' whenever rows exist.
            btnDeleteNotification.Enabled = Variables.TELLERASettings.AllowNotificationDeletions AndAlso _
                dgvNotifications.Rows.Count > 0

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebinds the notification rule grid for the current user and keeps the earlier selection.
    ''' </summary>
    Private Sub FillNotificationRules()

        Dim intSelectedID As Integer

        Try
            SaveDashboardSettings()

            ' CheckNotifications sets NotificationsExist, which the asterisk logic below reads, so
            ' it must run first.
            CheckNotifications()

            If NotificationsExist Then
                ' The asterisk is added at most once, and Replace removes every asterisk, so
                ' repeated refreshes never stack markers. For example, "Notifications" becomes
                ' "Notifications*" and later goes back.
                If Not btnNotifications.Text.EndsWith("*") Then btnNotifications.Text += "*"
            Else
                btnNotifications.Text = btnNotifications.Text.Replace("*", String.Empty)
            End If

            If dgvNotificationRule.RowSelected IsNot Nothing Then
                ' Column 2 holds the rule ID. It is captured before the DataSource is replaced so
                ' the same rule can be reselected afterwards.
                intSelectedID = dgvNotificationRule.RowSelected.Cells(2).Value
            End If

            Dim dvwView As DataView = Common.List.NotificationRules(Variables.TELLERAUser.ID)

            If chkShowNewOnly.Checked Then
                ' The filter is appended rather than replaced, which keeps any filter the list
                ' query already set. For example, a filter X becomes "X AND New > 0".
                If dvwView.RowFilter = String.Empty Then
                    dvwView.RowFilter = "New > 0"
                Else
                    dvwView.RowFilter += " AND New > 0"
                End If
            End If

            dgvNotificationRule.DataSource = dvwView
            ' The header counts the rows left after filtering, for example "Notification Rule
            ' (4)".
            dgvNotificationRule.Columns(0).HeaderText = "Notification Rule (" & dgvNotificationRule.Rows.Count & ")"
            ' Auto-sizing runs only when no saved column layout exists, so saved widths are not
            ' overwritten.
            If Not dgvNotificationRule.ColumnsSaved Then dgvNotificationRule.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Select the last selected list item from database if exists
            If intSelectedID <> 0 Then dgvNotificationRule.SelectItem(intSelectedID)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same save, check, mark, rebind and reselect sequence as FillNotificationRules,
    ''' but for campus domain terms with course updates.
    ''' </summary>
    Private Sub FillDomainTerms()

        Dim intSelectedID As Integer, intDomain As Integer

        Try
            SaveDashboardSettings()

            CheckCourseUpdates()

            If CourseUpdatesExist Then
                If Not btnCourseUpdates.Text.EndsWith("*") Then btnCourseUpdates.Text += "*"
            Else
                btnCourseUpdates.Text = btnCourseUpdates.Text.Replace("*", String.Empty)
            End If

            If dgvDomainTerms.RowSelected IsNot Nothing Then
                intSelectedID = dgvDomainTerms.RowSelected.Cells("ID").Value
            End If

            ' Set Domain ID filter for non-SA and non-campus SA users
            If Variables.TELLERAUser.Type <> UserType.System_Admin AndAlso _
                    Not Variables.TELLERAUser.SecurityAccess(SecurityProcess.Scheduler_View_All_Campuses) Then
                ' intDomain stays 0 for system admins and for users who may view all campuses.
                ' Everyone else gets their own domain ID passed to the list.
                intDomain = Variables.TELLERAUser.DomainID
            End If

            dgvDomainTerms.DataSource = List.CampusDomainTermsCourseUpdates(intDomain)
            dgvDomainTerms.Columns(0).HeaderText = "Description (" & dgvDomainTerms.RowCount & ")"
            If Not dgvDomainTerms.ColumnsSaved Then dgvDomainTerms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Select the last selected list item from database if exists
            If intSelectedID <> 0 Then dgvDomainTerms.SelectItem(intSelectedID)

            ' Course update buttons are refreshed here only when no term is selected or the course
            ' grid is empty.
            If dgvDomainTerms.RowSelected Is Nothing OrElse dgvCourses.RowCount = 0 Then EnableCourseUpdatesButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the lower split panel for the selected notification: the tab set, the items grid for
    ''' changes and service orders, and the notified users grid.
    ''' </summary>
    Private Sub FillNotificationLists()

        ' The shared ShowDeleted flag is captured before the Try block so the Finally block can
        ' restore it even when loading fails.
        Dim blnShowDeleted As Boolean = ReservationNode.ShowDeleted

        Try
            Cursor = Cursors.WaitCursor

            dgvNotified.Clear()
            dgvItems.Clear()

            ' Control the visibility of the nofication lists
            If dgvNotifications.RowSelected Is Nothing OrElse dgvNotifications.SelectedRows.Count > 1 Then
                ' The detail panel needs exactly one selected notification. Exit Sub still runs
                ' the Finally block, which resets the cursor.
                splNotifications.Panel2Collapsed = True
                Exit Sub
            End If

            Dim row As DataGridViewRow = dgvNotificationRule.RowSelected
            Dim nodServiceOrder As ServiceOrderNode
            Dim booking As ReservationNode

            ' Records whether the panel was hidden on entry. The grid is scrolled to the selected
            ' row only when the panel is newly shown, because showing the panel shrinks the
            ' notifications grid.
            Dim blnIsVisible As Boolean = Not splNotifications.Panel2Collapsed
            ' The visitor check-in flag comes from the selected rule row, not from the
            ' notification row.
            Dim blnVisitorCheckin As Boolean = CBool(row.Cells("VisitorCheckIn").Value)

            Select Case intNotificationType
                Case NotificationType.Cancellations, NotificationType.Requests, NotificationType.VIP_Guests
                    If tabNotification.TabPages.Contains(tabItems) Then _
                        tabNotification.TabPages.Remove(tabItems)

                    splNotifications.Panel2Collapsed = False

                Case NotificationType.Changes
                    ' Tabs are rebuilt only when Items is missing. Removing and adding Notified
                    ' again places it after Items.
                    If Not tabNotification.TabPages.Contains(tabItems) Then
                        If tabNotification.TabPages.Contains(tabNew) Then _
                            tabNotification.TabPages.Remove(tabNew)
                        If tabNotification.TabPages.Contains(tabDeleted) Then _
                            tabNotification.TabPages.Remove(tabDeleted)
                        If tabNotification.TabPages.Contains(tabNotified) Then _
                            tabNotification.TabPages.Remove(tabNotified)
                        tabNotification.TabPages.Add(tabItems)
                        tabNotification.TabPages.Add(tabNotified)
                    End If

                    tabItems.Text = "New Bookings"
                    booking = New ReservationNode
                    ' Deleted bookings are included while this reservation loads. The flag is
                    ' restored right after, and again in Finally.
                    ReservationNode.ShowDeleted = True

                    ' The rule ID comes from column 2 of the rule grid, and the reservation key
                    ' comes from column 11 of the notification.
                    booking.NotificationRuleID = row.Cells(2).Value
                    booking.LoadReservation(dgvNotifications.RowSelected.Cells(11).Value)
                    booking.Refresh = True
                    dgvItems.Clear(True)
                    dgvItems.NavigatorNode = booking
                    dgvItems.ListType = NavigatorListType.Bookings
                    ' Ten columns are shown: column 3 is formatted as a date and columns 4 and 5
                    ' as times. Column 2 is hidden, and so is column 6 when multiple time zones
                    ' are enabled.
                    dgvItems.ColumnsVisible = 10
                    dgvItems.DateColumns.Add(3)
                    dgvItems.TimeColumns.Add(4)
                    dgvItems.TimeColumns.Add(5)
                    dgvItems.HiddenColumns.Add(2)
                    If Variables.TELLERASettings.MultipleTimeZones Then dgvItems.HiddenColumns.Add(6)
                    dgvItems.DataSource = booking.GetBookings()
                    ReservationNode.ShowDeleted = blnShowDeleted
                    splNotifications.Panel2Collapsed = False

                Case NotificationType.Service_Orders
                    If Not tabNotification.TabPages.Contains(tabItems) Then
                        If tabNotification.TabPages.Contains(tabNew) Then _
                            tabNotification.TabPages.Remove(tabNew)
                        If tabNotification.TabPages.Contains(tabDeleted) Then _
                            tabNotification.TabPages.Remove(tabDeleted)
                        If tabNotification.TabPages.Contains(tabNotified) Then _
                            tabNotification.TabPages.Remove(tabNotified)
                        tabNotification.TabPages.Add(tabItems)
                        tabNotification.TabPages.Add(tabNotified)
                    End If
                    tabItems.Text = "Items"
                    nodServiceOrder = New ServiceOrderNode
                    ' The shared reservation flag is also raised while service order details load.
                    ReservationNode.ShowDeleted = True
                    nodServiceOrder.ID = dgvNotifications.RowSelected.Cells("ServiceOrderID").Value
                    nodServiceOrder.Refresh = True
                    dgvItems.Clear(True)
                    dgvItems.NavigatorNode = nodServiceOrder
                    dgvItems.ListType = NavigatorListType.ServiceOrders
                    ' The category code sets both the visible column count and the node category:
                    ' ATT shows 8 columns and NOT shows 5. Any other code shows 6 columns and is
                    ' treated as DIS.
                    Select Case dgvNotifications.RowSelected.Cells("CategoryType").Value.ToString()
                        Case "ATT"
                            dgvItems.ColumnsVisible = 8
                            nodServiceOrder.CategoryType = CategoryType.ATT
                        Case "NOT"
                            dgvItems.ColumnsVisible = 5
                            nodServiceOrder.CategoryType = CategoryType.[NOT]
                        Case Else
                            dgvItems.ColumnsVisible = 6
                            nodServiceOrder.CategoryType = CategoryType.DIS
                    End Select
                    dgvItems.HiddenColumns.Add(1)
                    dgvItems.DataSource = nodServiceOrder.GetServiceOrderDetails()
                    ReservationNode.ShowDeleted = blnShowDeleted
                    ' For visitor check-in rules, the items tab is removed after it has been
                    ' filled, leaving only the notified list.
                    If blnVisitorCheckin AndAlso tabNotification.TabPages.Contains(tabItems) Then _
                        tabNotification.TabPages.Remove(tabItems)
                    splNotifications.Panel2Collapsed = False
                Case NotificationType.Messages
                    If tabNotification.TabPages.Contains(tabItems) Then _
                        tabNotification.TabPages.Remove(tabItems)
                    If tabNotification.TabPages.Contains(tabNotified) Then _
                        tabNotification.TabPages.Remove(tabNotified)
                    ' Messages have no items. Removing Notified before adding it avoids a
                    ' duplicate and puts it after any remaining tabs.
                    tabNotification.TabPages.Add(tabNotified)
                    splNotifications.Panel2Collapsed = False
            End Select

            ' Notified users are loaded for every notification type that reaches this point.
            dgvNotified.DataSource = NotifiedUsers()
            dgvNotified.Columns(0).HeaderText = "User (" & dgvNotified.Rows.Count & ")"
            If Not dgvNotified.ColumnsSaved Then dgvNotified.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Adjust the scrollbars for the last selected row
            If Not blnIsVisible Then _
                dgvNotifications.FirstDisplayedScrollingRowIndex = dgvNotifications.RowSelected.Index

            dgvNotified.ClearSelection()
            dgvItems.ClearSelection()

        Catch ex As Exception
            ErrorHandler(ex)

        Finally
            ' Restores the shared flag on every path, including errors raised while a node was
            ' loading with deleted rows enabled.
            ReservationNode.ShowDeleted = blnShowDeleted
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The parameterless overload always forwards True to FillNotifications.
    ''' </summary>
    Private Sub FillNotifications()

        FillNotifications(True)

    End Sub

#End Region

End Class
