' Handles the actions on a selected notification in the dashboard's two grids: the rule grid picks
' a notification rule, and the notifications grid lists that rule's notifications. Each action
' branches on the shared intNotificationType value. Each notification type returns its own column
' layout, so record IDs are read from different cell positions or column names per type. Delete
' and mark-as-reviewed both send one tellera_RES_Notification_Edit call per selected notification
' row and then refill the grids. Notifications builds the filtered, sorted view the list shows,
' and NotifiedUsers fetches who received one notification.
Imports TELLERA.Common.Globals

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm


    ''' <summary>
    ''' Opens the record behind the selected notification in one of three ways: through the MDI
    ''' parent's NewNavigator with one, two or three IDs, in a visitors window, or in a modal web
    ''' user editor. It then marks the notification reviewed when the user's
    ''' ReviewNotificationsOnOpen setting is on.
    ''' </summary>
    Private Sub GoToNotificationRecord()

        Try
            Dim row As DataGridViewRow

            ' The check is on the notifications grid, so the warning appears whenever no
            ' notification is selected, even if a rule is selected.
            If dgvNotifications.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' row comes from the rule grid, not the notifications grid, so the VisitorCheckIn and
            ' UDFParentType values below are read from the selected rule.
            row = dgvNotificationRule.RowSelected

            ' The case decides how many IDs go to NewNavigator: catering and security pass one, AV
            ' passes two, and Order, or UDF on an Order parent, passes reservation, booking and
            ' service order IDs.
            Select Case CType(intNotificationType, TELLERA.Common.Constants.NotificationType)

                Case TELLERA.Common.Constants.NotificationType.NewAV
                    ' For AV the cell at index 14 goes first and the cell at index 13 second;
                    ' index 13 is also the @RecordID used when deleting or reviewing AV
                    ' notifications.
                    CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells(14).Value), CInt(dgvNotifications.RowSelected.Cells(13).Value))

                Case TELLERA.Common.Constants.NotificationType.NewCatering
                    CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells(11).Value))

                Case TELLERA.Common.Constants.NotificationType.NewSecurity
                    CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells(11).Value))

                Case TELLERA.Common.Constants.NotificationType.Order
                    ' When the selected rule is a visitor check-in rule, the order opens a
                    ' visitors window instead of the navigator.
                    If CType(row.Cells("VisitorCheckIn").Value, Boolean) Then

                        ' Any visitors window already opened from the dashboard is closed first,
                        ' so at most one dashboard-opened visitors window exists after this
                        ' branch; windows opened elsewhere stay open.
                        For Each frmOpenForm As Form In CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).GetForms
                            If TypeOf frmOpenForm Is frmVisitors AndAlso CType(frmOpenForm, frmVisitors).VisitorFromDashboard Then
                                frmOpenForm.Close()
                            End If
                        Next

                        Dim dteVisitorDate As Date = CDate(dgvNotifications.RowSelected.Cells("Date").Value)
                        Dim intBuildingID As Integer = CInt(dgvNotifications.RowSelected.Cells("BuildingID").Value)
                        Dim intServiceOrderDetailID As Integer = CInt(dgvNotifications.RowSelected.Cells("ServiceOrderDetailID").Value)

                        ' The new window is parented to the same MDI parent as the dashboard and
                        ' shown modeless, so this method returns while it stays open.
                        Dim frmVisitor As New frmVisitors(dteVisitorDate, intBuildingID, intServiceOrderDetailID)
                        frmVisitor.MdiParent = MdiParent
                        frmVisitor.Show()
                    Else
                        ' Without check-in, the order opens in the navigator at its reservation,
                        ' booking and service order, read by column name rather than position.
                        CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells("ReservationID").Value), CInt(dgvNotifications.RowSelected.Cells("BookingID").Value), CInt(dgvNotifications.RowSelected.Cells("ServiceOrderID").Value))
                    End If

                Case TELLERA.Common.Constants.NotificationType.AttendanceChangeRequest
                    Dim userTemp As New TELLERA.Configuration.WebUser
                    ' The cell at index 4 holds the web user ID; the same value is sent as
                    ' @RecordID on delete and review.
                    userTemp.Load(CInt(dgvNotifications.RowSelected.Cells(4).Value))
                    Dim frm As New TELLERA.Configuration.frmWebUserEdit(userTemp)
                    ' The editor is shown modally, so Dispose runs only after the user closes it.
                    frm.ShowDialog(MdiParent)
                    frm.Dispose()

                Case TELLERA.Common.Constants.NotificationType.UDF
                    ' UDF rules resolve by the rule's parent type: Booking and Reservation open
                    ' only the reservation, AddOnService adds the booking, and Order adds the
                    ' service order as well.
                    Select Case CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType)
                        Case TELLERA.Common.Constants.ParentType.Booking, _
                            TELLERA.Common.Constants.ParentType.Reservation
                            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells("ReservationID").Value))

                        Case TELLERA.Common.Constants.ParentType.AddOnService
                            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells("ReservationID").Value), CInt(dgvNotifications.RowSelected.Cells("BookingID").Value))

                        Case TELLERA.Common.Constants.ParentType.Order
                            CType(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvNotifications.RowSelected.Cells("ReservationID").Value), CInt(dgvNotifications.RowSelected.Cells("BookingID").Value), CInt(dgvNotifications.RowSelected.Cells("ServiceOrderID").Value))
                    End Select
            End Select

            ' Passing True skips the confirmation prompt in MarkAsReviewed and makes it return
            ' quietly if no notification row is selected.
            If Variables.TELLERAUser.ReviewNotificationsOnOpen AndAlso btnReviewed.Enabled = True Then
                MarkAsReviewed(True)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes each selected notification by calling tellera_RES_Notification_Edit with EditType
    ''' Delete, after a Yes/No confirmation whose default button is No.
    ''' </summary>
    Private Sub DeleteNotification()

        Try
            Dim rowSelected As DataGridViewRow = dgvNotificationRule.RowSelected
            ' The rule row's index is kept so the same position can be reselected after
            ' FillNotificationRules refills the rule list.
            Dim intIndex As Integer = rowSelected.Index
            Dim ds As New TELLERA.Common.DataAccessComponent(True)
            Dim pcParameters As SqlClient.SqlParameterCollection = ds.ParameterCollection

            If dgvNotifications.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("Is it OK to delete the selected items?", "Delete", MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            ' blnCheckNotifications is set before any database call and stays set even if a call
            ' below throws.
            blnCheckNotifications = True

            ' One data component is reused for every selected row; its parameter collection is
            ' cleared at the start of each pass so the previous row's parameters are not sent
            ' again.
            For Each row As DataGridViewRow In dgvNotifications.SelectedRows

                pcParameters.Clear()
                pcParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Delete
                ' Each type keys the notification by @NotificationRuleID plus either @RecordID or
                ' @ReservationID. Catering, and UDF rules on a Booking or Reservation, use
                ' @ReservationID. The cell positions match those used in MarkAsReviewed.
                Select Case CType(intNotificationType, TELLERA.Common.Constants.NotificationType)

                    Case TELLERA.Common.Constants.NotificationType.NewAV
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(15).Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells(13).Value

                    Case TELLERA.Common.Constants.NotificationType.NewCatering
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(12).Value
                        pcParameters.Add("@ReservationID", SqlDbType.Int).Value = row.Cells(11).Value

                    Case TELLERA.Common.Constants.NotificationType.NewSecurity
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(12).Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells(11).Value

                    Case TELLERA.Common.Constants.NotificationType.Order
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells("ServiceOrderID").Value

                    Case TELLERA.Common.Constants.NotificationType.AttendanceChangeRequest
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(5).Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells(4).Value

                    Case TELLERA.Common.Constants.NotificationType.UDF
                        Select Case CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType)
                            Case TELLERA.Common.Constants.ParentType.Booking, _
                                TELLERA.Common.Constants.ParentType.Reservation
                                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                                pcParameters.Add("@ReservationID", SqlDbType.Int).Value = row.Cells("ReservationID").Value

                            Case TELLERA.Common.Constants.ParentType.AddOnService
                                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                                pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells("BookingID").Value

                            Case TELLERA.Common.Constants.ParentType.Order
                                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                                pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells("ServiceOrderID").Value
                        End Select
                End Select
                ' The delete request also carries the reviewed flag and the current user's ID, the
                ' same trailing parameters as a review update.
                pcParameters.Add("@Reviewed", SqlDbType.Bit).Value = 1
                pcParameters.Add("@ReviewedBy", SqlDbType.Int).Value = Variables.TELLERAUser.ID

                ds.Execute("tellera_RES_Notification_Edit", pcParameters)
            Next

            ' NotificationCheck and PersistConnection are set through the class name, so they are
            ' Shared and affect every DataAccessComponent, not just this instance.
            TELLERA.Common.DataAccessComponent.NotificationCheck = True
            TELLERA.Common.DataAccessComponent.PersistConnection = False
            ds.Dispose()
            ds = Nothing
            pcParameters = Nothing

            FillNotificationRules()
            ' Example: with rule row 4 selected and five rules before the delete, row 4 is
            ' reselected only if the refilled list still has at least five rows; otherwise this
            ' code selects no rule row.
            If dgvNotificationRule.Rows.Count > intIndex Then
                dgvNotificationRule.Rows(intIndex).Selected = True
            End If
            ' FillNotifications then reloads the list for whichever rule is now selected.
            FillNotifications()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Parameterless overload for the interactive action: it always asks for confirmation and warns
    ''' when nothing is selected.
    ''' </summary>
    Private Sub MarkAsReviewed()
        MarkAsReviewed(False)
    End Sub

    ''' <summary>
    ''' Updates each selected notification with EditType Update and Reviewed = 1 for the current
    ''' user. It then refills the rule grid and restores the earlier sort and a selected row.
    ''' </summary>
    Private Sub MarkAsReviewed(ByVal blnForceReview As Boolean)

        Dim intSelecteRow As Integer

        Try
            Dim intNotificationRuleID As Integer = CInt(dgvNotificationRule.RowSelected.Cells(2).Value)
            Dim ds As New TELLERA.Common.DataAccessComponent(True)
            Dim pcParameters As SqlClient.SqlParameterCollection = ds.ParameterCollection

            If dgvNotifications.SelectedRows.Count = 0 Then
                ' With blnForceReview, an empty selection is not an error; the call from
                ' GoToNotificationRecord just returns without a message.
                If blnForceReview Then Exit Sub
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not blnForceReview Then
                If MessageBox.Show("Is it OK to mark the selected items as 'Reviewed'?", "Mark As Reviewed", MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            End If

            ' The current sort expression is saved before the update so it can be reapplied after
            ' the refill.
            Dim strSort As String = CType(dgvNotifications.DataSource, DataView).Sort
            blnCheckNotifications = True

            For Each row As DataGridViewRow In dgvNotifications.SelectedRows
                pcParameters.Clear()
                ' Each type gets the same keys and cells as in DeleteNotification; only EditType
                ' differs.
                pcParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Update
                Select Case CType(intNotificationType, TELLERA.Common.Constants.NotificationType)

                    Case TELLERA.Common.Constants.NotificationType.NewAV
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(15).Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells(13).Value
                        ' intSelecteRow takes the value of the cell whose index equals
                        ' dgvNotifications.ColumnsVisible. Every branch overwrites it, so after
                        ' the loop it holds the last processed row's value, which SelectItem uses
                        ' to reselect a row.
                        intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                    Case TELLERA.Common.Constants.NotificationType.NewCatering
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(12).Value
                        pcParameters.Add("@ReservationID", SqlDbType.Int).Value = row.Cells(11).Value
                        intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                    Case TELLERA.Common.Constants.NotificationType.NewSecurity
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(12).Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells(11).Value
                        intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                    Case TELLERA.Common.Constants.NotificationType.Order
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells("ServiceOrderID").Value
                        intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                    Case TELLERA.Common.Constants.NotificationType.AttendanceChangeRequest
                        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(5).Value
                        pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells(4).Value
                        intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                    Case TELLERA.Common.Constants.NotificationType.UDF
                        Select Case CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType)
                            Case TELLERA.Common.Constants.ParentType.Booking, _
                                TELLERA.Common.Constants.ParentType.Reservation
                                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                                pcParameters.Add("@ReservationID", SqlDbType.Int).Value = row.Cells("ReservationID").Value
                                intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                            Case TELLERA.Common.Constants.ParentType.AddOnService
                                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                                pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells("BookingID").Value
                                intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)

                            Case TELLERA.Common.Constants.ParentType.Order
                                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells("NotificationRuleID").Value
                                pcParameters.Add("@RecordID", SqlDbType.Int).Value = row.Cells("ServiceOrderID").Value
                                intSelecteRow = CInt(row.Cells(dgvNotifications.ColumnsVisible).Value)
                        End Select
                End Select
                pcParameters.Add("@Reviewed", SqlDbType.Bit).Value = 1
                pcParameters.Add("@ReviewedBy", SqlDbType.Int).Value = Variables.TELLERAUser.ID

                ds.Execute("tellera_RES_Notification_Edit", pcParameters)
            Next

            TELLERA.Common.DataAccessComponent.NotificationCheck = True
            TELLERA.Common.DataAccessComponent.PersistConnection = False
            ds.Dispose()
            ds = Nothing
            pcParameters = Nothing

            FillNotificationRules()
            ' Sort and selection are restored only when the grid still has a data source; the
            ' saved sort string is applied to whatever DataView the grid now holds.
            If Not dgvNotifications.DataSource Is Nothing Then
                CType(dgvNotifications.DataSource, DataView).Sort = strSort
                dgvNotifications.SelectItem(intSelecteRow)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Parameterless overload that always reloads from the database.
    ''' </summary>
    Private Function Notifications() As DataView
        Return Notifications(True)
    End Function

    ''' <summary>
    ''' Builds the view for the notifications grid. With blnRefresh True it runs
    ''' tellera_RES_Notifications for the selected rule and current user. With False it works on a
    ''' copy of the grid's current table, so filters can change without a database call.
    ''' </summary>
    Private Function Notifications(ByVal blnRefresh As Boolean) As DataView

        Try
            Dim ds As New TELLERA.Common.DataAccessComponent
            Dim pcParameters As SqlClient.SqlParameterCollection = ds.ParameterCollection
            Dim row As DataGridViewRow = dgvNotificationRule.RowSelected
            Dim dvRet As DataView
            Dim strSort As String = String.Empty
            Dim strFilter As String = String.Empty

            If blnRefresh Then
                ' Returns Nothing without querying when no rule is selected; the False path
                ' instead reads the grid's existing DataView.
                If dgvNotificationRule.RowSelected Is Nothing Then Return Nothing
                pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(2).Value
                pcParameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                ' The sort expression is chosen per type and passed to Retrieve; bracketed column
                ' names contain spaces. For example, an Order rule sorts by "[Date Added],
                ' Category, Start".
                Select Case CType(intNotificationType, TELLERA.Common.Constants.NotificationType)
                    Case TELLERA.Common.Constants.NotificationType.NewAV
                        strSort = "[Date Added], [Booking Date], Start, Room"

                    Case TELLERA.Common.Constants.NotificationType.NewCatering, _
                          TELLERA.Common.Constants.NotificationType.NewSecurity
                        strSort = "[Date Added]"

                    Case TELLERA.Common.Constants.NotificationType.Order
                        strSort = "[Date Added], Category, Start"

                    Case TELLERA.Common.Constants.NotificationType.AttendanceChangeRequest
                        strSort = "[Date Added], User"

                    Case TELLERA.Common.Constants.NotificationType.UDF
                        Select Case CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType)
                            Case TELLERA.Common.Constants.ParentType.Booking, _
                                TELLERA.Common.Constants.ParentType.Reservation
                                strSort = "[Date Added]"

                            Case TELLERA.Common.Constants.ParentType.AddOnService
                                strSort = "[Date Added], [Booking Date], Start, Room"

                            Case TELLERA.Common.Constants.ParentType.Order
                                strSort = "[Date Added], Category, Start"

                        End Select
                End Select
                ' Retrieve takes the sort expression as its second argument; @NotificationRuleID
                ' comes from rule grid cell 2.
                dvRet = ds.Retrieve("tellera_RES_Notifications", strSort, pcParameters)
            Else
                ' Table.Copy gives the new view its own rows, so the date adjustment below edits
                ' the copy and not the table bound to the grid.
                dvRet = New DataView(CType(dgvNotifications.DataSource, DataView).Table.Copy)
                dvRet.Sort = CType(dgvNotifications.DataSource, DataView).Sort
            End If

            ' The upcoming-only filter applies only while chkOld is unchecked, and only to AV,
            ' Order, and UDF rules whose parent is AddOnService or Order. Catering, security,
            ' attendance and Booking or Reservation UDF rules never get this filter.
            If Not chkOld.Checked AndAlso intNotificationType <> TELLERA.Common.Constants.NotificationType.NewSecurity AndAlso _
                intNotificationType <> TELLERA.Common.Constants.NotificationType.AttendanceChangeRequest AndAlso _
                intNotificationType <> TELLERA.Common.Constants.NotificationType.NewCatering Then

                If intNotificationType <> TELLERA.Common.Constants.NotificationType.UDF OrElse _
                    CInt(row.Cells("UDFParentType").Value) = TELLERA.Common.Constants.ParentType.AddOnService OrElse _
                    CInt(row.Cells("UDFParentType").Value) = TELLERA.Common.Constants.ParentType.Order Then
                    ' GetNowOffSet is turned into a string and wrapped in quotes to form a literal
                    ' in the RowFilter expression compared against GMTStartTime.
                    strFilter = "GMTStartTime >= '" & CType(TELLERA.Common.Functions.GetNowOffSet(), String) & "'"
                End If
            End If

            ' The review filters are joined with AND. Example: an Order rule with chkOld and
            ' chkReviewed unchecked and chkUnreviewed checked gives "GMTStartTime >= '<now>' AND
            ' Reviewed Is Null". If both review boxes are unchecked, the filter asks for Reviewed
            ' both null and not null, so no rows pass.
            If Not chkReviewed.Checked Then
                If strFilter = String.Empty Then
                    strFilter = "Reviewed Is Null"
                Else
                    strFilter = strFilter & " AND Reviewed Is Null"
                End If
            End If

            If Not chkUnreviewed.Checked Then
                If strFilter = String.Empty Then
                    strFilter = "Reviewed Is Not Null"
                Else
                    strFilter = strFilter & " AND Reviewed Is Not Null"
                End If
            End If
            dvRet.RowFilter = strFilter

            ' Only rows passing RowFilter are visited. A row whose Date Added still equals
            ' NotificationAdded is shifted by ServerTimeZoneOffsetMinutes and passed through
            ' ConvertAuditDate; once the value has changed it no longer matches, so a later call
            ' with blnRefresh False does not shift it again. Example: an offset of -300 turns
            ' 14:00 into 09:00 before ConvertAuditDate.
            For Each row_View As DataRowView In dvRet
                If row_View("Date Added") = row_View("NotificationAdded") Then
                    row_View("Date Added") = Functions.ConvertAuditDate(CType(row_View("Date Added"), Date).AddMinutes(CDbl(Variables.TELLERASettings.ServerTimeZoneOffsetMinutes)))
                End If
            Next

            ds.Dispose()
            ds = Nothing
            pcParameters = Nothing

            Return dvRet

        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Returns the users who received the selected notification, sorted by User and looked up by
    ''' rule, record or reservation ID and notification date. It has no Try block, so errors reach
    ''' the caller.
    ''' </summary>
    Private Function NotifiedUsers() As DataView

        Dim ds As New TELLERA.Common.DataAccessComponent
        Dim pcParameters As SqlClient.SqlParameterCollection = ds.ParameterCollection
        Dim row As DataGridViewRow = dgvNotificationRule.RowSelected
        Dim intID As Integer
        Dim dteDate As Date

        ' The date comes from cell 16 for AV, cell 13 for catering and security, cell 6 for
        ' attendance changes, and NotificationAdded for named-column types. The ID uses the same
        ' cells as delete and review.
        Select Case CType(intNotificationType, TELLERA.Common.Constants.NotificationType)
            Case TELLERA.Common.Constants.NotificationType.NewAV
                intID = CInt(dgvNotifications.RowSelected.Cells(13).Value)
                dteDate = CDate(dgvNotifications.RowSelected.Cells(16).Value)

            Case TELLERA.Common.Constants.NotificationType.Order
                intID = CInt(dgvNotifications.RowSelected.Cells("ServiceOrderID").Value)
                dteDate = CDate(dgvNotifications.RowSelected.Cells("NotificationAdded").Value)

            Case TELLERA.Common.Constants.NotificationType.NewCatering, _
                 TELLERA.Common.Constants.NotificationType.NewSecurity
                intID = CInt(dgvNotifications.RowSelected.Cells(11).Value)
                dteDate = CDate(dgvNotifications.RowSelected.Cells(13).Value)

            Case TELLERA.Common.Constants.NotificationType.AttendanceChangeRequest
                intID = CInt(dgvNotifications.RowSelected.Cells(4).Value)
                dteDate = CDate(dgvNotifications.RowSelected.Cells(6).Value)

            Case TELLERA.Common.Constants.NotificationType.UDF
                Select Case CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType)
                    Case TELLERA.Common.Constants.ParentType.Booking, _
                        TELLERA.Common.Constants.ParentType.Reservation
                        intID = CInt(dgvNotifications.RowSelected.Cells("ReservationID").Value)
                        dteDate = CDate(dgvNotifications.RowSelected.Cells("NotificationAdded").Value)

                    Case TELLERA.Common.Constants.ParentType.AddOnService
                        intID = CInt(dgvNotifications.RowSelected.Cells("BookingID").Value)
                        dteDate = CDate(dgvNotifications.RowSelected.Cells("NotificationAdded").Value)

                    Case TELLERA.Common.Constants.ParentType.Order
                        intID = CInt(dgvNotifications.RowSelected.Cells("ServiceOrderID").Value)
                        dteDate = CDate(dgvNotifications.RowSelected.Cells("NotificationAdded").Value)

                End Select
        End Select

        ' The rule ID is read from index 2 of the rule row, the same cell the Notifications query
        ' uses.
        pcParameters.Add("@NotificationRuleID", SqlDbType.Int).Value = row.Cells(2).Value
        ' Catering and UDF rules on Reservation or Booking are keyed by @ReservationID. Every
        ' other type uses @RecordID. This mirrors the parameters sent to
        ' tellera_RES_Notification_Edit.
        If intNotificationType = TELLERA.Common.Constants.NotificationType.NewCatering OrElse _
            (intNotificationType = TELLERA.Common.Constants.NotificationType.UDF AndAlso _
            (CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType) = TELLERA.Common.Constants.ParentType.Reservation OrElse _
            CType(row.Cells("UDFParentType").Value, TELLERA.Common.Constants.ParentType) = TELLERA.Common.Constants.ParentType.Booking)) Then
            pcParameters.Add("@ReservationID", SqlDbType.Int).Value = intID
        Else
            pcParameters.Add("@RecordID", SqlDbType.Int).Value = intID
        End If
        pcParameters.Add("@NotificationDate", SqlDbType.DateTime).Value = dteDate

        Dim ret As DataView = ds.Retrieve("tellera_RES_Notifications_NotifiedUsers", "User", pcParameters)

        ds.Dispose()
        ds = Nothing
        pcParameters = Nothing
        Return ret

    End Function
End Class
