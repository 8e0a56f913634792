' Sets up the navigator form and keeps its right-hand detail grids in step with the node selected
' in the tree. FillForm runs the setup in order: it loads images, retitles tabs, labels and menus
' from configurable settings, enables menu items from the user's security rights, and configures
' each grid's list type and date formats. It then fills the tree and selects its first node.
' FillHeaderList binds the grid that matches the selected node's type. The edit and explode
' routines open modal dialogs and then refresh the grid or the whole tree. Every routine catches
' its own exceptions and passes them to ErrorHandler.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports Functions = TELLERA.Common.Globals.Functions

Partial Public Class frmNavigator
    Inherits GenericForm

#Region "   Local Functions And Subs"
#Region "   Form"
    ''' <summary>
    ''' Opens the reminder selected in dgvReminders in frmReminderEdit, and refreshes the list only
    ''' if the dialog returns OK. The reminder is reloaded by its ID cell rather than read from the
    ''' row, so the dialog edits the stored record.
    ''' </summary>
    Private Sub EditReminder()
        'must have a valid selection
        Dim objListRow As DataGridViewRow
        Dim objNavigatorNode As NavigatorNode
        Dim objNode As Reminder
        Dim ofrmForm As frmReminderEdit

        Try
            'Validate
            objListRow = dgvReminders.RowSelected
            objNavigatorNode = dgvReminders.NavigatorNode
            ' Passing the TELLERA exception as the inner exception lets ErrorHandler show the
            ' message as a user prompt.
            If objListRow Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' Rows whose Deleted cell is nonzero are not editable, and the method returns without
            ' any prompt.
            If objListRow.Cells("Deleted").Value <> 0 Then Exit Sub

            objNode = New Reminder
            objNode.Load(CInt(objListRow.Cells("ID").Value))
            'Edit object
            ofrmForm = New frmReminderEdit(objNode, True)
            ' The MdiParent owns the dialog. Cancel or any other result than OK leaves the grid as
            ' it was.
            If ofrmForm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                ' The list is redisplayed only while the Reminders tab is still the one shown.
                If tabNavigator.SelectedTab Is tabReminders Then
                    DisplayReminders()
                    dgvReminders.Focus()
                    ' DisplayReminders rebuilds the rows, so the edited reminder is re-selected by
                    ' ID afterwards.
                    dgvReminders.SelectItem(objNode.ID)
                End If
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            ofrmForm.Dispose()
            objNode = Nothing
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as EditReminder, applied to dgvUDFs, UserDefinedField and frmUserDefinedFieldEdit.
    ''' After an OK result the list is refreshed by DisplayUDFs while the User Defined Fields tab is
    ''' shown.
    ''' </summary>
    Private Sub EditUserDefinedField()
        'must have a valid selection
        Dim objListRow As DataGridViewRow
        Dim objNavigatorNode As NavigatorNode
        Dim objNode As UserDefinedField
        Dim ofrmForm As frmUserDefinedFieldEdit

        Try
            'Validate
            objListRow = dgvUDFs.RowSelected
            objNavigatorNode = dgvUDFs.NavigatorNode
            ' The inner TELLERA exception makes ErrorHandler show this text as a prompt to select
            ' a row first.
            If objListRow Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            If objListRow.Cells("Deleted").Value <> 0 Then Exit Sub

            objNode = New UserDefinedField
            objNode.Load(CInt(objListRow.Cells("ID").Value))
            'Edit object
            ofrmForm = New frmUserDefinedFieldEdit(objNode)
            ' Only an OK result triggers the refresh and re-selection below.
            If ofrmForm.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                If tabNavigator.SelectedTab Is tabUserDefinedFields Then
                    DisplayUDFs()
                    dgvUDFs.Focus()
                    dgvUDFs.SelectItem(objNode.ID)
                End If
            End If
            ofrmForm.Dispose()
            objNode = Nothing
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers the bookings in the same reservation that share this node's room and status, then
    ''' hands them to frmNagivatorExplodeComboRoom. The node's parent must be a ReservationNode; any
    ''' other parent makes the CType throw, and ErrorHandler receives the exception.
    ''' </summary>
    Private Sub ExplodeComboBooking(ByVal treNode As BookingNode)
        Dim dtb As DataTable
        Dim dtv As DataView
        Dim drwRow As DataRowView
        Dim drwNewRow As DataRow
        Dim drcCol As DataColumn
        Dim frm As frmNagivatorExplodeComboRoom

        Try
            ' Clone copies only the schema of the reservation's bookings table, which gives an
            ' empty table with the same columns to fill below.
            dtb = CType(treNode.Parent, ReservationNode).GetBookings().Table.Clone
            dtv = CType(treNode.Parent, ReservationNode).GetBookings()
            frm = New frmNagivatorExplodeComboRoom
            ' The filter limits the view to matching bookings. For example, RoomID 12 and StatusID
            ' 3 give "RoomID = 12 AND StatusID = 3".
            dtv.RowFilter = "RoomID = " & treNode.RoomID & " AND StatusID = " & treNode.StatusID
            ' The Selected column exists only on the copy. The copy loop walks the source table's
            ' columns, so it never writes to Selected.
            dtb.Columns.Add("Selected", System.Type.GetType("System.Int32"))

            'Populate list
            For Each drwRow In dtv
                drwNewRow = dtb.NewRow

                ' Each value is copied by column name. This works because the clone has every
                ' column of the source table.
                For Each drcCol In dtv.Table.Columns
                    drwNewRow(drcCol.ColumnName) = drwRow.Row(drcCol.ColumnName)
                Next

                ' The booking the user invoked this on is marked ListType.Double and every other
                ' matching booking is marked ListType.Regular. This lets the dialog tell the
                ' starting booking apart.
                If drwRow("ID") = treNode.ID Then
                    drwNewRow("Selected") = ListType.Double
                Else
                    drwNewRow("Selected") = ListType.Regular
                End If

                dtb.Rows.Add(drwNewRow)
            Next

            'Hide unwanted columns
            If dtb.Columns.Contains("Pic") Then dtb.Columns.Remove("Pic")
            ' Pic and EventColor are dropped after copying, so the copy loop could still fill
            ' them, and the dialog's view does not carry them.
            If dtb.Columns.Contains("EventColor") Then dtb.Columns.Remove("EventColor")

            ' A fresh unfiltered view over the built table replaces the filtered view on the
            ' reservation's own bookings.
            dtv = New DataView
            dtv.Table = dtb
            frm.Status = treNode.Status
            frm.StatusID = treNode.StatusID
            ' The node's current status type is passed as the old value, alongside the status,
            ' room and rate plan the dialog starts from.
            frm.OldBookingStatusType = treNode.StatusType
            frm.Room = treNode.Room
            frm.RoomID = treNode.RoomID
            frm.RatePlanID = CType(treNode.Parent, ReservationNode).RatePlanID
            frm.Bookings = dtv
            ' Any result other than Cancel rebuilds the whole tree, because the dialog may have
            ' changed several bookings.
            If frm.ShowDialog(MdiParent) <> DialogResult.Cancel Then
                FillTree()
            End If
            frm.Dispose()
            frm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the form's image fields from resources. If one load throws, the images after it stay
    ''' unset and ErrorHandler reports the failure.
    ''' </summary>
    Private Sub LoadImages()
        Try
            imgFolderClosed = GetImageFromResource("FolderClosed")
            imgFolderClosedCancelled = GetImageFromResource("ClosedCancelled")
            imgFolderClosedCancelledDisabled = GetImageFromResource("ClosedCancelledOld")
            imgFolderClosedDeleted = GetImageFromResource("FolderClosedDeleted")
            imgFolderClosedDeletedDisabled = GetImageFromResource("ClosedDisabledDeleted")
            imgFolderClosedDisabled = GetImageFromResource("FolderClosedOld")
            imgFolderClosedSO = GetImageFromResource("ClosedService")
            imgFolderClosedSODisabled = GetImageFromResource("ClosedServiceOld")
            imgItemDeleted = GetImageFromResource("ServiceOrderDetailDeleted")
            imgItem = GetImageFromResource("ServiceOrderDetail")
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the one-time setup of the form. The order of steps matters: menu visibility is read
    ''' back later in this method, handlers are attached before the tree is filled, and the first
    ''' node is selected only after FillTree.
    ''' </summary>
    Private Sub FillForm()
        Try
            LoadImages()

            ' Tab captions follow configurable titles. For example, a singular billing reference
            ' title of "Account" gives "Account Allocation".
            tabBillingReferenceAllocation.Text = Variables.TELLERASettings.BillingReferenceTitleSingular & " Allocation"
            tabPONumberAllocation.Text = Variables.TELLERASettings.PONumberTitle & " Allocation"
            btnUpdateSIS.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.UpdateSIS)

            lvwCourseDates.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            lvwCourseDates.TimeFormat = Variables.TELLERAUser.FormatTime

            dgvComments.DateFormat = Variables.TELLERAUser.FormatDateTimeShort

            mnuReservationNewAttendee.Visible = False
            ' The calendar menu items need both AllowAddToPersonalCalendar and a nonzero
            ' OutlookVersion. The reservation Send Invitation item at the next-but-one line needs
            ' only the nonzero OutlookVersion.
            mnuAddAppointment.Visible = Variables.TELLERASettings.AllowAddToPersonalCalendar AndAlso (Variables.TELLERASettings.OutlookVersion <> 0)
            mnuSendInvitation.Visible = Variables.TELLERASettings.AllowAddToPersonalCalendar AndAlso (Variables.TELLERASettings.OutlookVersion <> 0)
            mnuReservationAddToCalendar.Visible = (Variables.TELLERASettings.OutlookVersion <> 0) AndAlso (Variables.TELLERASettings.AllowAddToPersonalCalendar)
            mnuReservationSendInvitation.Visible = (Variables.TELLERASettings.OutlookVersion <> 0)
            ' Editing counts needs both EditBookingCount and ModifyBookingDetails.
            mnuEditCounts.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBookingCount) AndAlso _
                Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails])
            mnuEditCharges.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditSODCharge)
            ' A user qualifies as a Supervisor, through AdministerUsers, or through a valid
            ' department, and the NewPayment right is needed in every case. A supervisor without
            ' NewPayment stays disabled, while a regular user with a valid department and
            ' NewPayment is enabled.
            mnuReservationNewPayment.Enabled = (Variables.TELLERAUser.Type = UserType.Supervisor OrElse _
                Variables.TELLERAUser.SecurityAccess(SecurityProcess.AdministerUsers) OrElse _
                Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.NewPayment)
            mnuReservationNewInvoice.Enabled = (Variables.TELLERAUser.Type = UserType.Supervisor OrElse _
                Variables.TELLERAUser.SecurityAccess(SecurityProcess.AdministerUsers) OrElse _
                Variables.TELLERAUser.DepartmentIsValid) AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.NewSingleInvoice)
            ' This reads the Visible values set just above, so it must stay after them.
            btnOutlook.Enabled = mnuAddAppointment.Visible OrElse mnuSendInvitation.Visible
            strHelpKeyword = hlpHelpProvider.GetHelpKeyword(Me)
            InitializeContextMenus()
            SetOptions(False)    'Must come before BuildToolsMenu() or object values may change and mess up the toolbar
            BuildToolsMenu()

            dgvProperties.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvProperties.TimeFormat = Variables.TELLERAUser.FormatTime
            ' Each grid is told which navigator list it shows, and most also take the user's date
            ' and time formats.
            dgvProperties.ListType = NavigatorListType.Properties
            dgvBillingReferenceAllocation.ListType = NavigatorListType.BillingReferenceAllocation
            dgvPONumberAllocation.ListType = NavigatorListType.PONumberAllocation
            dgvReminders.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvReminders.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvReminders.ListType = NavigatorListType.Reminders
            dgvComments.ListType = NavigatorListType.Comments
            dgvAttachments.ListType = NavigatorListType.Attachments
            dgvDrawings.ListType = NavigatorListType.Drawings
            dgvUDFs.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvUDFs.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvUDFs.ListType = NavigatorListType.UserDefinedFields
            dgvTransactions.ListType = TELLERA.Common.Constants.NavigatorListType.Transactions
            dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvHistory.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvHistory.ListType = NavigatorListType.History
            dgvEmail.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            dgvEmail.ListType = NavigatorListType.Email
            dgvSelections.ListType = NavigatorListType.Selections

            ' Label captions come from configurable titles followed by a colon.
            lblGroupLabel.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
            lblEventCoordinatorLabel.Text = Variables.TELLERASettings.EventCoordinatorTitle & ":"
            lblSalespersonLabel.Text = Variables.TELLERASettings.SalespersonTitle & ":"
            lblContactLabel.Text = Variables.TELLERASettings.FirstContactTitle & ":"

            mnuChangeRoomWizard.Text = "Change " & Variables.TELLERASettings.RoomTitleSingular & " Wizard"
            EmailGroupToolStripMenuItem.Text = "Email " & Variables.TELLERASettings.GroupTitleSingular
            EmailContactToolStripMenuItem.Text = "Email " & Variables.TELLERASettings.FirstContactTitle

            ' The selected tree node stays highlighted while focus is in the grids on the right.
            treNavigator.HideSelection = False

            ' The handlers are attached before FillTree and the first-node selection, so those
            ' selections raise treNavigator_AfterSelect.
            AddHandler treNavigator.AfterSelect, AddressOf treNavigator_AfterSelect
            AddHandler rdoHistoryAll.CheckedChanged, AddressOf rdoHistoryAll_CheckedChanged

            SelectControl(treNavigator)

            mnuCopyReservation.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.CopyReservation)
            mnuChangeBookingDateTimeWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking)
            mnuChangeBookingStatusWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking)
            mnuChangeBookingMiscellaneousWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBookingCount)
            mnuMoveBookingsWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking)
            mnuChangeRoomWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking)
            ' The booking detail wizards need ModifyBookingDetails. When CascadeBookingLock is on,
            ' they also need EditBooking; when it is off, ModifyBookingDetails alone is enough.
            mnuAddBookingDetailsWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso _
                (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking))
            mnuAddItemWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso _
                (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking))
            mnuDeleteBookingDetails.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso _
                (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking))
            mnuDeleteItemWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso _
                (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking))
            mnuCopyBookingDetailsWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso _
                (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.EditBooking))
            mnuCopyBookingsWizard.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.CopyReservation)
            ' Creating a drawing is allowed only when the user has a default drawing application
            ' set.
            mnuNewDrawingCreate.Enabled = Variables.TELLERAUser.DefaultDrawingApplication <> String.Empty
            ' The booking-level item copies the visibility of the main Banquet Event Order item.
            mnuBookingBanquetEventOrder.Visible = mnuBanquetEventOrder.Visible

            FillTree()
            'must select first node to start navigation
            If treNavigator.SelectedNode Is Nothing Then treNavigator.SelectedNode = treNavigator.Nodes(0)
            lblUnit.Text = Variables.TELLERASettings.AcademicUnitTitleSingular & ":"
            ' The splitter timer starts last, after the tree and controls are populated.
            tmrSetSplitters.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Overload for callers whose tab is already set. Passing True leaves the selected tab
    ''' unchanged.
    ''' </summary>
    Private Sub FillHeaderList(ByVal treNode As NavigatorNode)
        FillHeaderList(treNode, True)
    End Sub

    ''' <summary>
    ''' Binds the detail grid that matches the node's type and switches to its tab when blnTabIsSet
    ''' is False. The type checks are independent If blocks rather than ElseIf. Each block assigns
    ''' NavigatorNode before DataSource, and SetHeaderButtons runs after the binding.
    ''' </summary>
    Private Sub FillHeaderList(ByVal treNode As NavigatorNode, ByVal blnTabIsSet As Boolean)
        Dim dtv As DataView
        Try
            'hide invoiced indicator to avoid confusion, will be set below if invoiced
            If lblInvoiced.Visible Then
                ' OrElse short-circuits, so the cast is reached only for a ServiceOrderDetailNode.
                ' The label stays visible only when that node is invoiced.
                If Not (TypeOf treNode Is ServiceOrderDetailNode) OrElse Not (CType(treNode, ServiceOrderDetailNode).Invoiced) Then lblInvoiced.Visible = False
            End If
            'hide picture indicator to avoid confusion, will be set below if there is a picture
            picSODPicture.Visible = False
            'set tab before populating controls to avoid bad selected row indexes
            If TypeOf treNode Is PropertyNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabProperties
                dgvProperties.NavigatorNode = treNode
                dgvProperties.DataSource = CType(treNode, PropertyNode).GetProperties
            End If
            If TypeOf treNode Is BillingReferenceAllocationNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabBillingReferenceAllocation
                dgvBillingReferenceAllocation.NavigatorNode = treNode
                dgvBillingReferenceAllocation.DataSource = CType(treNode, BillingReferenceAllocationNode).GetAllocations
                ' Column 1 takes the configured title. It is auto-sized only when ColumnsSaved is
                ' False, so column widths the user has saved are kept.
                dgvBillingReferenceAllocation.Columns(1).HeaderText = Variables.TELLERASettings.BillingReferenceTitleSingular
                If Not dgvBillingReferenceAllocation.ColumnsSaved Then dgvBillingReferenceAllocation.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                ' The allocation level of the node is appended to the fixed caption.
                lblBRAllocationLevel.Text = "Allocation Level: " & CType(treNode, BillingReferenceAllocationNode).AllocationLevel
            End If
            If TypeOf treNode Is PONumberAllocationNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabPONumberAllocation
                dgvPONumberAllocation.NavigatorNode = treNode
                dgvPONumberAllocation.DataSource = CType(treNode, PONumberAllocationNode).GetAllocations
                dgvPONumberAllocation.Columns(1).HeaderText = Variables.TELLERASettings.PONumberTitle
                If Not dgvPONumberAllocation.ColumnsSaved Then dgvPONumberAllocation.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                lblPOAllocationLevel.Text = "Allocation Level: " & CType(treNode, PONumberAllocationNode).AllocationLevel
            End If
            If TypeOf treNode Is ReminderNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabReminders
                dgvReminders.NavigatorNode = treNode
                dgvReminders.DataSource = CType(treNode, ReminderNode).GetReminders
            End If
            If TypeOf treNode Is CommentNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabComments
                dgvComments.NavigatorNode = treNode
                dgvComments.DataSource = CType(treNode, CommentNode).GetComments
                SetCommentsIcon()
            End If
            If TypeOf treNode Is AttachmentNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabAttachments
                dgvAttachments.NavigatorNode = treNode
                dgvAttachments.DataSource = CType(treNode, AttachmentNode).GetAttachments
            End If
            If TypeOf treNode Is DrawingNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabDrawings
                dgvDrawings.NavigatorNode = treNode
                dgvDrawings.DataSource = CType(treNode, DrawingNode).GetDrawings
            End If
            If TypeOf treNode Is UserDefinedFieldNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabUserDefinedFields
                dgvUDFs.NavigatorNode = treNode
                dgvUDFs.DataSource = CType(treNode, UserDefinedFieldNode).GetUserDefinedFields
                ' Sorting is turned off after binding, when the columns exist.
                TELLERA.Common.Controls.Functions.DisableSort(dgvUDFs)
            End If
            If TypeOf treNode Is TransactionNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabTransactions
                dgvTransactions.NavigatorNode = treNode
                dgvTransactions.DataSource = CType(treNode, TransactionNode).GetTransactions
                ' Column 5 is retitled with the configured check number title.
                dgvTransactions.Columns(5).HeaderText = Variables.TELLERASettings.CheckNumberTitle
                If Not dgvTransactions.ColumnsSaved Then dgvTransactions.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            If TypeOf treNode Is HistoryNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabHistory
                dgvHistory.NavigatorNode = treNode
                ' The history grid is cleared before its column count, date columns and ID column
                ' are reconfigured below.
                dgvHistory.Clear(True)
                ' Three layouts are possible. A node with ServiceOrderID set and
                ' ServiceOrderDetailID 0 gets the service order option; a node with ServiceOrderID
                ' 0 and BookingID set gets the booking option; any other node gets no options
                ' panel.
                If CType(treNode, HistoryNode).ServiceOrderDetailID = 0 AndAlso CType(treNode, HistoryNode).ServiceOrderID <> 0 Then
                    rdoHistoryLevelOnly.Text = "Service Order Only"
                    ' IncludeChildHistory is set from the radio button before GetHistory runs at
                    ' the end of this block, so the fetched rows follow the user's choice.
                    CType(treNode, HistoryNode).IncludeChildHistory = (rdoHistoryAll.Checked)
                    pnlHistoryOptions.Visible = True
                    If rdoHistoryAll.Checked Then
                        ' The All layout shows 7 columns, with dates in column 5 and the ID in
                        ' column 11, and disables View. The level-only layout shows 6 columns,
                        ' with dates in column 1 and the ID in column 6, and enables View.
                        dgvHistory.ColumnsVisible = 7
                        dgvHistory.DateColumns.Add(5)
                        dgvHistory.IDColumn = 11
                        btnHistoryView.Enabled = False
                    Else
                        dgvHistory.ColumnsVisible = 6
                        dgvHistory.DateColumns.Add(1)
                        dgvHistory.IDColumn = 6
                        btnHistoryView.Enabled = True
                    End If
                Else
                    ' For booking-level nodes, the same two layouts apply with the option
                    ' captioned "Booking Only".
                    If CType(treNode, HistoryNode).ServiceOrderID = 0 AndAlso CType(treNode, HistoryNode).BookingID <> 0 Then
                        rdoHistoryLevelOnly.Text = "Booking Only"
                        CType(treNode, HistoryNode).IncludeChildHistory = (rdoHistoryAll.Checked)
                        pnlHistoryOptions.Visible = True
                        If rdoHistoryAll.Checked Then
                            dgvHistory.ColumnsVisible = 7
                            dgvHistory.DateColumns.Add(5)
                            dgvHistory.IDColumn = 11
                            btnHistoryView.Enabled = False
                        Else
                            dgvHistory.ColumnsVisible = 6
                            dgvHistory.DateColumns.Add(1)
                            dgvHistory.IDColumn = 6
                            btnHistoryView.Enabled = True
                        End If
                    Else
                        ' Other nodes have no child history choice, so they always use the
                        ' 6-column level-only layout.
                        pnlHistoryOptions.Visible = False
                        dgvHistory.ColumnsVisible = 6
                        dgvHistory.DateColumns.Add(1)
                        dgvHistory.IDColumn = 6
                        btnHistoryView.Enabled = True
                    End If
                End If
                ' Binding comes last, after the layout and IncludeChildHistory are set.
                dgvHistory.DataSource = CType(treNode, HistoryNode).GetHistory
            End If
            If TypeOf treNode Is EmailNode Then
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabEmail
                dgvEmail.NavigatorNode = treNode
                ' The view is kept in a variable so its row count can go into the tab caption. For
                ' example, 3 emails give "Email (3)".
                dtv = CType(treNode, EmailNode).GetEmails
                dgvEmail.ColumnsVisible = 9
                dgvEmail.DataSource = dtv
                dgvEmail.Columns(1).HeaderText = "Date Sent"
                If Not dgvEmail.ColumnsSaved Then dgvEmail.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                tabEmail.Text = "Email (" & dtv.Count & ")"
            End If

            If TypeOf treNode Is ServiceOrderDetailNode Then
                ' The invoiced indicator hidden at the top of this method is turned back on here
                ' for invoiced detail nodes.
                If Not lblInvoiced.Visible AndAlso CType(treNode, ServiceOrderDetailNode).Invoiced Then lblInvoiced.Visible = True
                ' Service order detail nodes reuse the Properties tab and grid.
                If Not blnTabIsSet Then tabNavigator.SelectedTab = tabProperties
                dgvProperties.NavigatorNode = treNode
                dgvProperties.DataSource = CType(treNode, ServiceOrderDetailNode).GetProperties
                ' The picture is shown at a height of 200 only when the node has one. Otherwise it
                ' stays hidden from the reset at the top of this method.
                If CType(treNode, ServiceOrderDetailNode).PictureExists Then
                    picSODPicture.Image = CType(treNode, ServiceOrderDetailNode).GetPicture()
                    picSODPicture.Visible = True
                    picSODPicture.Height = 200
                End If
            End If

            ' The header buttons are updated after the grids have their new node and data.
            SetHeaderButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
