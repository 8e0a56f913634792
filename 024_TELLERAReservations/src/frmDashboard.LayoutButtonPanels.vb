Imports TELLERA.Common.BaseObjects

Partial Class frmDashboard
    Inherits GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.btnCourseUpdatesChangeParent.Text = "Set Paren&t"
        Me.btnCourseUpdatesChangeParent.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesUnshare.AutoEllipsis = True
        Me.btnCourseUpdatesUnshare.Location = New System.Drawing.Point(5, 178)
        Me.btnCourseUpdatesUnshare.Name = "btnCourseUpdatesUnshare"
        Me.btnCourseUpdatesUnshare.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesUnshare.TabIndex = 6
        Me.btnCourseUpdatesUnshare.Text = "&Unshare"
        Me.btnCourseUpdatesUnshare.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesUnselectAll.AutoEllipsis = True
        Me.btnCourseUpdatesUnselectAll.Location = New System.Drawing.Point(5, 257)
        Me.btnCourseUpdatesUnselectAll.Name = "btnCourseUpdatesUnselectAll"
        Me.btnCourseUpdatesUnselectAll.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesUnselectAll.TabIndex = 9
        Me.btnCourseUpdatesUnselectAll.Text = "&Unselect All"
        Me.btnCourseUpdatesUnselectAll.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesSelectAll.AutoEllipsis = True
        Me.btnCourseUpdatesSelectAll.Location = New System.Drawing.Point(5, 232)
        Me.btnCourseUpdatesSelectAll.Name = "btnCourseUpdatesSelectAll"
        Me.btnCourseUpdatesSelectAll.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesSelectAll.TabIndex = 8
        Me.btnCourseUpdatesSelectAll.Text = "&Select All"
        Me.btnCourseUpdatesSelectAll.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesShare.AutoEllipsis = True
        Me.btnCourseUpdatesShare.Location = New System.Drawing.Point(5, 153)
        Me.btnCourseUpdatesShare.Name = "btnCourseUpdatesShare"
        Me.btnCourseUpdatesShare.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesShare.TabIndex = 5
        Me.btnCourseUpdatesShare.Text = "S&hare"
        Me.btnCourseUpdatesShare.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesAssign.AutoEllipsis = True
        Me.btnCourseUpdatesAssign.Location = New System.Drawing.Point(5, 99)
        Me.btnCourseUpdatesAssign.Name = "btnCourseUpdatesAssign"
        Me.btnCourseUpdatesAssign.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesAssign.TabIndex = 3
        Me.btnCourseUpdatesAssign.Text = "&Assign"
        Me.btnCourseUpdatesAssign.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesPrint.AutoEllipsis = True
        Me.btnCourseUpdatesPrint.Location = New System.Drawing.Point(5, 286)
        Me.btnCourseUpdatesPrint.Name = "btnCourseUpdatesPrint"
        Me.btnCourseUpdatesPrint.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesPrint.TabIndex = 10
        Me.btnCourseUpdatesPrint.Text = "P&rint"
        Me.btnCourseUpdatesPrint.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesProcess.AutoEllipsis = True
        Me.btnCourseUpdatesProcess.Location = New System.Drawing.Point(5, 18)
        Me.btnCourseUpdatesProcess.Name = "btnCourseUpdatesProcess"
        Me.btnCourseUpdatesProcess.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesProcess.TabIndex = 0
        Me.btnCourseUpdatesProcess.Text = "&Process"
        Me.btnCourseUpdatesProcess.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesRefresh.AutoEllipsis = True
        Me.btnCourseUpdatesRefresh.Location = New System.Drawing.Point(5, 311)
        Me.btnCourseUpdatesRefresh.Name = "btnCourseUpdatesRefresh"
        Me.btnCourseUpdatesRefresh.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesRefresh.TabIndex = 11
        Me.btnCourseUpdatesRefresh.Text = "Re&fresh"
        Me.btnCourseUpdatesRefresh.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesOpen.AutoEllipsis = True
        Me.btnCourseUpdatesOpen.Location = New System.Drawing.Point(5, 45)
        Me.btnCourseUpdatesOpen.Name = "btnCourseUpdatesOpen"
        Me.btnCourseUpdatesOpen.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesOpen.TabIndex = 1
        Me.btnCourseUpdatesOpen.Text = "&Open"
        Me.btnCourseUpdatesOpen.UseVisualStyleBackColor = True
        Me.btnCourseUpdatesConflicts.AutoEllipsis = True
        Me.btnCourseUpdatesConflicts.Location = New System.Drawing.Point(5, 203)
        Me.btnCourseUpdatesConflicts.Name = "btnCourseUpdatesConflicts"
        Me.btnCourseUpdatesConflicts.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesConflicts.TabIndex = 7
        Me.btnCourseUpdatesConflicts.Text = "Conflic&ts"
        Me.btnCourseUpdatesConflicts.UseVisualStyleBackColor = True
        Me.pnlNotificationControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotificationControls.Controls.Add(Me.gbShow)
        Me.pnlNotificationControls.Controls.Add(Me.btnRefreshNotifications)
        Me.pnlNotificationControls.Controls.Add(Me.btnDeleteNotification)
        Me.pnlNotificationControls.Controls.Add(Me.btnReviewed)
        Me.pnlNotificationControls.Controls.Add(Me.btnGoTo)
        Me.pnlNotificationControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotificationControls.Name = "pnlNotificationControls"
        Me.pnlNotificationControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlNotificationControls.TabIndex = 0
        Me.gbShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbShow.Controls.Add(Me.chkUnreviewed)
        Me.gbShow.Controls.Add(Me.chkOld)
        Me.gbShow.Controls.Add(Me.chkReviewed)
        Me.gbShow.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbShow.Location = New System.Drawing.Point(5, 105)
        Me.gbShow.Name = "gbShow"
        Me.gbShow.Size = New System.Drawing.Size(93, 91)
        Me.gbShow.TabIndex = 10
        Me.gbShow.TabStop = False
        Me.gbShow.Text = "Show"
        Me.chkUnreviewed.AutoEllipsis = True
        Me.chkUnreviewed.Checked = True
        Me.chkUnreviewed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnreviewed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUnreviewed.Location = New System.Drawing.Point(6, 67)
        Me.chkUnreviewed.Name = "chkUnreviewed"
        Me.chkUnreviewed.Size = New System.Drawing.Size(84, 20)
        Me.chkUnreviewed.TabIndex = 2
        Me.chkUnreviewed.Text = "Unreviewed"
        Me.chkOld.AutoEllipsis = True
        Me.chkOld.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOld.Location = New System.Drawing.Point(6, 19)
        Me.chkOld.Name = "chkOld"
        Me.chkOld.Size = New System.Drawing.Size(64, 20)
        Me.chkOld.TabIndex = 0
        Me.chkOld.Text = "Old"
        Me.chkReviewed.AutoEllipsis = True
        Me.chkReviewed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReviewed.Location = New System.Drawing.Point(6, 43)
        Me.chkReviewed.Name = "chkReviewed"
        Me.chkReviewed.Size = New System.Drawing.Size(84, 20)
        Me.chkReviewed.TabIndex = 1
        Me.chkReviewed.Text = "Reviewed"
        Me.btnRefreshNotifications.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshNotifications.AutoEllipsis = True
        Me.btnRefreshNotifications.Location = New System.Drawing.Point(5, 76)
        Me.btnRefreshNotifications.Name = "btnRefreshNotifications"
        Me.btnRefreshNotifications.Size = New System.Drawing.Size(93, 23)
        Me.btnRefreshNotifications.TabIndex = 9
        Me.btnRefreshNotifications.Text = "Re&fresh"
        Me.btnDeleteNotification.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteNotification.AutoEllipsis = True
        Me.btnDeleteNotification.Location = New System.Drawing.Point(5, 24)
        Me.btnDeleteNotification.Name = "btnDeleteNotification"
        Me.btnDeleteNotification.Size = New System.Drawing.Size(93, 23)
        Me.btnDeleteNotification.TabIndex = 7
        Me.btnDeleteNotification.Text = "&Delete"
        Me.btnReviewed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReviewed.AutoEllipsis = True
        Me.btnReviewed.Location = New System.Drawing.Point(5, 48)
        Me.btnReviewed.Name = "btnReviewed"
        Me.btnReviewed.Size = New System.Drawing.Size(93, 23)
        Me.btnReviewed.TabIndex = 8
        Me.btnReviewed.Text = "&Reviewed"
        Me.btnGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoTo.AutoEllipsis = True
        Me.btnGoTo.Enabled = False
        Me.btnGoTo.Location = New System.Drawing.Point(5, 0)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(93, 23)
        Me.btnGoTo.TabIndex = 6
        Me.btnGoTo.Text = "&Go To"
        Me.pnlWaitListControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWaitListControls.Controls.Add(Me.btnRefreshWaitList)
        Me.pnlWaitListControls.Controls.Add(Me.btnGoToWaitList)
        Me.pnlWaitListControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlWaitListControls.Name = "pnlWaitListControls"
        Me.pnlWaitListControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlWaitListControls.TabIndex = 4
        Me.btnRefreshWaitList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshWaitList.AutoEllipsis = True
        Me.btnRefreshWaitList.Location = New System.Drawing.Point(5, 51)
        Me.btnRefreshWaitList.Name = "btnRefreshWaitList"
        Me.btnRefreshWaitList.Size = New System.Drawing.Size(93, 23)
        Me.btnRefreshWaitList.TabIndex = 7
        Me.btnRefreshWaitList.Text = "&Refresh"
        Me.btnGoToWaitList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToWaitList.AutoEllipsis = True
        Me.btnGoToWaitList.Enabled = False
        Me.btnGoToWaitList.Location = New System.Drawing.Point(5, 27)
        Me.btnGoToWaitList.Name = "btnGoToWaitList"
        Me.btnGoToWaitList.Size = New System.Drawing.Size(93, 23)
        Me.btnGoToWaitList.TabIndex = 6
        Me.btnGoToWaitList.Text = "&Go To"
        Me.pnlReconfirmDatesControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReconfirmDatesControls.Controls.Add(Me.btnRefreshReconfirmDates)
        Me.pnlReconfirmDatesControls.Controls.Add(Me.btnGoToReconfirmDate)
        Me.pnlReconfirmDatesControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlReconfirmDatesControls.Name = "pnlReconfirmDatesControls"
        Me.pnlReconfirmDatesControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlReconfirmDatesControls.TabIndex = 2
        Me.btnRefreshReconfirmDates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshReconfirmDates.AutoEllipsis = True
        Me.btnRefreshReconfirmDates.Location = New System.Drawing.Point(5, 51)
        Me.btnRefreshReconfirmDates.Name = "btnRefreshReconfirmDates"
        Me.btnRefreshReconfirmDates.Size = New System.Drawing.Size(93, 23)
        Me.btnRefreshReconfirmDates.TabIndex = 7
        Me.btnRefreshReconfirmDates.Text = "&Refresh"
        Me.btnGoToReconfirmDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToReconfirmDate.AutoEllipsis = True
        Me.btnGoToReconfirmDate.Enabled = False
        Me.btnGoToReconfirmDate.Location = New System.Drawing.Point(5, 27)
        Me.btnGoToReconfirmDate.Name = "btnGoToReconfirmDate"
        Me.btnGoToReconfirmDate.Size = New System.Drawing.Size(93, 23)
        Me.btnGoToReconfirmDate.TabIndex = 6
        Me.btnGoToReconfirmDate.Text = "&Go To"
        Me.pnlBuildingHoursExceptionsControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBuildingHoursExceptionsControls.Controls.Add(Me.btnRefreshBuildingHoursExceptions)
        Me.pnlBuildingHoursExceptionsControls.Controls.Add(Me.btnGoToBuildingHoursExceptions)
        Me.pnlBuildingHoursExceptionsControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuildingHoursExceptionsControls.Name = "pnlBuildingHoursExceptionsControls"
        Me.pnlBuildingHoursExceptionsControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlBuildingHoursExceptionsControls.TabIndex = 3
        Me.btnRefreshBuildingHoursExceptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshBuildingHoursExceptions.AutoEllipsis = True
        Me.btnRefreshBuildingHoursExceptions.Location = New System.Drawing.Point(5, 51)
        Me.btnRefreshBuildingHoursExceptions.Name = "btnRefreshBuildingHoursExceptions"
        Me.btnRefreshBuildingHoursExceptions.Size = New System.Drawing.Size(93, 23)
        Me.btnRefreshBuildingHoursExceptions.TabIndex = 8
        Me.btnRefreshBuildingHoursExceptions.Text = "&Refresh"
        Me.btnGoToBuildingHoursExceptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToBuildingHoursExceptions.AutoEllipsis = True
        Me.btnGoToBuildingHoursExceptions.Enabled = False
        Me.btnGoToBuildingHoursExceptions.Location = New System.Drawing.Point(5, 27)
        Me.btnGoToBuildingHoursExceptions.Name = "btnGoToBuildingHoursExceptions"
        Me.btnGoToBuildingHoursExceptions.Size = New System.Drawing.Size(93, 23)
        Me.btnGoToBuildingHoursExceptions.TabIndex = 6
        Me.btnGoToBuildingHoursExceptions.Text = "&Go To"
        Me.pnlWebRequestsControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWebRequestsControls.Controls.Add(Me.btnWebRequestRefresh)
        Me.pnlWebRequestsControls.Controls.Add(Me.btnWebRequestDelete)
        Me.pnlWebRequestsControls.Controls.Add(Me.btnWebRequestPrint)
        Me.pnlWebRequestsControls.Controls.Add(Me.btnWebRequestEdit)
        Me.pnlWebRequestsControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlWebRequestsControls.Name = "pnlWebRequestsControls"
        Me.pnlWebRequestsControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlWebRequestsControls.TabIndex = 1
        Me.btnWebRequestRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebRequestRefresh.AutoEllipsis = True
        Me.btnWebRequestRefresh.Location = New System.Drawing.Point(5, 104)
        Me.btnWebRequestRefresh.Name = "btnWebRequestRefresh"
        Me.btnWebRequestRefresh.Size = New System.Drawing.Size(93, 23)
        Me.btnWebRequestRefresh.TabIndex = 9
        Me.btnWebRequestRefresh.Text = "Re&fresh"
        Me.btnWebRequestDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebRequestDelete.AutoEllipsis = True
        Me.btnWebRequestDelete.Location = New System.Drawing.Point(5, 52)
        Me.btnWebRequestDelete.Name = "btnWebRequestDelete"
        Me.btnWebRequestDelete.Size = New System.Drawing.Size(93, 23)
        Me.btnWebRequestDelete.TabIndex = 7
        Me.btnWebRequestDelete.Text = "&Delete"
        Me.btnWebRequestPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebRequestPrint.AutoEllipsis = True
        Me.btnWebRequestPrint.Location = New System.Drawing.Point(5, 76)
        Me.btnWebRequestPrint.Name = "btnWebRequestPrint"
        Me.btnWebRequestPrint.Size = New System.Drawing.Size(93, 23)
        Me.btnWebRequestPrint.TabIndex = 8
        Me.btnWebRequestPrint.Text = "&Print"
        Me.btnWebRequestEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebRequestEdit.AutoEllipsis = True
        Me.btnWebRequestEdit.Enabled = False
        Me.btnWebRequestEdit.Location = New System.Drawing.Point(5, 28)
        Me.btnWebRequestEdit.Name = "btnWebRequestEdit"
        Me.btnWebRequestEdit.Size = New System.Drawing.Size(93, 23)
        Me.btnWebRequestEdit.TabIndex = 6
        Me.btnWebRequestEdit.Text = "&Edit"
        Me.pnlWebReservationsControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWebReservationsControls.Controls.Add(Me.btnRefreshWebReservations)
        Me.pnlWebReservationsControls.Controls.Add(Me.btnGoToWebReservations)
        Me.pnlWebReservationsControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlWebReservationsControls.Name = "pnlWebReservationsControls"
        Me.pnlWebReservationsControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlWebReservationsControls.TabIndex = 5
        Me.btnRefreshWebReservations.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefreshWebReservations.AutoEllipsis = True
        Me.btnRefreshWebReservations.Location = New System.Drawing.Point(5, 25)
        Me.btnRefreshWebReservations.Name = "btnRefreshWebReservations"
        Me.btnRefreshWebReservations.Size = New System.Drawing.Size(93, 23)
        Me.btnRefreshWebReservations.TabIndex = 7
        Me.btnRefreshWebReservations.Text = "&Refresh"
        Me.btnGoToWebReservations.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToWebReservations.AutoEllipsis = True
        Me.btnGoToWebReservations.Enabled = False
        Me.btnGoToWebReservations.Location = New System.Drawing.Point(5, 1)
        Me.btnGoToWebReservations.Name = "btnGoToWebReservations"
        Me.btnGoToWebReservations.Size = New System.Drawing.Size(93, 23)
        Me.btnGoToWebReservations.TabIndex = 6
        Me.btnGoToWebReservations.Text = "&Go To"
        Me.pnlDashboardBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDashboardBase.Controls.Add(Me.splDashboard)
        Me.pnlDashboardBase.Location = New System.Drawing.Point(4, 24)
        Me.pnlDashboardBase.Name = "pnlDashboardBase"
        Me.pnlDashboardBase.Size = New System.Drawing.Size(820, 384)
        Me.pnlDashboardBase.TabIndex = 3
        Me.tmrSetSplitters.Interval = 1
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(776, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(48, 19)
        Me.mnuOptions.TabIndex = 4
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(819, 2)
        Me.Label5.TabIndex = 5
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tmrDoubleClick.Interval = 250
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsDateTime, Me.mnuFilterBySpecificRoom, Me.mnuNumber})
        Me.mnuOptionsDateTime.Index = 0
        Me.mnuOptionsDateTime.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBookingStarts, Me.mnuBookingStartsOrEnds})
        Me.mnuOptionsDateTime.Text = "Date/Time Filter"
        Me.mnuOptionsDateTime.Visible = False
        Me.mnuBookingStarts.Checked = True
        Me.mnuBookingStarts.Index = 0
        Me.mnuBookingStarts.RadioCheck = True
        Me.mnuBookingStarts.Text = "Booking Starts Within Date Range"
        Me.mnuBookingStartsOrEnds.Index = 1
        Me.mnuBookingStartsOrEnds.RadioCheck = True
        Me.mnuBookingStartsOrEnds.Text = "Booking Starts Or Ends Within Date Range"
        Me.mnuFilterBySpecificRoom.Index = 1
        Me.mnuFilterBySpecificRoom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIncludeComboRoomComponents})
        Me.mnuFilterBySpecificRoom.Text = "When Filtering By Specific Room"
        Me.mnuIncludeComboRoomComponents.Checked = True
        Me.mnuIncludeComboRoomComponents.Index = 0
        Me.mnuIncludeComboRoomComponents.Text = "Include Related Combo Rooms"
        Me.mnuNumber.Index = 2
        Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnuUnlimited})
        Me.mnuNumber.Text = "Number Of Records To Return"
        Me.mnu100.Index = 0
        Me.mnu100.RadioCheck = True
        Me.mnu100.Text = "100"
        Me.mnu250.Checked = True
        Me.mnu250.Index = 1
        Me.mnu250.RadioCheck = True
        Me.mnu250.Text = "250"
        Me.mnu500.Index = 2
        Me.mnu500.RadioCheck = True
        Me.mnu500.Text = "500"
        Me.mnu1000.Index = 3
        Me.mnu1000.RadioCheck = True
        Me.mnu1000.Text = "1000"
        Me.mnuUnlimited.Index = 4
        Me.mnuUnlimited.RadioCheck = True
        Me.mnuUnlimited.Text = "Unlimited"
        Me.ctxExport.Items.AddRange(New ToolStripItem() {Me.ExcelToolStripMenuItem, Me.XMLToolStripMenuItem})
        Me.ctxExport.Name = "ctxExport"
        Me.ctxExport.Size = New Size(101, 48)
        Me.ExcelToolStripMenuItem.Name = "ExcelToolStripMenuItem"
        Me.ExcelToolStripMenuItem.Size = New Size(100, 22)
        Me.ExcelToolStripMenuItem.Text = "E&xcel"
        Me.XMLToolStripMenuItem.Name = "XMLToolStripMenuItem"
        Me.XMLToolStripMenuItem.Size = New Size(100, 22)
        Me.XMLToolStripMenuItem.Text = "X&ML"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(827, 442)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.mnuOptions)
        Me.Controls.Add(Me.pnlDashboardBase)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(777, 480)
        Me.Name = "frmDashboard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Dashboard"
        Me.splDashboard.Panel1.ResumeLayout(False)
        Me.splDashboard.Panel2.ResumeLayout(False)
        CType(Me.splDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splDashboard.ResumeLayout(False)
        Me.pnlDashboardFunctionsBase.ResumeLayout(False)
        Me.pnlDomainTerms.ResumeLayout(False)
        CType(Me.dgvDomainTerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotificationRules.ResumeLayout(False)
        CType(Me.dgvNotificationRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQueryList.ResumeLayout(False)
        CType(Me.dgvQueries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQueryMenu.ResumeLayout(False)
        Me.mnuQueryOptions.ResumeLayout(False)
        Me.pnlBuildingStatuses.ResumeLayout(False)
        Me.splBuildingStatuses.Panel1.ResumeLayout(False)
        Me.splBuildingStatuses.Panel2.ResumeLayout(False)
        CType(Me.splBuildingStatuses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splBuildingStatuses.ResumeLayout(False)
        CType(Me.dgvStatuses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBuildings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRemindersResponsibleUsers.ResumeLayout(False)
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDashboardItemsBase.ResumeLayout(False)
        Me.pnlWebReservations.ResumeLayout(False)
        CType(Me.dgvWebReservations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnlWebReservationsDates.ResumeLayout(False)
        Me.pnlWebReservationsDates.PerformLayout()
        Me.pnlWaitList.ResumeLayout(False)
        CType(Me.dgvWaitList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnlWaitListDates.ResumeLayout(False)
        Me.pnlWaitListDates.PerformLayout()
        Me.pnlNotifications.ResumeLayout(False)
        Me.splNotifications.Panel1.ResumeLayout(False)
        Me.splNotifications.Panel2.ResumeLayout(False)
        CType(Me.splNotifications, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splNotifications.ResumeLayout(False)
        CType(Me.dgvNotifications, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotification.ResumeLayout(False)
        Me.tabNotification.ResumeLayout(False)
        Me.tabItems.ResumeLayout(False)
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNew.ResumeLayout(False)
        CType(Me.dgvNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotificationChangesControls.ResumeLayout(False)
        Me.tabDeleted.ResumeLayout(False)
        CType(Me.dgvDeleted, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNotified.ResumeLayout(False)
        CType(Me.dgvNotified, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCourseUpdates.ResumeLayout(False)
        Me.splCourses.Panel1.ResumeLayout(False)
        Me.splCourses.Panel2.ResumeLayout(False)
        CType(Me.splCourses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splCourses.ResumeLayout(False)
        Me.tabPostPublishCourses.ResumeLayout(False)
        Me.tabCourses.ResumeLayout(False)
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCrosslistValidation.ResumeLayout(False)
        CType(Me.dgvCrosslistValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCourseDatesInfo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgvCourseDatesHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPreferences.ResumeLayout(False)
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReminders.ResumeLayout(False)
        CType(Me.dgvReminders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRemindersControls.ResumeLayout(False)
        Me.pnlReminderFilter.ResumeLayout(False)
        Me.pnlReminderFilter.PerformLayout()
        Me.pnlExecutiveOverview.ResumeLayout(False)
        Me.pnlExecutiveOverview.PerformLayout()
        Me.pnlExecutiveOverviewDetails.ResumeLayout(False)
        Me.pnlOverviewBookingsLabel.ResumeLayout(False)
        Me.pnlOverviewServiceOrdersLabel.ResumeLayout(False)
        Me.pnlQueries.ResumeLayout(False)
        Me.pnlResults.ResumeLayout(False)
        Me.pnlResults.PerformLayout()
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDates.ResumeLayout(False)
        Me.pnlDates.PerformLayout()
        Me.pnlAcademic.ResumeLayout(False)
        Me.pnlAcademic.PerformLayout()
        Me.pnlDatesSpecific.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlDatesSpecial.ResumeLayout(False)
        Me.pnlReconfirmDates.ResumeLayout(False)
        CType(Me.dgvReconfirmDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReconfirmDatesFilter.ResumeLayout(False)
        Me.pnlReconfirmDatesDates.ResumeLayout(False)
        Me.pnlReconfirmDatesDates.PerformLayout()
        Me.pnlBuildingHoursExceptions.ResumeLayout(False)
        CType(Me.dgvBuildingHoursExceptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlBuildingHoursExceptionsDates.ResumeLayout(False)
        Me.pnlBuildingHoursExceptionsDates.PerformLayout()
        Me.pnlWebRequests.ResumeLayout(False)
        CType(Me.dgvWebRequests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWebRequestFilter.ResumeLayout(False)
        Me.pnlDashboardControls.ResumeLayout(False)
        Me.pnlCourseUpdatesControls.ResumeLayout(False)
        Me.pnlNotificationControls.ResumeLayout(False)
        Me.gbShow.ResumeLayout(False)
        Me.pnlWaitListControls.ResumeLayout(False)
        Me.pnlReconfirmDatesControls.ResumeLayout(False)
        Me.pnlBuildingHoursExceptionsControls.ResumeLayout(False)
        Me.pnlWebRequestsControls.ResumeLayout(False)
        Me.pnlWebReservationsControls.ResumeLayout(False)
        Me.pnlDashboardBase.ResumeLayout(False)
        Me.ctxExport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
