' Fills the notification grid for the rule selected in dgvNotificationRule, and loads the change
' history of a selected notification into tabbed grids. FillNotifications reads the rule's type
' code and sets the form-level intNotificationType. It then configures dgvNotifications' date,
' time and hidden column lists and its visible column count, binds Notifications(blnRefresh), and
' relabels and sizes headers from site settings. GetNotificationHistoryVIP runs a stored procedure
' that returns added, changed and deleted rows into three grids and shows a tab only for a
' non-empty result. GetNotificationHistory loads a single history view from LocalList. Both
' history methods read the selected rule row, and the VIP one also reads the selected notification
' row.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Global Variables "

#End Region

#Region " Public Functions "

    ''' <summary>
    ''' blnRefresh both clears the grid first and is passed on to Notifications. With no rule row
    ''' selected, nothing is bound and only the type, the panel and the buttons are updated.
    ''' </summary>
    Private Sub FillNotifications(ByVal blnRefresh As Boolean)
        Try
            ' RowSelected can be Nothing when no rule is selected; the If below covers that case.
            Dim drwRule As DataGridViewRow = dgvNotificationRule.RowSelected

            If blnRefresh Then dgvNotifications.Clear(True)
            If drwRule Is Nothing Then
                ' The shared type is reset even when no rule is selected, so it never keeps the
                ' previous rule's value.
                intNotificationType = NotificationType.None
            Else
                ' The notification type is read by fixed position from cell 3 of the rule row and
                ' cast from its numeric code to the enum.
                intNotificationType = CType(drwRule.Cells(3).Value, NotificationType)

                dgvNotifications.NotificationListType = intNotificationType

                ' Column 5 is hidden only for AttendeeNotProcessed lists, and only when the site
                ' uses a single time zone.
                If TELLERASettings.MultipleTimeZones = False Then
                    Select Case intNotificationType
                        Case NotificationType.AttendeeNotProcessed
                            dgvNotifications.HiddenColumns.Add(5)
                    End Select
                End If

                ' CBool on a DBNull cell throws, so a rule with no VisitorCheckIn value sends the
                ' whole fill to ErrorHandler. In each branch below, the column lists and
                ' ColumnsVisible are set before DataSource, and header text comes after it, once
                ' the bound data has produced the columns.
                Dim blnProcessUsingVisitorCheckIn = CBool(drwRule.Cells("VisitorCheckIn").Value)
                Select Case intNotificationType
                    ' NewAttendee layout: a date in column 2, times in 3 and 4, and 13 visible
                    ' columns, with the site's own terms in headers 6 to 9.
                    Case NotificationType.NewAttendee
                        dgvNotifications.DateColumns.Add(2)
                        dgvNotifications.TimeColumns.Add(3)
                        dgvNotifications.TimeColumns.Add(4)
                        dgvNotifications.ColumnsVisible = 13
                        dgvNotifications.DataSource = Notifications(blnRefresh)

                        ' Headers take the site-configured singular titles; for example, a group
                        ' title of "Team" makes column 9 read "Team Type".
                        dgvNotifications.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
                        dgvNotifications.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular
                        dgvNotifications.Columns(8).HeaderText = TELLERASettings.GroupTitleSingular
                        dgvNotifications.Columns(9).HeaderText = TELLERASettings.GroupTitleSingular & " Type"

                        ' Auto-sizing runs only when the grid reports no saved column layout, so
                        ' saved widths are left as they are.
                        If dgvNotifications.ColumnsSaved = False Then
                            dgvNotifications.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        End If
                    ' AttendeeNotProcessed and CateringDelivery use the same layout: dates in 8
                    ' and 9, 11 visible columns, and group, group type and first contact headers
                    ' in columns 2 to 4.
                    Case NotificationType.AttendeeNotProcessed
                        dgvNotifications.DateColumns.Add(8)
                        dgvNotifications.DateColumns.Add(9)
                        dgvNotifications.ColumnsVisible = 11
                        dgvNotifications.DataSource = Notifications(blnRefresh)

                        dgvNotifications.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular
                        dgvNotifications.Columns(3).HeaderText = TELLERASettings.GroupTitleSingular & " Type"
                        dgvNotifications.Columns(4).HeaderText = TELLERASettings.FirstContactTitle

                        If dgvNotifications.ColumnsSaved = False Then
                            dgvNotifications.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        End If
                    Case NotificationType.CateringDelivery
                        dgvNotifications.DateColumns.Add(8)
                        dgvNotifications.DateColumns.Add(9)
                        dgvNotifications.ColumnsVisible = 11
                        dgvNotifications.DataSource = Notifications(blnRefresh)

                        dgvNotifications.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular
                        dgvNotifications.Columns(3).HeaderText = TELLERASettings.GroupTitleSingular & " Type"
                        dgvNotifications.Columns(4).HeaderText = TELLERASettings.FirstContactTitle

                        If dgvNotifications.ColumnsSaved = False Then
                            dgvNotifications.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        End If
                    Case NotificationType.PreCheckInNotification
                        ' With visitor check-in, the attendee detail columns sit in 3 to 6 and
                        ' push the date and time columns to 9, 10 and 11. Without it, the layout
                        ' matches the default Case Else layout.
                        If blnProcessUsingVisitorCheckIn Then
                            dgvNotifications.DateColumns.Add(9)
                            dgvNotifications.TimeColumns.Add(10)
                            dgvNotifications.TimeColumns.Add(11)
                            dgvNotifications.ColumnsVisible = 15
                            dgvNotifications.DataSource = Notifications(blnRefresh)

                            ' Column 0 gets an empty header and a fixed 20-pixel width.
                            dgvNotifications.Columns(0).HeaderText = String.Empty
                            dgvNotifications.Columns(0).Width = 20
                            dgvNotifications.Columns(3).HeaderText = TELLERASettings.SODAttendeeName
                            dgvNotifications.Columns(4).HeaderText = TELLERASettings.SODAttendeeCompanyName
                            dgvNotifications.Columns(5).HeaderText = TELLERASettings.SODAttendeeEmailAddress
                            dgvNotifications.Columns(6).HeaderText = TELLERASettings.SODAttendeePhone
                            dgvNotifications.Columns(12).HeaderText = TELLERASettings.BuildingTitleSingular
                            dgvNotifications.Columns(13).HeaderText = TELLERASettings.RoomTitleSingular

                            If dgvNotifications.ColumnsSaved = False Then
                                dgvNotifications.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                ' Building and room move to columns 12 and 13 in the visitor
                                ' check-in layout.
                                dgvNotifications.AutoResizeColumn(12, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(13, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If
                        Else
                            dgvNotifications.DateColumns.Add(3)
                            dgvNotifications.TimeColumns.Add(4)
                            dgvNotifications.TimeColumns.Add(5)
                            dgvNotifications.ColumnsVisible = 15
                            dgvNotifications.DataSource = Notifications(blnRefresh)

                            dgvNotifications.Columns(0).HeaderText = String.Empty
                            dgvNotifications.Columns(0).Width = 20
                            dgvNotifications.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
                            dgvNotifications.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular
                            dgvNotifications.Columns(8).HeaderText = TELLERASettings.GroupTitleSingular
                            dgvNotifications.Columns(9).HeaderText = TELLERASettings.GroupTitleSingular & " Type"

                            If dgvNotifications.ColumnsSaved = False Then
                                dgvNotifications.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                dgvNotifications.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If
                        End If
                    Case NotificationType.AttendeeChanged
                        ' AttendeeChanged shows only 4 columns and gets no header text or sizing
                        ' here.
                        dgvNotifications.ColumnsVisible = 4
                        dgvNotifications.DataSource = Notifications(blnRefresh)
                    Case NotificationType.VIPFeedbackDelivery
                        ' The sub-layout depends on the rule's UDFParentType. A parent type not
                        ' listed in this Select matches no case, so no data source is set in this
                        ' branch.
                        Select Case CType(drwRule.Cells("UDFParentType").Value, ParentType)
                            ' VIPFeedback and RoomSetupSingle use the same 11-column layout as
                            ' CateringDelivery.
                            Case ParentType.VIPFeedback, ParentType.RoomSetupSingle
                                dgvNotifications.DateColumns.Add(8)
                                dgvNotifications.DateColumns.Add(9)
                                dgvNotifications.ColumnsVisible = 11
                                dgvNotifications.DataSource = Notifications(blnRefresh)

                                dgvNotifications.Columns(2).HeaderText = TELLERASettings.GroupTitleSingular
                                dgvNotifications.Columns(3).HeaderText = TELLERASettings.GroupTitleSingular & " Type"
                                dgvNotifications.Columns(4).HeaderText = TELLERASettings.FirstContactTitle

                                If dgvNotifications.ColumnsSaved = False Then
                                    dgvNotifications.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                End If
                            Case ParentType.CleaningSchedule
                                ' CleaningSchedule uses the NewAttendee layout and also hides
                                ' column 1.
                                dgvNotifications.HiddenColumns.Add(1)
                                dgvNotifications.DateColumns.Add(2)
                                dgvNotifications.TimeColumns.Add(3)
                                dgvNotifications.TimeColumns.Add(4)
                                dgvNotifications.ColumnsVisible = 13
                                dgvNotifications.DataSource = Notifications(blnRefresh)

                                dgvNotifications.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
                                dgvNotifications.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular
                                dgvNotifications.Columns(8).HeaderText = TELLERASettings.GroupTitleSingular
                                dgvNotifications.Columns(9).HeaderText = TELLERASettings.GroupTitleSingular & " Type"

                                If dgvNotifications.ColumnsSaved = False Then
                                    dgvNotifications.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                End If
                            Case ParentType.SavedSearch
                                ' SavedSearch uses the default layout but hides columns 0 and 2.
                                ' Column 0 still gets its empty header and width below.
                                dgvNotifications.HiddenColumns.Add(0)
                                dgvNotifications.HiddenColumns.Add(2)
                                dgvNotifications.DateColumns.Add(3)
                                dgvNotifications.TimeColumns.Add(4)
                                dgvNotifications.TimeColumns.Add(5)
                                dgvNotifications.ColumnsVisible = 15
                                dgvNotifications.DataSource = Notifications(blnRefresh)

                                dgvNotifications.Columns(0).HeaderText = String.Empty
                                dgvNotifications.Columns(0).Width = 20
                                dgvNotifications.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
                                dgvNotifications.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular
                                dgvNotifications.Columns(8).HeaderText = TELLERASettings.GroupTitleSingular
                                dgvNotifications.Columns(9).HeaderText = TELLERASettings.GroupTitleSingular & " Type"

                                If dgvNotifications.ColumnsSaved = False Then
                                    dgvNotifications.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                    dgvNotifications.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                                End If
                        End Select
                    Case Else
                        ' Every type not named above uses this 15-column layout: a date in 3,
                        ' times in 4 and 5, and a narrow blank column 0.
                        dgvNotifications.DateColumns.Add(3)
                        dgvNotifications.TimeColumns.Add(4)
                        dgvNotifications.TimeColumns.Add(5)
                        dgvNotifications.ColumnsVisible = 15
                        dgvNotifications.DataSource = Notifications(blnRefresh)

                        dgvNotifications.Columns(0).HeaderText = String.Empty
                        dgvNotifications.Columns(0).Width = 20
                        dgvNotifications.Columns(6).HeaderText = TELLERASettings.BuildingTitleSingular
                        dgvNotifications.Columns(7).HeaderText = TELLERASettings.RoomTitleSingular
                        dgvNotifications.Columns(8).HeaderText = TELLERASettings.GroupTitleSingular
                        dgvNotifications.Columns(9).HeaderText = TELLERASettings.GroupTitleSingular & " Type"

                        If dgvNotifications.ColumnsSaved = False Then
                            dgvNotifications.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            dgvNotifications.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                        End If
                End Select

                ' For PreCheckIn, or for a rule whose parent type is RoomSetup (not
                ' RoomSetupSingle), the notification date header goes on column 1; otherwise it
                ' goes on column 0. Through OrElse, the UDFParentType cell is read only when the
                ' type isn't PreCheckIn.
                If intNotificationType = NotificationType.PreCheckInNotification OrElse
                        CType(drwRule.Cells("UDFParentType").Value, ParentType) = ParentType.RoomSetup Then
                    ' The header carries the row count; for example, 12 bound rows give
                    ' "Notification Date (12)".
                    dgvNotifications.Columns(1).HeaderText = "Notification Date (" & dgvNotifications.Rows.Count & ")"
                    If dgvNotifications.ColumnsSaved = False Then
                        dgvNotifications.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                Else
                    dgvNotifications.Columns(0).HeaderText = "Notification Date (" & dgvNotifications.Rows.Count & ")"
                    If dgvNotifications.ColumnsSaved = False Then
                        dgvNotifications.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
                End If

            End If
            ' The second panel is collapsed after every fill, including the no-rule case.
            splNotifications.Panel2Collapsed = True

            ' The buttons are updated only after intNotificationType and the grid are settled.
            ButtonControlNotifications()
        Catch ex As Exception
            ' On any exception, the panel collapse and button update above are skipped.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the three history grids for one notification. intCurrentID is sent as the reservation
    ''' ID, the rule ID comes from cell 2 of the selected rule row, and the notification date comes
    ''' from cell 13 of the selected notification row, so both rows must be selected.
    ''' </summary>
    Private Sub GetNotificationHistoryVIP(ByVal intCurrentID As Integer, ByVal intCurrentType As HistoryType)
        Try
            Dim drwRule As DataGridViewRow = dgvNotificationRule.RowSelected

            Dim cmdData As New DataAccessComponent
            Dim parCollection As SqlClient.SqlParameterCollection = cmdData.ParameterCollection
            Dim dstData As New DataSet("Data")
            Dim dvwHistoryNew As New DataView, dvwHistory As New DataView
            Dim dvwHistoryDeleted As New DataView

            ' All three grids are unbound before the query, so nothing from the previous
            ' notification remains shown.
            dgvHistory.DataSource = Nothing
            dgvNew.DataSource = Nothing
            dgvDeleted.DataSource = Nothing
            ' In this layout the history grid shows 7 columns and uses column 0 as its ID column.
            dgvHistory.ColumnsVisible = 7
            dgvHistory.IDColumn = 0

            ' Create parameters 
            With parCollection
                .Add("@ReservationID", SqlDbType.Int).Value = intCurrentID
                .Add("@NotificationRuleID", SqlDbType.Int).Value = drwRule.Cells(2).Value
                ' Cell 13 of the notification row must hold a value that converts to Date;
                ' otherwise the call goes to ErrorHandler.
                .Add("@NotificationDate", SqlDbType.DateTime).Value = CType(dgvNotifications.RowSelected.Cells(13).Value, Date)
                dstData = cmdData.RetrieveDataset("tellera_RES_NotificationHistory_VIP", parCollection)
            End With
            ' Result tables are taken by position: table 0 fills New, 1 fills History and 2 fills
            ' Deleted.
            dvwHistoryNew.Table = dstData.Tables(0)
            dvwHistory.Table = dstData.Tables(1)
            dvwHistoryDeleted.Table = dstData.Tables(2)

            For Each drwNewHistory As DataRowView In dvwHistoryNew
                ' Audit dates are rewritten in place through ConvertAuditDate before the date and
                ' time fields are set up; CDate throws on a null value.
                drwNewHistory("Date Added") = ConvertAuditDate(CDate(drwNewHistory("Date Added")))
            Next
            For Each drwHistoryDeleted As DataRowView In dvwHistoryDeleted
                drwHistoryDeleted("Date Deleted") = ConvertAuditDate(CDate(drwHistoryDeleted("Date Deleted")))
            Next

            LocalList.SetHistoryDateTimeFields(dvwHistoryNew)
            LocalList.SetHistoryDateTimeFields(dvwHistory)
            ' The filter limits SetHistoryFields to rows that have a Field value. It is cleared
            ' afterwards only when such rows exist; with none, the view stays filtered and empty,
            ' and the History tab is left out.
            dvwHistory.RowFilter = "Field Is Not Null"
            LocalList.SetHistoryFields(dvwHistory, False)
            If dvwHistory.Count > 0 Then dvwHistory.RowFilter = String.Empty
            LocalList.SetHistoryDateTimeFields(dvwHistoryDeleted)

            ' All three grids use the user's short date-time format.
            dgvNew.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvNew.DataSource = dvwHistoryNew
            dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvHistory.DataSource = dvwHistory
            dgvDeleted.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvDeleted.DataSource = dvwHistoryDeleted

            ' All four tabs are removed and then re-added in a fixed order (New, History, Deleted,
            ' Notified), so tab order never depends on what was shown before.
            If tabNotification.TabPages.Contains(tabNew) Then tabNotification.TabPages.Remove(tabNew)
            If tabNotification.TabPages.Contains(tabHistory) Then tabNotification.TabPages.Remove(tabHistory)
            If tabNotification.TabPages.Contains(tabDeleted) Then tabNotification.TabPages.Remove(tabDeleted)
            If tabNotification.TabPages.Contains(tabNotified) Then tabNotification.TabPages.Remove(tabNotified)

            ' Only non-empty results get a tab. For example, 0 added, 3 changed and 0 deleted rows
            ' give History then Notified, with History selected.
            If dvwHistoryNew.Count > 0 Then
                tabNotification.TabPages.Add(tabNew)
                dgvNew.ClearSelection()
            End If
            If dvwHistory.Count > 0 Then
                tabNotification.TabPages.Add(tabHistory)
                dgvHistory.ClearSelection()
            End If
            If dvwHistoryDeleted.Count > 0 Then
                tabNotification.TabPages.Add(tabDeleted)
                dgvDeleted.ClearSelection()
            End If
            ' Notified is always added last, so index 0 selects the first non-empty tab, or
            ' Notified when all three results are empty.
            tabNotification.TabPages.Add(tabNotified)
            dgvNotified.ClearSelection()
            tabNotification.SelectedIndex = 0

            dstData.Dispose()
            dstData = Nothing

            cmdData.Dispose()
            cmdData = Nothing
            parCollection = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Non-VIP history: a single view from LocalList.AllHistory, keyed by history type, record ID
    ''' and the rule ID in cell 2 of the selected rule row. The New and Deleted grids are not
    ''' reloaded here.
    ''' </summary>
    Private Sub GetNotificationHistory(ByVal intCurrentID As Integer, ByVal intCurrentType As HistoryType)
        Try
            Dim drwRule As DataGridViewRow = dgvNotificationRule.RowSelected

            dgvHistory.DataSource = Nothing
            ' In this layout the history grid shows 6 columns, one fewer than the VIP layout.
            dgvHistory.ColumnsVisible = 6

            Dim dvwHistory As DataView = LocalList.AllHistory(intCurrentType, intCurrentID,
                CInt(drwRule.Cells(2).Value))
            dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvHistory.DataSource = dvwHistory
            ' The selection is cleared even when the tabs are left unchanged, so no history row
            ' starts out selected.
            dgvHistory.ClearSelection()
            ' Tabs are rebuilt only if History is absent or New or Deleted is present. Otherwise the
            ' current tabs and the selected tab are left as they are.
            If tabNotification.TabPages.Contains(tabHistory) = False OrElse
                    tabNotification.TabPages.Contains(tabNew) = True OrElse
                    tabNotification.TabPages.Contains(tabDeleted) = True Then
                If tabNotification.TabPages.Contains(tabNew) Then tabNotification.TabPages.Remove(tabNew)
                If tabNotification.TabPages.Contains(tabHistory) Then tabNotification.TabPages.Remove(tabHistory)
                If tabNotification.TabPages.Contains(tabDeleted) Then tabNotification.TabPages.Remove(tabDeleted)
                If tabNotification.TabPages.Contains(tabNotified) Then tabNotification.TabPages.Remove(tabNotified)
                tabNotification.TabPages.Add(tabHistory)
                tabNotification.TabPages.Add(tabNotified)
                dgvHistory.ClearSelection()
                dgvNotified.ClearSelection()
                ' After a rebuild only History and Notified exist, so index 0 always selects
                ' History.
                tabNotification.SelectedIndex = 0
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
