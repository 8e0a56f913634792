' Refreshes the navigator form's caption, tab captions and header panels to match the tree node
' the user selected. SetHeader tests the node against the reservation, booking, service order and
' service order detail node types in turn. Each matching branch reads ancestor IDs through the
' node's Parent chain and shows its own panel, while each non-matching branch hides its panel.
' Painting is suspended at the start and resumed in the Finally block, except during the form's
' initial load, so the many label changes appear together. Any exception, including a parent of an
' unexpected type, is passed to ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

Partial Class frmNavigator
    Inherits GenericForm

#Region " Member Variables "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Builds the caption in strText and writes it to Me.Text only at the end. For example, a
    ''' reservation node with ID 42 and event "Gala" gives "Navigator - Gala (Reservation No. 42)".
    ''' The node's parent chain is expected to run service order detail, service order, booking,
    ''' reservation. Otherwise a DirectCast throws and the caption is left unchanged.
    ''' </summary>
    Private Sub SetHeader(treNode As NavigatorNode)

        ' The Finally block below also runs for the early Exit Sub, so painting is always resumed
        ' once it has been suspended here.
        Try

            Cursor.Current = Cursors.WaitCursor

            ' Stop form painting during DB refreshes
            If Not blnInitialFormLoad Then
                ' This pairs with the matching SendMessage call in Finally, which passes 1 instead
                ' of 0. Skipping it during initial load means neither call is made then.
                SendMessage(Me.Handle, (11), 0, 0)
            End If

            Dim strText As String = "Navigator"

            '***********************
            ' Show/Hide appropriate tabs
            If TypeOf treNode Is ServiceOrderDetailNode Then
                ' Service order detail nodes are the only ones that pass True to SetTabs. Every
                ' other node type uses the default overload.
                SetTabs(treNode, True)
            Else
                SetTabs(treNode)
            End If

            ' Starts enabled as a default. The reservation, booking and service order branches
            ' then overwrite it with their own rule.
            btnPrint.Enabled = True

            ' If the ReservationNode is clicked the set header text and show the tabs
            If TypeOf treNode Is ReservationNode Then
                ' An ID of 0 stops all further header work. The form caption, panels and tab
                ' selection keep whatever they showed before.
                If DirectCast(treNode, ReservationNode).ID = 0 Then
                    Exit Sub
                End If

                ' Get values
                strText &= " - " & DirectCast(treNode, ReservationNode).EventName & " (Reservation No. " & DirectCast(treNode, ReservationNode).ID & ")"

                ' Update Tab Text with Counts
                tabReminders.Text = "Reminders " & "(" & DirectCast(treNode, ReservationNode).ReminderCount & ")"
                ' Every count tab is captioned as "Name (n)", so a comment count of 3 shows
                ' "Comments (3)".
                tabComments.Text = "Comments " & "(" & DirectCast(treNode, ReservationNode).CommentCount & ")"
                tabUserDefinedFields.Text = "User Defined Fields" & " (" & DirectCast(treNode, ReservationNode).UserDefinedFieldCount & ")"
                tabAttachments.Text = "Attachments " & "(" & DirectCast(treNode, ReservationNode).AttachmentCount & ")"
                tabTransactions.Text = "Transactions " & "(" & DirectCast(treNode, ReservationNode).TransactionCount & ")"
                ' IIf returns Object, and concatenation turns it into either "History*" when the
                ' node has history or plain "History".
                tabHistory.Text = "History" & IIf(DirectCast(treNode, ReservationNode).History = True,
                                                  "*", String.Empty)

                ' Update Billing Reference Tab text with allocation amount
                SetBillingReferenceAllocationTab(DirectCast(treNode, ReservationNode).BRAllocation)

                ' Update PO Number Tab text with allocation amount
                SetPONumberAllocationTab(DirectCast(treNode, ReservationNode).POAllocation)

                ' The email list is refreshed first so that EmailCount, read on the next line,
                ' reflects it.
                DirectCast(treNode, ReservationNode).UpdateEmails()
                tabEmail.Text = "Emails " & "(" & DirectCast(treNode, ReservationNode).EmailCount & ")"
                tabSummary.Text = "Reservation Summary"
                tabSummary.ImageIndex = treNode.ImageIndex

                ' Update header info
                lblGroup.Text = DirectCast(treNode, ReservationNode).Group.Replace("&", "&&")
                lblEventName.Text = DirectCast(treNode, ReservationNode).EventName.Replace("&", "&&")
                lblContact.Text = DirectCast(treNode, ReservationNode).Contact.Replace("&", "&&")
                lblPhoneLabel.Text = DirectCast(treNode, ReservationNode).PhoneLabel.Replace("&", "&&") & ":"
                lblPhone.Text = DirectCast(treNode, ReservationNode).Phone.Replace("&", "&&")
                lblStatus.Text = DirectCast(treNode, ReservationNode).Status.Replace("&", "&&")
                lblEventCoordinator.Text = DirectCast(treNode, ReservationNode).EventCoordinator.Replace("&", "&&")
                lblSalesperson.Text = DirectCast(treNode, ReservationNode).Salesperson.Replace("&", "&&")

                ' The web user is shown only when the reservation has one and the WebBookingClient
                ' license key is present. If either condition fails, both the label and its
                ' caption are hidden.
                If (DirectCast(treNode, ReservationNode).WebUser = String.Empty OrElse
                    Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebBookingClient)) Then
                    lblWebUserLabel.Visible = False
                    lblWebUser.Visible = False
                Else
                    lblWebUser.Text = DirectCast(treNode, ReservationNode).WebUser.Replace("&", "&&")
                    lblWebUserLabel.Visible = True
                    lblWebUser.Visible = True
                End If

                ' The email context menu is rebuilt from scratch for every reservation. It gets
                ' one entry per non-empty address: group, contact, then web user. With no
                ' addresses it is left empty.
                ctxEmail.Items.Clear()
                If Not DirectCast(treNode, ReservationNode).GroupEmailAddress = String.Empty Then
                    ctxEmail.Items.Add(EmailGroupToolStripMenuItem)
                End If

                If Not DirectCast(treNode, ReservationNode).EmailAddress = String.Empty Then
                    ctxEmail.Items.Add(EmailContactToolStripMenuItem)
                End If

                If Not DirectCast(treNode, ReservationNode).WebUserEmailAddress = String.Empty Then
                    ctxEmail.Items.Add(EmailWebUserToolStripMenuItem)
                End If

                lblReservationID.Text = DirectCast(treNode, ReservationNode).ID
                ' The invoiced marker appears if any of three things is true: items are invoiced,
                ' PAMID is non-empty, or ConferenceCode is non-empty.
                lblReservationInvoiced.Visible = DirectCast(treNode, ReservationNode).InvoicedItemsExist OrElse
                                                 DirectCast(treNode, ReservationNode).PAMID <> String.Empty OrElse
                                                 DirectCast(treNode, ReservationNode).ConferenceCode <> String.Empty


                ' Setup Course Tab
                If DirectCast(treNode, ReservationNode).ShowCourseInfo Then
                    ' The form-level ID is assigned before SetCourseInfo runs, because
                    ' SetCourseInfo takes no arguments. Without this, the course tab would use
                    ' whatever ID was stored last.
                    intReservationID = DirectCast(treNode, ReservationNode).ID
                    SetCourseInfo()
                End If

                lblReservationCrossListed.Visible = DirectCast(treNode, ReservationNode).CrossListed
                lblReservationVideoConference.Visible = DirectCast(treNode, ReservationNode).VideoConference
                ' Show header info
                pnlReservationInformation.Visible = True

                ' Selecting a node always brings the user back to the summary tab.
                tabNavigator.SelectedTab = tabSummary

                ' Printing is tied to whether the reservation confirmation menu item is enabled.
                btnPrint.Enabled = mnuReservationConfirmation.Enabled

                SetCommentsIcon()
            Else
                pnlReservationInformation.Visible = False
            End If

            ' If the BookingNode is clicked the set header text and show the tabs
            If TypeOf treNode Is BookingNode Then

                ' A booking's parent must be a ReservationNode. Its event name and ID lead the
                ' caption, followed by the booking number.
                strText &= " - " & DirectCast(treNode.Parent, ReservationNode).EventName & " (Reservation No. " & DirectCast(treNode.Parent, ReservationNode).ID & ") (Booking No. " & DirectCast(treNode, BookingNode).ID & ")"

                ' Update Tab Text with Counts
                tabReminders.Text = "Reminders " & "(" & DirectCast(treNode, BookingNode).ReminderCount & ")"
                tabComments.Text = "Comments " & "(" & DirectCast(treNode, BookingNode).CommentCount & ")"
                tabAttachments.Text = "Attachments " & "(" & DirectCast(treNode, BookingNode).AttachmentCount & ")"
                tabDrawings.Text = "Drawings (" & DirectCast(treNode, BookingNode).DrawingCount & ")"
                tabUserDefinedFields.Text = "User Defined Fields" & " (" & DirectCast(treNode, BookingNode).UserDefinedFieldCount & ")"
                tabHistory.Text = "History" & IIf(DirectCast(treNode, BookingNode).History = True,
                                                  "*", String.Empty)

                ' Update Billing Reference Tab text with allocation amount
                SetBillingReferenceAllocationTab(DirectCast(treNode, BookingNode).BRAllocation)

                ' Update PO Number Tab text with allocation amount
                SetPONumberAllocationTab(DirectCast(treNode, BookingNode).POAllocation)

                tabSummary.Text = "Booking Summary"
                tabSummary.ImageIndex = treNode.ImageIndex

                ' Update header info
                lblBookingDate.Text = Format(DirectCast(treNode, BookingNode).StartDate, Variables.TELLERAUser.FormatDateShortPlusDay)
                ' Reserved time and event time are separate ranges, each formatted with the
                ' current user's time format.
                lblBookingReservedTime.Text = Format(DirectCast(treNode, BookingNode).TimeBookingStart, Variables.TELLERAUser.FormatTime) & " - " & Format(DirectCast(treNode, BookingNode).TimeBookingEnd, Variables.TELLERAUser.FormatTime)
                lblBookingEventTime.Text = Format(DirectCast(treNode, BookingNode).TimeEventStart, Variables.TELLERAUser.FormatTime) & " - " & Format(DirectCast(treNode, BookingNode).TimeEventEnd, Variables.TELLERAUser.FormatTime)
                lblBookingLocation.Text = DirectCast(treNode, BookingNode).Building.Replace("&", "&&") & " - " & DirectCast(treNode, BookingNode).Room.Replace("&", "&&")
                lblBookingStatus.Text = DirectCast(treNode, BookingNode).Status.Replace("&", "&&")
                lblBookingEventName.Text = DirectCast(treNode, BookingNode).EventName.Replace("&", "&&")
                lblBookingSetupType.Text = DirectCast(treNode, BookingNode).SetupType.Replace("&", "&&")
                lblBookingSetupCount.Text = DirectCast(treNode, BookingNode).SetupCount
                lblBookingEventType.Text = DirectCast(treNode, BookingNode).EventType.Replace("&", "&&")
                lblBookingID.Text = DirectCast(treNode, BookingNode).ID
                ' Invoiced status comes from the booking's own flag or from the parent
                ' reservation's PAMID or ConferenceCode.
                lblBookingInvoiced.Visible = DirectCast(treNode, BookingNode).Invoiced OrElse
                                             DirectCast(treNode.Parent, ReservationNode).PAMID <> String.Empty OrElse
                                             DirectCast(treNode.Parent, ReservationNode).ConferenceCode <> String.Empty

                btnPrint.Enabled = mnuReservationConfirmation.Enabled
                ' The booking's print-confirmation menu follows the same reservation confirmation
                ' permission as the Print button.
                mnuBookingPrintConfirmation.Enabled = mnuReservationConfirmation.Enabled

                ' Show header info
                pnlBookingInformation.Visible = True

                tabNavigator.SelectedTab = tabSummary

                SetCommentsIcon()
            Else
                pnlBookingInformation.Visible = False
            End If

            ' If the ServiceOrderNode is clicked the set header text and show the tabs
            If TypeOf treNode Is ServiceOrderNode Then
                ' Only catering and AV/IT service orders add their own service order number to the
                ' caption. Other categories stop at the booking number.
                Select Case DirectCast(treNode, ServiceOrderNode).CategoryType
                    Case CategoryType.Catering, CategoryType.AVITServices
                        strText &= " - " & DirectCast(treNode.Parent.Parent, ReservationNode).EventName & " (Reservation No. " & DirectCast(treNode.Parent.Parent, ReservationNode).ID & ") (Booking No. " & DirectCast(treNode.Parent, BookingNode).ID & ") (Service Order No. " & DirectCast(treNode, ServiceOrderNode).ID & ")"
                    Case Else
                        strText &= " - " & DirectCast(treNode.Parent.Parent, ReservationNode).EventName & " (Reservation No. " & DirectCast(treNode.Parent.Parent, ReservationNode).ID & ") (Booking No. " & DirectCast(treNode.Parent, BookingNode).ID & ")"
                End Select

                ' Update Tab Text with Counts
                tabReminders.Text = "Reminders " & "(" & DirectCast(treNode, ServiceOrderNode).ReminderCount & ")"
                tabComments.Text = "Comments " & "(" & DirectCast(treNode, ServiceOrderNode).CommentCount & ")"
                tabAttachments.Text = "Attachments " & "(" & DirectCast(treNode, ServiceOrderNode).AttachmentCount & ")"
                tabUserDefinedFields.Text = "User Defined Fields" & " (" & DirectCast(treNode, ServiceOrderNode).UserDefinedFieldCount & ")"
                tabHistory.Text = "History" & IIf(DirectCast(treNode, ServiceOrderNode).History = True,
                                                  "*", String.Empty)

                ' Update Billing Reference Tab text with allocation amount
                SetBillingReferenceAllocationTab(DirectCast(treNode, ServiceOrderNode).BRAllocation)

                ' Update PO Number Tab text with allocation amount
                SetPONumberAllocationTab(DirectCast(treNode, ServiceOrderNode).POAllocation)

                ' The summary tab is named after the category, so a category "Furniture" gives
                ' "Furniture Summary".
                tabSummary.Text = DirectCast(treNode, ServiceOrderNode).Category.Replace("&", "&&") & " Summary"
                tabSummary.ImageIndex = treNode.ImageIndex

                'Catch the error where if the Service Order somehow does not have a parent reservation
                Dim tnParent = DirectCast(treNode.Parent, BookingNode)

                ' Update Header info
                lblServiceOrderDate.Text = Format(tnParent.StartDate, Variables.TELLERAUser.FormatDateShortPlusDay)
                ' Date, location and status for a service order are taken from its parent booking,
                ' not from the service order.
                lblServiceOrderLocation.Text = tnParent.Building.Replace("&", "&&") & " - " & tnParent.Room.Replace("&", "&&")
                lblServiceOrderStatus.Text = tnParent.Status.Replace("&", "&&")
                lblServiceOrderCategory.Text = DirectCast(treNode, ServiceOrderNode).Category.Replace("&", "&&")

                Select Case DirectCast(treNode, ServiceOrderNode).CategoryType
                    Case CategoryType.Catering, CategoryType.AVITServices
                        pnlServiceOrderService.Visible = True
                        lblServiceOrderService.Text = DirectCast(treNode, ServiceOrderNode).Service.Replace("&", "&&")
                        ' The time starts as the start time alone and gets " - end" appended only
                        ' when EndTime differs from its default value.
                        lblServiceOrderTime.Text = Format(DirectCast(treNode, ServiceOrderNode).StartTime, Variables.TELLERAUser.FormatTime)
                        If DirectCast(treNode, ServiceOrderNode).EndTime <> Nothing Then
                            lblServiceOrderTime.Text &= " - " & Format(DirectCast(treNode, ServiceOrderNode).EndTime, Variables.TELLERAUser.FormatTime)
                        End If

                        ' For catering and AV/IT, printing depends only on the user's
                        ' print-confirmation security access.
                        btnPrint.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.PrintConfirmationsMemosEtc)
                    Case Else
                        pnlServiceOrderService.Visible = False
                        ' Among the remaining categories, only Furniture can print, and only with
                        ' the same security access.
                        btnPrint.Enabled = DirectCast(treNode, ServiceOrderNode).CategoryType = CategoryType.Furniture AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.PrintConfirmationsMemosEtc)
                End Select

                Select Case DirectCast(treNode, ServiceOrderNode).CategoryType
                    ' Reviewed, state and invoiced information is shown for these four categories
                    ' only. All others hide it in the Case Else branch.
                    Case CategoryType.Catering, CategoryType.AVITServices, CategoryType.Furniture, CategoryType.Decorations
                        ' Show catering service order number
                        If DirectCast(treNode, ServiceOrderNode).CategoryType = CategoryType.Catering OrElse DirectCast(treNode, ServiceOrderNode).CategoryType = CategoryType.AVITServices Then
                            lblSOIDLabel.Visible = True
                            lblSOID.Visible = True
                            lblSOID.Text = DirectCast(treNode, ServiceOrderNode).ID

                        Else
                            lblSOIDLabel.Visible = False
                            lblSOID.Visible = False
                        End If

                        ' Hide Reviewed field if this is a Decorations Service Order
                        pnlSOReviewed.Visible = Not DirectCast(treNode, ServiceOrderNode).CategoryType = CategoryType.Decorations
                        ' The state panel depends on the service order's UseStates flag,
                        ' independently of the category.
                        pnlSOState.Visible = DirectCast(treNode, ServiceOrderNode).UseStates
                        lblServiceOrderReviewed.Text = DirectCast(treNode, ServiceOrderNode).Reviewed
                        lblServiceOrderState.Text = DirectCast(treNode, ServiceOrderNode).State
                        ' The invoiced marker reaches two levels up to the reservation for PAMID
                        ' and ConferenceCode.
                        lblServiceOrderInvoiced.Visible = DirectCast(treNode, ServiceOrderNode).Invoiced OrElse
                                                          DirectCast(treNode.Parent.Parent, ReservationNode).PAMID <> String.Empty OrElse
                                                          DirectCast(treNode.Parent.Parent, ReservationNode).ConferenceCode <> String.Empty

                    Case Else
                        ' Hide display info
                        lblSOIDLabel.Visible = False
                        lblSOID.Visible = False
                        pnlSOReviewed.Visible = False
                        pnlSOState.Visible = False
                        lblServiceOrderInvoiced.Visible = False

                End Select

                ' Show header info
                pnlServiceOrderInformation.Visible = True

                tabNavigator.SelectedTab = tabSummary
                SetCommentsIcon()
            Else
                pnlServiceOrderInformation.Visible = False
            End If

            ' Service Order Details
            If TypeOf treNode Is ServiceOrderDetailNode Then
                ' A detail node's caption is built from its service order parent. It follows the
                ' same category rule as a service order, one level deeper.
                Select Case DirectCast(treNode.Parent, ServiceOrderNode).CategoryType
                    Case CategoryType.Catering, CategoryType.AVITServices
                        strText &= " - " & DirectCast(treNode.Parent.Parent.Parent, ReservationNode).EventName & " (Reservation No. " & DirectCast(treNode.Parent.Parent.Parent, ReservationNode).ID & ") (Booking No. " & DirectCast(treNode.Parent.Parent, BookingNode).ID & ") (Service Order No. " & DirectCast(treNode.Parent, ServiceOrderNode).ID & ")"
                    Case Else
                        strText &= " - " & DirectCast(treNode.Parent.Parent.Parent, ReservationNode).EventName & " (Reservation No. " & DirectCast(treNode.Parent.Parent.Parent, ReservationNode).ID & ") (Booking No. " & DirectCast(treNode.Parent.Parent, BookingNode).ID & ")"
                End Select

                tabHistory.Text = "History" & IIf(DirectCast(treNode, ServiceOrderDetailNode).History = True,
                                                  "*", String.Empty)


                ' Detail nodes collapse the second panel of splItems and show the properties close
                ' button. CancelButton is switched so that Escape triggers that button.
                If splItems.Panel2Collapsed = False Then
                    splItems.Panel2Collapsed = True
                    CancelButton = Me.btnPropertiesClose
                    btnPropertiesClose.Visible = True

                End If
                ' Display Furniture or Decorations details
                FillHeaderList(treNode, False)

            ElseIf splItems.Panel2Collapsed = True Then
                ' Leaving a detail node restores the split panel and makes Escape trigger btnClose
                ' again. This happens only if the panel was collapsed.
                CancelButton = Me.btnClose
                splItems.Panel2Collapsed = False
                btnPropertiesClose.Visible = False
            End If

            ' The caption is assigned only when it has actually changed.
            If Me.Text <> strText Then

                ' Set the new header text
                Me.Text = strText
            End If
        Catch ex As Exception
            ' Exceptions, including a failed DirectCast on a parent node, are reported here
            ' instead of being rethrown.
            ErrorHandler(ex)
        Finally
            'Set flag for re-paint:
            If Not blnInitialFormLoad Then
                ' Painting is resumed first. Invalidate(True) then repaints the form and all its
                ' child controls, the cursor is reset, and DoEvents processes the pending paint
                ' messages at once.
                SendMessage(Handle, (11), 1, 0)
                Me.Invalidate(True)
                Cursor.Current = Cursors.Default
                Application.DoEvents()
            End If
        End Try
    End Sub

#End Region


End Class
