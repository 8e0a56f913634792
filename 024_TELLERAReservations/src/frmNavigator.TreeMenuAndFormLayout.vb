Imports TELLERA.Common.BaseObjects

Partial Public Class frmNavigator
    Inherits GenericForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigator))
        Me.mnuEditCounts.Text = "Edit Counts"
        Me.mnuApplyReservationDiscount.Index = 18
        Me.mnuApplyReservationDiscount.Text = "Apply Reservation Discount"
        Me.treNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treNavigator.HideSelection = False
        Me.treNavigator.HotTracking = True
        Me.treNavigator.ImageIndex = 0
        Me.treNavigator.ImageList = Me.imgImages
        Me.treNavigator.Location = New System.Drawing.Point(0, 0)
        Me.treNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.treNavigator.Name = "treNavigator"
        Me.treNavigator.Scrollable = False
        Me.treNavigator.SelectedImageIndex = 0
        Me.treNavigator.Size = New System.Drawing.Size(432, 540)
        Me.treNavigator.TabIndex = 0
        Me.ctxCommon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCommonEdit, Me.mnuCommonSplitter1, Me.mnuCommonTools, Me.mnuCommonSplitter2, Me.mnuCommonCopy, Me.mnuCommonPaste, Me.mnuCommonDelete, Me.mnuCommonMarkAsReviewed, Me.mnuCommonMarkAsUnreviewed})
        Me.mnuCommonEdit.Index = 0
        Me.mnuCommonEdit.Text = "Edit"
        Me.mnuCommonSplitter1.Index = 1
        Me.mnuCommonSplitter1.Text = "-"
        Me.mnuCommonTools.Index = 2
        Me.mnuCommonTools.Text = "Tools"
        Me.mnuCommonSplitter2.Index = 3
        Me.mnuCommonSplitter2.Text = "-"
        Me.mnuCommonCopy.Index = 4
        Me.mnuCommonCopy.Text = "Copy"
        Me.mnuCommonPaste.Index = 5
        Me.mnuCommonPaste.Text = "Paste"
        Me.mnuCommonDelete.Index = 6
        Me.mnuCommonDelete.Text = "Delete"
        Me.mnuCommonMarkAsReviewed.Index = 7
        Me.mnuCommonMarkAsReviewed.Text = "Mark As Reviewed"
        Me.mnuCommonMarkAsUnreviewed.Index = 8
        Me.mnuCommonMarkAsUnreviewed.Text = "Mark As Unreviewed"
        Me.ctxTreeCommon.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExpand, Me.mnuCollapse})
        Me.mnuExpand.Index = 0
        Me.mnuExpand.Text = "Expand"
        Me.mnuCollapse.Index = 1
        Me.mnuCollapse.Text = "Collapse"
        Me.lblLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine.AutoEllipsis = True
        Me.lblLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine.HighlighColor = Nothing
        Me.lblLine.HighlightBorder = False
        Me.lblLine.Location = New System.Drawing.Point(5, 25)
        Me.lblLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(1175, 2)
        Me.lblLine.TabIndex = 34
        Me.lblLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuSettings.ContextMenu = Me.ctxNavigatorTools
        Me.mnuSettings.Image = Nothing
        Me.mnuSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuSettings.Location = New System.Drawing.Point(1115, 0)
        Me.mnuSettings.Margin = New System.Windows.Forms.Padding(4)
        Me.mnuSettings.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuSettings.MenuText = "&Settings"
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.ShowMenuOnMouseMove = False
        Me.mnuSettings.Size = New System.Drawing.Size(65, 25)
        Me.mnuSettings.TabIndex = 35
        Me.mnuSettings.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ctxNavigatorTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptions, Me.mnuConfirmationSettings})
        Me.mnuOptions.Index = 0
        Me.mnuOptions.Text = "Options..."
        Me.mnuConfirmationSettings.Index = 1
        Me.mnuConfirmationSettings.Text = "Confirmation Settings..."
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.HighlighColor = Nothing
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(1112, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 25)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuRefresh.Image = Nothing
        Me.mnuRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuRefresh.Location = New System.Drawing.Point(1052, 0)
        Me.mnuRefresh.Margin = New System.Windows.Forms.Padding(4)
        Me.mnuRefresh.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuRefresh.MenuText = "&Refresh"
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.ShowMenuOnMouseMove = False
        Me.mnuRefresh.Size = New System.Drawing.Size(60, 25)
        Me.mnuRefresh.TabIndex = 44
        Me.mnuRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOpenReservation.Image = Nothing
        Me.mnuOpenReservation.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOpenReservation.Location = New System.Drawing.Point(0, 0)
        Me.mnuOpenReservation.Margin = New System.Windows.Forms.Padding(4)
        Me.mnuOpenReservation.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOpenReservation.MenuText = "Open Reser&vation"
        Me.mnuOpenReservation.Name = "mnuOpenReservation"
        Me.mnuOpenReservation.ShowMenuOnMouseMove = False
        Me.mnuOpenReservation.Size = New System.Drawing.Size(125, 25)
        Me.mnuOpenReservation.TabIndex = 43
        Me.mnuOpenReservation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ctxReservation.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReservationNew, Me.mnuReservationSplitter, Me.mnuReservationConfirmation, Me.mnuReservationAddRemindersComments, Me.mnuReservationRemoveFromList, Me.mnuReservationAddToCalendar, Me.mnuReservationSendInvitation})
        Me.mnuReservationNew.Index = 0
        Me.mnuReservationNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReservationNewBooking, Me.mnuReservationNewSplitter, Me.mnuReservationNewUDF, Me.mnuReservationNewAttendee, Me.mnuReservationNewSplitter2, Me.mnuReservationNewInvoice, Me.mnuReservationNewPayment})
        Me.mnuReservationNew.Text = "New"
        Me.mnuReservationNewBooking.Index = 0
        Me.mnuReservationNewBooking.Text = "Booking"
        Me.mnuReservationNewSplitter.Index = 1
        Me.mnuReservationNewSplitter.Text = "-"
        Me.mnuReservationNewUDF.Index = 2
        Me.mnuReservationNewUDF.Text = "User Defined Field"
        Me.mnuReservationNewAttendee.Index = 3
        Me.mnuReservationNewAttendee.Text = "Attendee"
        Me.mnuReservationNewSplitter2.Index = 4
        Me.mnuReservationNewSplitter2.Text = "-"
        Me.mnuReservationNewInvoice.Index = 5
        Me.mnuReservationNewInvoice.Text = "Invoice"
        Me.mnuReservationNewPayment.Index = 6
        Me.mnuReservationNewPayment.Text = "Payment"
        Me.mnuReservationSplitter.Index = 1
        Me.mnuReservationSplitter.Text = "-"
        Me.mnuReservationConfirmation.Index = 2
        Me.mnuReservationConfirmation.Text = "Confirmation"
        Me.mnuReservationAddRemindersComments.Index = 3
        Me.mnuReservationAddRemindersComments.Text = "Add Reminders And Comments"
        Me.mnuReservationRemoveFromList.Index = 4
        Me.mnuReservationRemoveFromList.Text = "Remove From List"
        Me.mnuReservationAddToCalendar.Index = 5
        Me.mnuReservationAddToCalendar.Text = "Add to Personal Calendar"
        Me.mnuReservationSendInvitation.Index = 6
        Me.mnuReservationSendInvitation.Text = "Send Invitation"
        Me.ctxBooking.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBookingNew, Me.mnuBookingSplitter, Me.mnuBookingPrintConfirmation, Me.mnuBookingBanquetEventOrder, Me.mnuBookingAddRemindersComments, Me.mnuBookingExplodeCombination, Me.mnuBookingGoToBook})
        Me.mnuBookingNew.Index = 0
        Me.mnuBookingNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBookingNewSplitter, Me.mnuBookingNewUDF})
        Me.mnuBookingNew.Text = "New"
        Me.mnuBookingNewSplitter.Index = 0
        Me.mnuBookingNewSplitter.Text = "-"
        Me.mnuBookingNewUDF.Index = 1
        Me.mnuBookingNewUDF.Text = "User Defined Field"
        Me.mnuBookingSplitter.Index = 1
        Me.mnuBookingSplitter.Text = "-"
        Me.mnuBookingPrintConfirmation.Index = 2
        Me.mnuBookingPrintConfirmation.Text = "Confirmation"
        Me.mnuBookingBanquetEventOrder.Index = 3
        Me.mnuBookingBanquetEventOrder.Text = "Banquet Event Order"
        Me.mnuBookingAddRemindersComments.Index = 4
        Me.mnuBookingAddRemindersComments.Text = "Add Reminders And Comments"
        Me.mnuBookingExplodeCombination.Index = 5
        Me.mnuBookingExplodeCombination.Text = "Explode Combination Booking"
        Me.mnuBookingGoToBook.Index = 6
        Me.mnuBookingGoToBook.Text = "Go To Book"
        Me.ctxServiceOrder.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuServiceOrderNew, Me.mnuServiceOrderSplitter, Me.mnuServiceOrderPrint})
        Me.mnuServiceOrderNew.Index = 0
        Me.mnuServiceOrderNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuServiceOrderNewItem, Me.mnuServiceOrderNewSplitter, Me.mnuServiceOrderNewUserDefinedField})
        Me.mnuServiceOrderNew.Text = "New"
        Me.mnuServiceOrderNewItem.Index = 0
        Me.mnuServiceOrderNewItem.Text = "Item"
        Me.mnuServiceOrderNewSplitter.Index = 1
        Me.mnuServiceOrderNewSplitter.Text = "-"
        Me.mnuServiceOrderNewUserDefinedField.Index = 2
        Me.mnuServiceOrderNewUserDefinedField.Text = "User Defined Field"
        Me.mnuServiceOrderSplitter.Index = 1
        Me.mnuServiceOrderSplitter.Text = "-"
        Me.mnuServiceOrderPrint.Index = 2
        Me.mnuServiceOrderPrint.Text = "Print"
        Me.ctxCommonNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewReminder, Me.mnuNewComment, Me.mnuNewAttachment, Me.mnuNewDrawing})
        Me.mnuNewReminder.Index = 0
        Me.mnuNewReminder.Text = "Reminder"
        Me.mnuNewComment.Index = 1
        Me.mnuNewComment.Text = "Comment"
        Me.mnuNewAttachment.Index = 2
        Me.mnuNewAttachment.Text = "Attachment"
        Me.mnuNewDrawing.Index = 3
        Me.mnuNewDrawing.Text = "Drawing"
        Me.mnuNewDrawing.Visible = False
        Me.ctxDetail.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDetailNewReminder, Me.mnuDetailNewComment, Me.mnuDetailNewAttachment, Me.mnuDetailNewUDF})
        Me.mnuDetailNewReminder.Index = 0
        Me.mnuDetailNewReminder.Text = "New Reminder"
        Me.mnuDetailNewComment.Index = 1
        Me.mnuDetailNewComment.Text = "New Comment"
        Me.mnuDetailNewAttachment.Index = 2
        Me.mnuDetailNewAttachment.Text = "New Attachment"
        Me.mnuDetailNewUDF.Index = 3
        Me.mnuDetailNewUDF.Text = "New User Defined Field"
        Me.ctxOutlook.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddAppointment, Me.mnuSendInvitation})
        Me.mnuAddAppointment.Index = 0
        Me.mnuAddAppointment.Text = "Add To Personal Calendar"
        Me.mnuSendInvitation.Index = 1
        Me.mnuSendInvitation.Text = "Send Invitation"
        Me.tmrGroupAlert.Interval = 1
        Me.ctxNewDrawing.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewDrawingAttach, Me.mnuNewDrawingCreate})
        Me.mnuNewDrawingAttach.Index = 0
        Me.mnuNewDrawingAttach.Text = "Attach"
        Me.mnuNewDrawingCreate.Index = 1
        Me.mnuNewDrawingCreate.Text = "Create"
        Me.mnuReports.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuReports.ContextMenu = Me.ctxReports
        Me.mnuReports.Controls.Add(Me.Button1)
        Me.mnuReports.Image = Nothing
        Me.mnuReports.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuReports.Location = New System.Drawing.Point(996, 0)
        Me.mnuReports.Margin = New System.Windows.Forms.Padding(4)
        Me.mnuReports.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuReports.MenuText = "Prin&t"
        Me.mnuReports.Name = "mnuReports"
        Me.mnuReports.ShowMenuOnMouseMove = False
        Me.mnuReports.Size = New System.Drawing.Size(60, 25)
        Me.mnuReports.TabIndex = 45
        Me.mnuReports.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ctxReports.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSetupWorksheet, Me.mnuTransactionReport, Me.mnuServiceOrders, Me.mnuBanquetEventOrder, Me.mnuConfirmation, Me.mnuHistory})
        Me.mnuSetupWorksheet.Index = 0
        Me.mnuSetupWorksheet.Text = "Setup Worksheet For Reservation"
        Me.mnuTransactionReport.Index = 1
        Me.mnuTransactionReport.Text = "Transaction Report"
        Me.mnuServiceOrders.Index = 2
        Me.mnuServiceOrders.Text = "Service Orders"
        Me.mnuBanquetEventOrder.Index = 3
        Me.mnuBanquetEventOrder.Text = "Banquet Event Order"
        Me.mnuConfirmation.Index = 4
        Me.mnuConfirmation.Text = "Confirmation"
        Me.mnuHistory.Index = 5
        Me.mnuHistory.Text = "History"
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "R&eports"
        Me.splNavigator.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splNavigator.Location = New System.Drawing.Point(5, 32)
        Me.splNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.splNavigator.Name = "splNavigator"
        'splNavigator.Panel1
        Me.splNavigator.Panel1.Controls.Add(Me.treNavigator)
        'splNavigator.Panel2
        Me.splNavigator.Panel2.Controls.Add(Me.splItems)
        Me.splNavigator.Size = New System.Drawing.Size(1175, 540)
        Me.splNavigator.SplitterDistance = 432
        Me.splNavigator.SplitterWidth = 5
        Me.splNavigator.TabIndex = 47
        Me.splItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splItems.Location = New System.Drawing.Point(0, 0)
        Me.splItems.Margin = New System.Windows.Forms.Padding(4)
        Me.splItems.Name = "splItems"
        Me.splItems.Orientation = System.Windows.Forms.Orientation.Horizontal
        'splItems.Panel1
        Me.splItems.Panel1.Controls.Add(Me.tabNavigator)
        'splItems.Panel2
        Me.splItems.Panel2.Controls.Add(Me.grdChildren)
        Me.splItems.Panel2.Controls.Add(Me.pnlChildControls)
        Me.splItems.Size = New System.Drawing.Size(738, 540)
        Me.splItems.SplitterDistance = 232
        Me.splItems.SplitterWidth = 5
        Me.splItems.TabIndex = 0
        Me.grdChildren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdChildren.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.grdChildren.Location = New System.Drawing.Point(0, 0)
        Me.grdChildren.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdChildren.MainView = Me.gvData
        Me.grdChildren.Margin = New System.Windows.Forms.Padding(4)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.Size = New System.Drawing.Size(623, 303)
        Me.grdChildren.TabIndex = 64
        Me.grdChildren.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData, Me.GridView1})
        Me.gvData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvData.GridControl = Me.grdChildren
        Me.gvData.Name = "gvData"
        Me.gvData.OptionsBehavior.Editable = False
        Me.gvData.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvData.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvData.OptionsSelection.MultiSelect = True
        Me.gvData.OptionsView.BestFitMaxRowCount = 25
        Me.gvData.OptionsView.ColumnAutoWidth = False
        Me.gvData.OptionsView.RowAutoHeight = True
        Me.gvData.OptionsView.ShowFooter = True
        Me.gvData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvData.OptionsView.ShowIndicator = False
        Me.gvData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.GridControl = Me.grdChildren
        Me.GridView1.Name = "GridView1"
        Me.tmrSetSplitters.Interval = 10
        Me.tmrFromBook.Interval = 250
        Me.tmrForceInventoryCheck.Interval = 250
        Me.mnuAlerts.Image = Nothing
        Me.mnuAlerts.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuAlerts.Location = New System.Drawing.Point(128, 0)
        Me.mnuAlerts.Margin = New System.Windows.Forms.Padding(4)
        Me.mnuAlerts.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuAlerts.MenuText = "View &Alerts"
        Me.mnuAlerts.Name = "mnuAlerts"
        Me.mnuAlerts.ShowMenuOnMouseMove = False
        Me.mnuAlerts.Size = New System.Drawing.Size(76, 25)
        Me.mnuAlerts.TabIndex = 48
        Me.mnuAlerts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'frmNavigator
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1185, 576)
        Me.Controls.Add(Me.mnuAlerts)
        Me.Controls.Add(Me.splNavigator)
        Me.Controls.Add(Me.mnuReports)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.mnuRefresh)
        Me.Controls.Add(Me.mnuOpenReservation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.mnuSettings)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(967, 518)
        Me.Name = "frmNavigator"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Navigator"
        Me.pnlChildControls.ResumeLayout(False)
        Me.tabNavigator.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlReservationInformation.ResumeLayout(False)
        Me.pnlReservationInformation.PerformLayout()
        Me.ctxEmail.ResumeLayout(False)
        Me.pnlServiceOrderInformation.ResumeLayout(False)
        Me.pnlServiceOrderInformation.PerformLayout()
        Me.pnlSODetails.ResumeLayout(False)
        Me.pnlSOState.ResumeLayout(False)
        Me.pnlSOReviewed.ResumeLayout(False)
        Me.pnlServiceOrderService.ResumeLayout(False)
        Me.pnlBookingInformation.ResumeLayout(False)
        Me.pnlBookingInformation.PerformLayout()
        Me.pnlSummaryControls.ResumeLayout(False)
        Me.tabTransactions.ResumeLayout(False)
        CType(Me.dgvTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTransactionControls.ResumeLayout(False)
        Me.tabReminders.ResumeLayout(False)
        CType(Me.dgvReminders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tabComments.ResumeLayout(False)
        CType(Me.dgvComments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.tabProperties.ResumeLayout(False)
        CType(Me.dgvProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSODPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPropertiesControls.ResumeLayout(False)
        Me.tabUserDefinedFields.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.tabAttachments.ResumeLayout(False)
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.pnlHistoryOptions.ResumeLayout(False)
        Me.pnlHistoryOptions.PerformLayout()
        Me.tabDrawings.ResumeLayout(False)
        CType(Me.dgvDrawings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDrawingControls.ResumeLayout(False)
        Me.tabCourseInfo.ResumeLayout(False)
        Me.pnlCourseInfo.ResumeLayout(False)
        CType(Me.lvwCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEmail.ResumeLayout(False)
        CType(Me.dgvEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.tabSelections.ResumeLayout(False)
        CType(Me.dgvSelections, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.tabBillingReferenceAllocation.ResumeLayout(False)
        CType(Me.dgvBillingReferenceAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.tabPONumberAllocation.ResumeLayout(False)
        CType(Me.dgvPONumberAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.tabWebRequestDetails.ResumeLayout(False)
        Me.tabWebRequest.ResumeLayout(False)
        Me.tabWebRequestDetail.ResumeLayout(False)
        CType(Me.dgvWebRequestDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWebRequestDates.ResumeLayout(False)
        CType(Me.dgvWebRequestDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWebRequestServices.ResumeLayout(False)
        CType(Me.dgvWebRequestCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.dgvWebRequestResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWebRequestWebQuestions.ResumeLayout(False)
        CType(Me.dgvWebRequestUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuReports.ResumeLayout(False)
        Me.splNavigator.Panel1.ResumeLayout(False)
        Me.splNavigator.Panel2.ResumeLayout(False)
        CType(Me.splNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splNavigator.ResumeLayout(False)
        Me.splItems.Panel1.ResumeLayout(False)
        Me.splItems.Panel2.ResumeLayout(False)
        CType(Me.splItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splItems.ResumeLayout(False)
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
