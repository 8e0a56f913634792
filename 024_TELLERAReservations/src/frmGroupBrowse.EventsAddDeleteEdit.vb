' Handles the group browser form's button, menu, tab and checkbox events, and runs the add, edit
' and delete actions for a group and for the contacts, reminders, comments, attachments and
' user-defined fields listed in dgvGroupItems. Most item actions read the ID from the selected
' grid row, or use the current intGroupID, and open a modal edit form on a business object. When
' that form returns OK they refresh the list with FillList and, for edits, reselect the saved ID.
' Group-level changes set blnNewGroupsChanged and reload through FillGroups instead. Each handler
' catches its own exceptions and passes them to ErrorHandler, so a failure ends only that action
' and leaves the form open.
Imports TELLERA.Common.BaseObjects.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Constants
Imports TELLERA.Reports
Imports DevExpress.XtraReports.UI
Imports TELLERA.AppFacadeTranslator

Partial Public Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Validation is done by throwing. Each failed check raises an exception whose message
    ''' ErrorHandler then reports, and the email client is opened only when every check passes.
    ''' </summary>
    Private Sub btnGroupEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupEmail.Click
        Try
            Dim drw As DataRow

            drw = gvData.GetFocusedDataRow
            ' Grouping rows in the grid are headers, not data rows. So the first selected row
            ' handle is tested as well as the focused row and the selection count.
            If drw Is Nothing OrElse gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)
            If Nz(drw("Email Address"), "") = "" Then Throw New System.Exception(TELLERASettings.GroupTitleSingular & " does not have an email address.", TELLERAException)

            ' MdiParent must be a BaseForm hosting this form. If it is not, the cast or the call
            ' fails and the exception goes to ErrorHandler like the validation errors.
            DirectCast(MdiParent, TELLERA.Common.BaseObjects.BaseForm).OpenEmail(CStr(drw("Email Address")))

        Catch ex As Exception
            ErrorHandler(ex)      'Put ErrorHandler in every Catch statement.
        End Try
    End Sub

    'rewritten following change to AppFacadeTranslator.WebUser
    Private Sub mnuAssignToWebUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAssignToWebUsers.Click
        AssignToWebUsers()
    End Sub

    ''' <summary>
    ''' Offers to create a web user from the contact selected in dgvGroupItems. The new user is tied
    ''' to the current group and prefilled from the contact's email, description, phone and fax
    ''' cells.
    ''' </summary>
    Private Sub mnuContactWebUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuContactWebUser.Click
        Try
            ' The wait cursor is restored in Finally, so it is reset even when the duplicate check
            ' or the dialog throws.
            Cursor = Cursors.WaitCursor
            Dim objWebUser As New TELLERA.Configuration.WebUser(Me.intGroupID, strGroupName)
            Dim elError As New ErrorList
            CheckForDuplicates("sWebUser", "EmailAddress", Nz(dgvGroupItems.RowSelected.Cells("EmailAddress").Value, ""), "WebUserID", 0, elError)
            ' A duplicate blocks creation only when the contact actually has an email. A blank
            ' address therefore always falls through to the edit form, whatever CheckForDuplicates
            ' put into elError.
            If elError.ErrorsExist AndAlso Nz(dgvGroupItems.RowSelected.Cells("EmailAddress").Value, "") <> "" Then
                MessageBox.Show("Everyday User already exists.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                objWebUser.EmailAddress = Nz(dgvGroupItems.RowSelected.Cells("EmailAddress").Value, "")
                objWebUser.UserName = dgvGroupItems.RowSelected.Cells("Description").Value
                objWebUser.Phone = Nz(dgvGroupItems.RowSelected.Cells("Phone").Value, "")
                objWebUser.Fax = Nz(dgvGroupItems.RowSelected.Cells("Fax").Value, "")
                Dim frmTemp As New TELLERA.Configuration.frmWebUserEdit(objWebUser)
                ' The success message appears only when the edit dialog returns OK. Cancelling
                ' closes silently.
                If frmTemp.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then MessageBox.Show("Everyday User created successfully.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmTemp.Dispose()
            End If
        Catch ex As Exception
            ErrorHandler(ex)      'Put ErrorHandler in every Catch statement.
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub mnuContactCreateFromGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuContactCreateFromGroup.Click
        CreateContactFromGroup()
    End Sub

    Private Sub btnGroupImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupImport.Click
        ImportGroups()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only where AddHandler attaches it. The
    ''' clicked menu item's Tag must convert to Integer, because CInt fails on anything else and
    ''' ErrorHandler gets the exception.
    ''' </summary>
    Private Sub mnuReservationWizardTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If gvData.GetFocusedDataRow Is Nothing OrElse gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)
            NewReservation(CInt(CType(sender, ToolStripMenuItem).Tag))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------
    'track user changes to the GridView layout
    '-----------------------------------------------------------------------------------------------
    Private Sub gvData_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only raises the layout-changed flag; nothing is stored in this handler. It also has no
        ' Handles clause, so it fires only where it is attached at runtime.
        blnSaveGridView = True
    End Sub

    Private Sub btnGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetData.Click
        FillGroups()
    End Sub

    ''' <summary>
    ''' The form's CancelButton is switched so that Escape triggers btnFilterClose on the filter tab
    ''' and btnClose everywhere else.
    ''' </summary>
    Private Sub tabGroupsBase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabGroupsBase.SelectedIndexChanged
        Try
            If tabGroupsBase.SelectedTab Is tabFilter Then
                CancelButton = btnFilterClose
            Else
                CancelButton = btnClose
            End If

            ' blnFillingGroups is checked so that entering the results tab does not start a second
            ' FillGroups while a load is already under way.
            If tabGroupsBase.SelectedTab Is tabResults AndAlso Not blnFillingGroups Then
                FillGroups()
                txtSearch.Focus()
            ElseIf tabGroupsBase.SelectedTab Is tabFilter Then
                txtGroupName.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the search box refreshes the items pane and the buttons for the row that is focused
    ''' after filtering.
    ''' </summary>
    Private Sub txtSearch_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.Leave
        SetGroupItems()
        SetButtons()
    End Sub

    ''' <summary>
    ''' The filter is reapplied on every keystroke, not only when the box loses focus.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Me.SetFilter()
    End Sub

    Private Sub mnuResetFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuResetFilter.Click
        Me.ResetFilter()
    End Sub

    ''' <summary>
    ''' One handler serves both radio buttons. The contact criteria box is enabled only while the
    ''' contacts option is checked.
    ''' </summary>
    Private Sub rdoGroups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoContacts.CheckedChanged, rdoGroups.CheckedChanged
        Try
            gbContact.Enabled = rdoContacts.Checked
        Catch ex As Exception
            ErrorHandler(ex)      'Put ErrorHandler in every Catch statement.
        End Try
    End Sub

    ''' <summary>
    ''' Keeps at least one of the group active and inactive boxes checked. Example: with only Active
    ''' checked, clearing it sets Inactive to True. That raises this handler again, but one box is
    ''' now checked, so nothing further happens.
    ''' </summary>
    Private Sub chkGroupActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroupActive.CheckedChanged, chkGroupInactive.CheckedChanged
        Try
            If Not chkGroupActive.Checked And Not chkGroupInactive.Checked Then
                If sender Is chkGroupActive Then
                    chkGroupInactive.Checked = True
                Else
                    chkGroupActive.Checked = True
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)      'Put ErrorHandler in every Catch statement.
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same at-least-one rule as the group status boxes, here to the contact active and
    ''' inactive filters.
    ''' </summary>
    Private Sub chkContactActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkContactActive.CheckedChanged, chkContactInactive.CheckedChanged
        Try
            If Not chkContactActive.Checked And Not chkContactInactive.Checked Then
                If sender Is chkContactActive Then
                    chkContactInactive.Checked = True
                Else
                    chkContactActive.Checked = True
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)      'Put ErrorHandler in every Catch statement.
        End Try
    End Sub

    ''' <summary>
    ''' The count button calls GetGroupData with False, True directly, instead of doing the full
    ''' FillGroups reload used elsewhere.
    ''' </summary>
    Private Sub btnCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCount.Click
        GetGroupData(False, True)
    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------
    'Overloaded constructor
    '----------------------------------------------------------------------------------------------------------------------------------
    Public Sub New(ByVal intGroup As Integer)
        ' Unlike the hoteling constructor, this one leaves blnHotelingWizard at its default value.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'store the ID of the Group whose details should be shown when the grid finishes loading
        intLoadGroupID = intGroup

    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------
    'Overloaded constructor / hotelingwizardmode
    '----------------------------------------------------------------------------------------------------------------------------------
    Public Sub New(ByVal blnHotelingWizardMode As Boolean)
        ' Sets only the hoteling wizard flag. intLoadGroupID keeps its default value with this
        ' constructor.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Group Search Mode
        blnHotelingWizard = blnHotelingWizardMode
    End Sub

    ''' <summary>
    ''' Creates an attachment owned by the current group and opens its editor. FillList refreshes
    ''' the items grid only when the dialog returns OK.
    ''' </summary>
    Private Sub AddNewAttachment()
        Try
            Dim objAttachment As New Attachment(ParentType.Group, Me.intGroupID)
            Dim frmTemp As New frmAttachmentEdit(objAttachment)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FillList()
            End If
            ' Disposed on both OK and Cancel, since a form shown with ShowDialog is not disposed
            ' when it closes.
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same create, edit and refresh pattern as AddNewAttachment, for a comment on the
    ''' current group.
    ''' </summary>
    Private Sub AddNewComment()
        Try
            Dim objComment As New Comment(ParentType.Group, Me.intGroupID)
            Dim frmTemp As New frmCommentEdit(objComment)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FillList()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub AddNewContact()
        '  This addition allows contact record entry to default Phone, Fax, and Label from the Parent Group

        Try
            Dim objGroup As New Group
            objGroup.Load(Me.intGroupID)
            ' Alerts are shown before the contact form opens. For Host Option or Tentative groups,
            ' Cancel in the alert dialog exits without creating a contact. For any other status
            ' the dialog's result is ignored, so the user always goes on to the form.
            If AlertsExist(Me.intGroupID) Then
                'alert if group is tentative or host option
                If objGroup.GroupStatusID = Constants.GroupStatus.HostOption OrElse objGroup.GroupStatusID = Constants.GroupStatus.Tentative Then
                    If DisplayAlerts(Me.intGroupID, 0, 0, 0, 0, True) = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Else
                    DisplayAlerts(Me.intGroupID, 0, 0, 0, 0, True, True)
                End If
            End If

            ' The new contact belongs to the current group and copies its phone, fax and their
            ' labels as starting values the user can change.
            Dim objContact As New Contact(Me.intGroupID)

            objContact.PhoneLabel = objGroup.PhoneLabel
            objContact.FaxLabel = objGroup.FaxLabel
            objContact.Phone = objGroup.Phone
            objContact.Fax = objGroup.Fax

            Dim frmTemp As New frmContactEdit(objContact)

            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FillList()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After a save, the order of steps matters. FillGroups reloads the grid so that the new ID
    ''' exists to select, and SelectGridViewRow focuses it. SetGroupItems then refreshes the items
    ''' pane. intGroupID is set before OpenGroup because OpenGroup reads that field to choose which
    ''' group to show.
    ''' </summary>
    Private Sub AddNewGroup()
        ' this procedure adds a Group
        Try
            Dim objGroup As New Group
            Dim frmTemp As New frmGroupEdit(objGroup)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Records that the group list has changed; DeleteGroup sets the same flag after a
                ' successful delete.
                blnNewGroupsChanged = True
                FillGroups()
                SelectGridViewRow(gvData, objGroup.ID)
                SetGroupItems()
                intGroupID = objGroup.ID
                OpenGroup()                                             'return to Group Navigator
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as AddNewAttachment, for a reminder on the current group, with True
    ''' passed to the reminder editor.
    ''' </summary>
    Private Sub AddNewReminder()
        Try
            Dim objReminder As New Reminder(ParentType.Group, Me.intGroupID)
            Dim frmTemp As New frmReminderEdit(objReminder, True)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FillList()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as AddNewAttachment, for a user-defined field on the current group.
    ''' </summary>
    Private Sub AddNewUDF()
        Try
            Dim objUDF As New UserDefinedField(ParentType.Group, Me.intGroupID)
            Dim frmTemp As New frmUserDefinedFieldEdit(objUDF)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                FillList()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks once, with No as the default button. On Yes it deletes every selected row by its ID
    ''' cell, reusing one Attachment instance for the whole loop, and then reloads the list.
    ''' </summary>
    Private Sub DeleteAttachments()
        Dim objAttachment As Attachment
        Try
            If MessageBox.Show("Is it OK to delete the selected Attachment(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                objAttachment = New Attachment

                For Each dgvRow As DataGridViewRow In dgvGroupItems.SelectedRows
                    ' If a delete throws partway through, the rows already processed stay deleted,
                    ' and the exception skips the FillList call below.
                    objAttachment.Delete(CInt(dgvRow.Cells("ID").Value), True)
                Next

                Me.FillList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same confirm, delete-each-selected and reload sequence as DeleteAttachments,
    ''' applied to comments.
    ''' </summary>
    Private Sub DeleteComments()
        Dim objComment As Comment
        Try
            If MessageBox.Show("Is it OK to delete the selected Comment(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                objComment = New Comment

                For Each dgvRow As DataGridViewRow In dgvGroupItems.SelectedRows
                    objComment.Delete(CInt(dgvRow.Cells("ID").Value), True)
                Next

                Me.FillList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other item deletes, this method shows no prompt. It deletes only the single
    ''' RowSelected contact and passes no second argument to Delete.
    ''' </summary>
    Private Sub DeleteContact()

        Try
            Dim objContact As New Contact

            objContact.Delete(CInt(dgvGroupItems.RowSelected.Cells("ID").Value))

            Me.FillList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DeleteGroup()
        Try
            ' FillGroups runs only when Delete returns True. When it returns False, the grid is
            ' left exactly as it was.
            If New Group().Delete(Me.intGroupID) Then
                blnNewGroupsChanged = True
                FillGroups()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Routes the delete to the method for the tab open in tabGroups. It does nothing when no rows
    ''' are selected or when the tab matches none of the five listed.
    ''' </summary>
    Private Sub DeleteGroupItem()
        Try
            Me.Cursor = Cursors.WaitCursor
            If dgvGroupItems.SelectedRows.Count > 0 Then
                If tabGroups.SelectedTab Is tabContacts Then
                    DeleteContact()
                ElseIf tabGroups.SelectedTab Is tabReminders Then
                    DeleteReminders()
                ElseIf tabGroups.SelectedTab Is tabComments Then
                    DeleteComments()
                ElseIf tabGroups.SelectedTab Is tabAttachments Then
                    DeleteAttachments()
                ElseIf tabGroups.SelectedTab Is tabUserDefinedFields Then
                    DeleteUDFs()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same confirm, delete-each-selected and reload sequence as DeleteAttachments,
    ''' applied to reminders.
    ''' </summary>
    Private Sub DeleteReminders()
        Dim objReminder As Reminder
        Try
            If MessageBox.Show("Is it OK to delete the selected Reminder(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                objReminder = New Reminder

                For Each dgvRow As DataGridViewRow In dgvGroupItems.SelectedRows
                    objReminder.Delete(CInt(dgvRow.Cells("ID").Value), True)
                Next

                Me.FillList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same confirm, delete-each-selected and reload sequence as DeleteAttachments,
    ''' applied to user-defined fields.
    ''' </summary>
    Private Sub DeleteUDFs()
        Dim objUDF As UserDefinedField
        Try
            If MessageBox.Show("Is it OK to delete the selected User Defined Field(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                objUDF = New UserDefinedField

                For Each dgvRow As DataGridViewRow In dgvGroupItems.SelectedRows
                    objUDF.Delete(CInt(dgvRow.Cells("ID").Value), True)
                Next

                Me.FillList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected attachment by its ID cell. After OK, the ID is saved before FillList
    ''' rebuilds the grid, and is then used to reselect that row and update the buttons, so the user
    ''' keeps their place.
    ''' </summary>
    Private Sub EditAttachment()
        Try
            Dim objAttachment As New Attachment
            Dim intAttachmentID As Integer
            ' RowSelected must refer to a row. If it does not, the access throws and ErrorHandler
            ' reports it, with no editor opened.
            objAttachment.Load(CInt(dgvGroupItems.RowSelected.Cells("ID").Value))
            Dim frmTemp As New frmAttachmentEdit(objAttachment)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                intAttachmentID = objAttachment.ID
                Me.FillList()
                dgvGroupItems.SelectItem(intAttachmentID)
                Me.SetButtons()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same load, edit, refresh and reselect sequence as EditAttachment, for a comment.
    ''' </summary>
    Private Sub EditComment()
        Try
            Dim objComment As New Comment
            Dim intCommentID As Integer
            objComment.Load(CInt(dgvGroupItems.RowSelected.Cells("ID").Value))
            Dim frmTemp As New frmCommentEdit(objComment)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                intCommentID = objComment.ID
                Me.FillList()
                dgvGroupItems.SelectItem(intCommentID)
                Me.SetButtons()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same load, edit, refresh and reselect sequence as EditAttachment, for a contact.
    ''' </summary>
    Private Sub EditContact()
        Try
            Dim objContact As New Contact
            Dim intContactID As Integer

            objContact.Load(CInt(dgvGroupItems.RowSelected.Cells("ID").Value))
            Dim frmTemp As New frmContactEdit(objContact)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                intContactID = objContact.ID
                Me.FillList()
                dgvGroupItems.SelectItem(intContactID)
                Me.SetButtons()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the navigator for intGroupID the same way this form was shown: modally if this form is
    ''' modal, otherwise as a child of the same MDI parent.
    ''' </summary>
    Private Sub OpenGroup()
        'show the details of the selected Group (click is sufficient in this case)
        Try
            Dim frmTemp As New frmGroupNavigator(intGroupID)
            If Me.Modal Then
                frmTemp.ShowDialog()
                frmTemp.Dispose()
            Else
                frmTemp.MdiParent = Me.MdiParent
                frmTemp.Show()
                ' DoEvents lets the new child finish showing before Activate brings it to the
                ' front.
                Application.DoEvents()
                frmTemp.Activate()
            End If
            ' Cleared on both the modal and the MDI path. It stays set only if opening the
            ' navigator throws first.
            blnDoubleClicked = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same load, edit, refresh and reselect sequence as EditAttachment, for a reminder,
    ''' with True passed to the editor as in AddNewReminder.
    ''' </summary>
    Private Sub EditReminder()
        Try
            Dim objReminder As New Reminder
            Dim intReminderID As Integer

            objReminder.Load(CInt(dgvGroupItems.RowSelected.Cells("ID").Value))
            Dim frmTemp As New frmReminderEdit(objReminder, True)

            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                intReminderID = objReminder.ID
                Me.FillList()
                dgvGroupItems.SelectItem(intReminderID)
                Me.SetButtons()
            End If

            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same load, edit, refresh and reselect sequence as EditAttachment, for a
    ''' user-defined field.
    ''' </summary>
    Private Sub EditUDF()
        Try
            Dim objUDF As New UserDefinedField
            Dim intUDFID As Integer

            objUDF.Load(CInt(dgvGroupItems.RowSelected.Cells("ID").Value))
            Dim frmTemp As New frmUserDefinedFieldEdit(objUDF)
            If frmTemp.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                intUDFID = objUDF.ID
                Me.FillList()
                dgvGroupItems.SelectItem(intUDFID)
                Me.SetButtons()
            End If
            frmTemp.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
