' Shows the current group's details and opens the add, edit and delete dialogs for the group and
' for the items attached to it. The shared state is objGroup, the grid view gvParentList and the
' selected tree node. Edit and delete methods read the focused or selected grid rows. Add methods
' build a new object bound to objGroup.ID. Each edit and add dialog is modal, RefreshList runs
' only when it returns OK, and the dialog is then disposed. Every method passes its exceptions to
' Functions.ErrorHandler, including the exception it throws itself when nothing usable is
' selected.
#Region " Imports "

Imports TELLERA.Common.BaseObjects.IForm
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Configuration.BillingReference
Imports TELLERA.Configuration.PONumber
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

#End Region

Partial Public Class frmGroupNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Fields and Props "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Copies the loaded objGroup into the tree node's ID, name and status and into every detail
    ''' label, then has the node update its counts. objGroup must already be loaded. If a conversion
    ''' fails partway, ErrorHandler gets the exception and the labels after that point keep their
    ''' old text.
    ''' </summary>
    Private Sub UpdateGroupInformation(ByVal treNode As GroupNode)
        Try
            Me.Text = objGroup.GroupName
            treNode.ID = objGroup.ID
            treNode.GroupName = objGroup.GroupName
            treNode.StatusID = objGroup.GroupStatusID
            lblGroupName.Text = objGroup.GroupName
            lblGroupAddress1.Text = objGroup.Address1
            lblGroupAddress2.Text = objGroup.Address2
            ' Builds the location line from whichever parts exist, and Trim strips the leftover
            ' padding. City "" with State "NY" and Zip "10001" gives "NY  10001". City "Boston"
            ' with State "" and Zip "02101" gives "Boston  02101". With all three present it gives
            ' "Boston, MA  02101", and with all three empty it gives "".
            If objGroup.City = String.Empty Then
                lblGroupCityStateZip.Text = Trim(objGroup.State & "  " & objGroup.ZipCode)
            ElseIf objGroup.State = String.Empty Then
                lblGroupCityStateZip.Text = Trim(objGroup.City & "  " & objGroup.ZipCode)
            Else
                lblGroupCityStateZip.Text = Trim(objGroup.City & ", " & objGroup.State & "  " & objGroup.ZipCode)
            End If
            lblGroupCountry.Text = objGroup.Country
            ' IIf returns an Object, so it is converted back to String for the label. Boolean
            ' group flags are shown as "Yes" or "No".
            lblGroupInternational.Text = IIf(objGroup.InternationalFormat, "Yes", "No")
            lblGroupGroupType.Text = objGroup.GroupType
            ' The captions come from the group's own label names, so a PhoneLabel of "Mobile"
            ' produces "Mobile:".
            lblGroupPhoneLabel.Text = objGroup.PhoneLabel & ":"
            lblGroupFaxLabel.Text = objGroup.FaxLabel & ":"
            lblGroupPhone.Text = objGroup.Phone
            lblGroupFax.Text = objGroup.Fax
            lblGroupEmailAddress.Text = objGroup.EmailAddress
            lblGroupURL.Text = objGroup.URL
            lblGroupDefaultContact.Text = objGroup.DefaultContact
            lblGroupRequireContacts.Text = IIf(objGroup.DefineContacts, "Yes", "No")
            lblGroupVIP.Text = IIf(objGroup.VIP, "Yes", "No")
            lblGroupActive.Text = IIf(objGroup.Active, "Yes", "No")
            lblGroupPricingPlan.Text = objGroup.PricingPlan
            lblGroupPaymentType.Text = objGroup.PaymentType
            lblGroupSalesperson.Text = objGroup.Salesperson
            lblGroupEventCoordinator.Text = objGroup.EventCoordinator
            lblGroupSalesCategory.Text = objGroup.SalesCategory
            lblGroupStatus.Text = Functions.GetGroupStatus(objGroup.GroupStatusID)
            lblGroupBillingReference.Text = objGroup.BillingReference
            lblGroupPONumber.Text = objGroup.PONumber
            lblGroupExternalReference.Text = objGroup.ExternalReference
            lblGroupNetworkID.Text = objGroup.NetworkID
            lblGroupPersonnelNumber.Text = objGroup.PersonnelNumber
            lblGroupBadgeNumber.Text = objGroup.BadgeNumber
            lblGroupOtherID.Text = objGroup.UserID
            ' CDate throws if DateAdded cannot be converted to a date. That ends the method here,
            ' before the remaining labels and the node counts are set. The result is formatted
            ' with the signed-in user's short date-time format.
            lblGroupDateAdded.Text = Format(Functions.ConvertAuditDate(CDate(objGroup.DateAdded)), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblGroupAddedBy.Text = objGroup.AddedBy
            lblGroupDateChanged.Text = Format(Functions.ConvertAuditDate(CDate(objGroup.DateChanged)), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblGroupChangedBy.Text = objGroup.ChangedBy
            lblGroupID.Text = objGroup.ID
            ' Runs last, after ID, name and status have been copied onto the node.
            treNode.UpdateCounts()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the focused attachment row using the same steps as the other single-row edit methods:
    ''' check the selection, load by the row's ID column, show the modal dialog, refresh on OK, then
    ''' dispose.
    ''' </summary>
    Private Sub EditAttachment()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            ' Rejects three cases: no focused data row, no selection, or a first selected handle
            ' that is a grouping row rather than a data row. The thrown exception is caught by
            ' this method's own Catch and reported through ErrorHandler.
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim attObject As New Attachment
                ' CType throws if the ID cell holds DBNull or a value that cannot be converted to
                ' Integer.
                attObject.Load(CType(drvData.Item("ID"), Integer))
                Dim frmAttachmentEdit As New frmAttachmentEdit(attObject)
                If frmAttachmentEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is
                ' released explicitly here.
                frmAttachmentEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as EditAttachment, for a comment row.
    ''' </summary>
    Private Sub EditComment()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim commObject As New Comment
                commObject.Load(CType(drvData.Item("ID"), Integer))
                Dim frmCommentEdit As New frmCommentEdit(commObject)
                If frmCommentEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                frmCommentEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as EditAttachment, for a contact row.
    ''' </summary>
    Private Sub EditContact()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim contObject As New Contact
                contObject.Load(CType(drvData.Item("ID"), Integer))
                Dim frmContactEdit As New frmContactEdit(contObject)
                If frmContactEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                frmContactEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameterless overload edits the group in GroupEditMode.Group.
    ''' </summary>
    Private Sub EditGroup()
        EditGroup(Group.GroupEditMode.Group)
    End Sub

    ''' <summary>
    ''' Sets objGroup's edit mode and passes objGroup itself to the dialog. On OK, objGroup is
    ''' replaced with a fresh load by ID and blnGroupUpdated is set. When a group node is selected,
    ''' the details are reselected and open browse forms are flagged. Otherwise only the list is
    ''' refreshed.
    ''' </summary>
    Private Sub EditGroup(ByVal intEditMode As TELLERA.Reservations.Group.GroupEditMode)
        Try
            objGroup.EditMode = intEditMode
            Dim frmGroupEdit As New frmGroupEdit(objGroup)
            ' The ID is captured before the dialog opens, and the reloads below use this value.
            Dim intGroupID As Integer = objGroup.ID
            If frmGroupEdit.ShowDialog(Me) = DialogResult.OK Then
                objGroup = New Group
                objGroup.Load(intGroupID)
                Me.blnGroupUpdated = True
                If TypeOf treSelectedNode Is GroupNode Then
                    SelectNode()
                    SetGroupBrowseRefresh()
                Else
                    RefreshList()
                End If
            Else
                ' A cancel still reloads the group and refreshes the list when the selected node
                ' is not a GroupNode. On a GroupNode, a cancel leaves objGroup as it is.
                If Not (TypeOf treSelectedNode Is GroupNode) Then
                    objGroup = New Group
                    objGroup.Load(intGroupID)
                    Me.blnGroupUpdated = True
                    RefreshList()
                End If
            End If
            frmGroupEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditReminder()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim remObject As New Reminder
                remObject.Load(CType(drvData.Item("ID"), Integer))
                Dim frmReminderEdit As New frmReminderEdit(remObject)
                If frmReminderEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                frmReminderEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditUDF()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim udfObject As New UserDefinedField
                udfObject.Load(CType(drvData.Item("ID"), Integer))
                Dim frmUserDefinedFieldEdit As New frmUserDefinedFieldEdit(udfObject)
                If frmUserDefinedFieldEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                frmUserDefinedFieldEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Billing references are loaded by the group's ID plus the row's BillingReference text, not by
    ''' a numeric row ID. CStr throws if that cell is DBNull.
    ''' </summary>
    Private Sub EditBillingReference()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim billObject As New TELLERA.Configuration.BillingReference
                billObject.Load(objGroup.ID, CStr(drvData.Item("BillingReference")))
                Dim frmBillEdit As New TELLERA.Configuration.frmBillingReferenceEdit(billObject)
                If frmBillEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                frmBillEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' PO numbers are located the same way, by the group's ID and the row's PONumber text.
    ''' </summary>
    Private Sub EditPONumber()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim poObject As New TELLERA.Configuration.PONumber
                poObject.Load(objGroup.ID, CStr(drvData.Item("PONumber")))
                Dim frmPONumberEdit As New TELLERA.Configuration.frmPONumberEdit(poObject)
                If frmPONumberEdit.ShowDialog(Me) = DialogResult.OK Then
                    RefreshList()
                End If
                frmPONumberEdit.Dispose()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The constructor ties the new attachment to this group through ParentType.Group and
    ''' objGroup.ID. The list is refreshed only if the dialog returns OK.
    ''' </summary>
    Private Sub AddNewAttachment()
        Try
            Dim attObject As New Attachment(ParentType.Group, objGroup.ID)
            Dim frmAttachmentEdit As New frmAttachmentEdit(attObject)
            If frmAttachmentEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmAttachmentEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same add flow as AddNewAttachment, for a comment.
    ''' </summary>
    Private Sub AddNewComment()
        Try
            Dim commObject As New Comment(ParentType.Group, objGroup.ID)
            Dim frmCommentEdit As New frmCommentEdit(commObject)
            If frmCommentEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmCommentEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Alerts are shown before the contact dialog. For Tentative or Definite groups the alerts are
    ''' shown with the True flag, and a Cancel result aborts the add. For any other status they are
    ''' shown without the chance to abort.
    ''' </summary>
    Private Sub AddNewContact()
        Try
            If Functions.AlertsExist(objGroup.ID) Then
                If objGroup.GroupStatusID = GroupStatus.Tentative OrElse objGroup.GroupStatusID = GroupStatus.Definite Then
                    If Functions.DisplayAlerts(objGroup.ID, Nothing, Nothing, Nothing, Nothing, True) = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    Functions.DisplayAlerts(objGroup.ID)
                End If
            End If
            ' Unlike the other new items, Contact is created with the group ID alone. It is
            ' pre-filled with the group's phone and fax labels and numbers.
            Dim contObject As New Contact(objGroup.ID)
            contObject.PhoneLabel = objGroup.PhoneLabel
            contObject.FaxLabel = objGroup.FaxLabel
            contObject.Phone = objGroup.Phone
            contObject.Fax = objGroup.Fax
            Dim frmContactEdit As New frmContactEdit(contObject)
            If frmContactEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmContactEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The reminder dialog is given True as a second argument, which the edit path in EditReminder
    ''' does not pass.
    ''' </summary>
    Private Sub AddNewReminder()
        Try
            Dim remObject As New Reminder(ParentType.Group, objGroup.ID)
            Dim frmReminderEdit As New frmReminderEdit(remObject, True)
            If frmReminderEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmReminderEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same add flow as AddNewAttachment, for a user-defined field.
    ''' </summary>
    Private Sub AddNewUDF()
        Try
            Dim udfObject As New UserDefinedField(ParentType.Group, objGroup.ID)
            Dim frmUserDefinedFieldEdit As New frmUserDefinedFieldEdit(udfObject)
            If frmUserDefinedFieldEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmUserDefinedFieldEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The billing reference is created from the group ID only, with no ParentType argument.
    ''' </summary>
    Private Sub AddBillingReference()
        Try
            Dim billObject As New TELLERA.Configuration.BillingReference(objGroup.ID)
            Dim frmBillEdit As New TELLERA.Configuration.frmBillingReferenceEdit(billObject)
            If frmBillEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmBillEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same add flow as AddBillingReference, for a PO number.
    ''' </summary>
    Private Sub AddPONumber()
        Try
            Dim poObject As New TELLERA.Configuration.PONumber(objGroup.ID)
            Dim frmPONumberEdit As New TELLERA.Configuration.frmPONumberEdit(poObject)
            If frmPONumberEdit.ShowDialog(Me) = DialogResult.OK Then
                RefreshList()
            End If
            frmPONumberEdit.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike AddNewContact, only a Tentative status lets the alerts cancel the reservation.
    ''' Definite and every other status just display them. Exit Sub on cancel still runs the Finally
    ''' block, so the wait cursor is always restored.
    ''' </summary>
    Private Sub AddReservation()
        Try
            Me.Cursor = Cursors.WaitCursor
            If Functions.AlertsExist(objGroup.ID) Then
                If objGroup.GroupStatusID = GroupStatus.Tentative Then
                    If Functions.DisplayAlerts(objGroup.ID, Nothing, Nothing, Nothing, Nothing, True) = DialogResult.Cancel Then
                        Exit Sub
                    End If
                Else
                    Functions.DisplayAlerts(objGroup.ID)
                End If
            End If
            ' The wizard becomes a child of this form's MDI parent and is activated through the
            ' parent's ActivateForm. This form then closes, and focus moves to the wizard.
            Dim rWizard As New frmReservationWizard(objGroup, 0)
            rWizard.MdiParent = Me.MdiParent
            rWizard.Show()
            CType(CObj(MdiParent), TELLERA.Common.BaseObjects.BaseForm).ActivateForm(rWizard)
            Me.Close()
            rWizard.Focus()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Deletion is confirmed once for all selected rows, and the dialog defaults to No. One
    ''' Attachment instance deletes each selected row that is a valid data row, and the list is
    ''' refreshed once after the loop.
    ''' </summary>
    Private Sub DeleteAttachments()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                If MessageBox.Show("Is it OK to delete the selected Attachment(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Dim attObject As New Attachment
                    For Each i As Integer In gvParentList.GetSelectedRows
                        If Not gvParentList.IsGroupRow(i) AndAlso gvParentList.IsValidRowHandle(i) Then
                            ' The ID is read from the cell's display text and converted, so a
                            ' non-numeric display value throws and stops the remaining deletes.
                            attObject.Delete(CType(gvParentList.GetRowCellDisplayText(i, "ID"), Integer), True)
                        End If
                    Next
                    RefreshList()
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same multi-row delete as DeleteAttachments, for comments.
    ''' </summary>
    Private Sub DeleteComments()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                If MessageBox.Show("Is it OK to delete the selected Comment(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Dim commObject As New Comment
                    For Each i As Integer In gvParentList.GetSelectedRows
                        If Not gvParentList.IsGroupRow(i) AndAlso gvParentList.IsValidRowHandle(i) Then
                            commObject.Delete(CType(gvParentList.GetRowCellDisplayText(i, "ID"), Integer), True)
                        End If
                    Next
                    RefreshList()
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only the focused contact, and no confirmation prompt is shown here. Contact.Delete
    ''' receives the ID with no second argument.
    ''' </summary>
    Private Sub DeleteContact()
        Try
            Dim drvData As DataRow = gvParentList.GetFocusedDataRow
            If drvData Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse (gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0))) Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                Dim contObject As New Contact
                contObject.Delete(CType(drvData.Item("ID"), Integer))
                RefreshList()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only when Delete returns True are browse forms flagged and this form closed. A False result
    ''' leaves the form open with objGroup unchanged.
    ''' </summary>
    Private Sub DeleteGroup()
        Try
            If objGroup.Delete(objGroup.ID) = True Then
                SetGroupBrowseRefresh()
                Me.Close()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks the forms returned by the base form's GetForms and sets RefreshList = True on each
    ''' frmGroupBrowse, so they reload later rather than now. It catches its own errors, so callers
    ''' such as DeleteGroup still reach their Close call.
    ''' </summary>
    Private Sub SetGroupBrowseRefresh()
        Try
            For Each frmThis As Form In CType(BaseForm, TELLERA.Common.BaseObjects.BaseForm).GetForms
                If TypeOf frmThis Is frmGroupBrowse Then
                    CType(frmThis, frmGroupBrowse).RefreshList = True
                End If
            Next
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
