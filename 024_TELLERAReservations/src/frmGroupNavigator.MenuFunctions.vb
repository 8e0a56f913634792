' Carries out the group navigator's menu commands against the currently loaded group (objGroup)
' and the row grid gvParentList. NewParent, EditParent and DeleteParent look at the type of
' treSelectedNode and hand off to the add, edit or delete routine for that kind of child list.
' Most routines first check that a real data row is focused and selected, then act on it, then
' reload the grid with RefreshList or SetParentList. A few routines also set the form's change
' flags blnContactsUpdated or blnReservationsUpdated. Validation failures are raised as exceptions
' tagged with Variables.TELLERAException, and each routine catches its own exceptions and passes
' them to Functions.ErrorHandler, so no error escapes to the menu caller.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration

Partial Public Class frmGroupNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Data Members"
#End Region

#Region "Menu Functions"

#Region "Edit"
    Private Sub DeleteReminders()
        Try
            ' The guard only tests the first selected handle for being a group row, so a mixed
            ' selection passes here and the loop below filters out the remaining group rows.
            If gvParentList.GetFocusedDataRow Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' The default button is No (Button2), so pressing Enter on the prompt cancels the
            ' delete.
            If System.Windows.Forms.MessageBox.Show("Is it OK to delete the selected Reminder(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            ' One Reminder instance is reused for every selected row, and the ID is passed to each
            ' Delete call.
            Dim objReminder As New Reminder
            For Each intRow As Integer In gvParentList.GetSelectedRows
                If Not gvParentList.IsGroupRow(intRow) AndAlso gvParentList.IsValidRowHandle(intRow) Then
                    ' The ID comes from the cell's display text converted to Integer. If the text
                    ' does not convert, the exception stops the loop, but rows deleted before it
                    ' stay deleted and RefreshList is skipped.
                    objReminder.Delete(CType(gvParentList.GetRowCellDisplayText(intRow, "ID"), Integer), True)
                End If
            Next

            ' The grid is reloaded once, after all deletes, not once per row.
            RefreshList()

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as DeleteReminders: the same selection guard, a No-default confirmation,
    ''' a per-row delete by display-text ID, and one refresh at the end.
    ''' </summary>
    Private Sub DeleteUDFs()
        Try
            If gvParentList.GetFocusedDataRow Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            If System.Windows.Forms.MessageBox.Show("Is it OK to delete the selected User Defined Field(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub

            Dim objUDF As New UserDefinedField
            For Each intRow As Integer In gvParentList.GetSelectedRows
                If Not gvParentList.IsGroupRow(intRow) AndAlso gvParentList.IsValidRowHandle(intRow) Then
                    objUDF.Delete(CType(gvParentList.GetRowCellDisplayText(intRow, "ID"), Integer), True)
                End If
            Next

            RefreshList()

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the reminder and UDF deletes, this acts only on the focused row, even when several
    ''' rows are selected. There is no confirmation here, and the grid is refreshed only when Delete
    ''' returns True.
    ''' </summary>
    Private Sub DeleteBillingReference()
        Try
            Dim rowSelected As DataRow = gvParentList.GetFocusedDataRow
            If rowSelected Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Dim objBillingReference As New BillingReference
            ' A billing reference is identified by the group ID together with its text value, not
            ' by a row ID.
            If objBillingReference.Delete(objGroup.ID, CStr(rowSelected.Item("BillingReference"))) Then
                RefreshList()
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Same as DeleteBillingReference, keyed on the group ID and the PONumber text. Nothing is
    ''' refreshed when Delete returns False.
    ''' </summary>
    Private Sub DeletePONumber()
        Try
            Dim rowSelected As DataRow = gvParentList.GetFocusedDataRow
            If rowSelected Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Dim objPONumber As New PONumber
            If objPONumber.Delete(objGroup.ID, CStr(rowSelected.Item("PONumber"))) Then
                RefreshList()
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub
#End Region

#Region "New"
    ''' <summary>
    ''' Only the listed node types have an add action. A group, calculation or web-user node falls
    ''' through every branch and nothing happens.
    ''' </summary>
    Private Sub NewParent()
        Try
            If TypeOf (treSelectedNode) Is GroupContactNode Then
                AddNewContact()
            ElseIf TypeOf (treSelectedNode) Is GroupReminderNode Then
                AddNewReminder()
            ElseIf TypeOf (treSelectedNode) Is GroupCommentNode Then
                AddNewComment()
            ElseIf TypeOf (treSelectedNode) Is GroupAttachmentNode Then
                AddNewAttachment()
            ElseIf TypeOf (treSelectedNode) Is GroupUserDefinedFieldNode Then
                AddNewUDF()
            ElseIf TypeOf (treSelectedNode) Is GroupBillingReferenceNode Then
                AddBillingReference()
            ElseIf TypeOf (treSelectedNode) Is GroupPONumberNode Then
                AddPONumber()
            ElseIf TypeOf (treSelectedNode) Is GroupReservationNode Then
                AddReservation()
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub
#End Region

#Region "Edit"
    ''' <summary>
    ''' Returns silently when the button matching the node's action is disabled, so this path can
    ''' only do what the toolbar currently allows. Reservation nodes are checked against
    ''' btnOpenReservation and all other nodes against btnParentEdit.
    ''' </summary>
    Private Sub EditParent()
        Try
            If TypeOf (treSelectedNode) Is GroupReservationNode Then
                If btnOpenReservation.Enabled = False Then Exit Sub
            Else
                If btnParentEdit.Enabled = False Then Exit Sub
            End If

            If TypeOf (treSelectedNode) Is GroupNode Then
                EditGroup()
            ElseIf TypeOf (treSelectedNode) Is GroupContactNode Then
                EditContact()
            ElseIf TypeOf (treSelectedNode) Is GroupReminderNode Then
                EditReminder()
            ElseIf TypeOf (treSelectedNode) Is GroupCommentNode Then
                EditComment()
            ElseIf TypeOf (treSelectedNode) Is GroupAttachmentNode Then
                EditAttachment()
            ElseIf TypeOf (treSelectedNode) Is GroupUserDefinedFieldNode Then
                EditUDF()
            ElseIf TypeOf (treSelectedNode) Is GroupCalculationNode Then
                ' Calculation and web-user nodes have no editor of their own. They open the group
                ' editor in a restricted mode instead.
                EditGroup(Group.GroupEditMode.CalculationsOnly)
            ElseIf TypeOf (treSelectedNode) Is GroupBillingReferenceNode Then
                EditBillingReference()
            ElseIf TypeOf (treSelectedNode) Is GroupPONumberNode Then
                EditPONumber()
            ElseIf TypeOf (treSelectedNode) Is GroupWebUserNode Then
                EditGroup(Group.GroupEditMode.WebUsersOnly)
            ElseIf TypeOf (treSelectedNode) Is GroupReservationNode Then
                ' For reservation nodes, editing means opening the reservation in its own
                ' navigator.
                OpenReservation()
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' Calculation, web-user and reservation nodes have no delete branch, so a delete request on
    ''' them does nothing.
    ''' </summary>
    Private Sub DeleteParent()
        Try
            If TypeOf (treSelectedNode) Is GroupNode Then
                DeleteGroup()
            ElseIf TypeOf (treSelectedNode) Is GroupContactNode Then
                DeleteContact()
            ElseIf TypeOf (treSelectedNode) Is GroupReminderNode Then
                DeleteReminders()
            ElseIf TypeOf (treSelectedNode) Is GroupCommentNode Then
                DeleteComments()
            ElseIf TypeOf (treSelectedNode) Is GroupAttachmentNode Then
                DeleteAttachments()
            ElseIf TypeOf (treSelectedNode) Is GroupUserDefinedFieldNode Then
                DeleteUDFs()
            ElseIf TypeOf (treSelectedNode) Is GroupBillingReferenceNode Then
                DeleteBillingReference()
            ElseIf TypeOf (treSelectedNode) Is GroupPONumberNode Then
                DeletePONumber()
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub
#End Region

#Region "Open"
    ''' <summary>
    ''' Only the focused row is used. Its "Reservation ID" column is passed to the MDI parent, which
    ''' must be a BaseForm or the cast throws and the error is reported.
    ''' </summary>
    Private Sub OpenReservation()
        Try
            Dim rowSelected As DataRow = gvParentList.GetFocusedDataRow
            If rowSelected Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            CType(MdiParent, BaseForm).NewNavigator(CInt(rowSelected.Item("Reservation ID")))

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub
#End Region

#Region "Reassign"
    ''' <summary>
    ''' Moves the selected reservations to another group in a single stored-procedure call. The new
    ''' group and contact details come from the frmGroupReassign dialog.
    ''' </summary>
    Private Sub ReassignReservations()
        Dim frmReassign As frmGroupReassign = Nothing
        Dim objDataAccess As DataAccessComponent = Nothing
        Try
            If gvParentList.GetFocusedDataRow Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            frmReassign = New frmGroupReassign
            ' AndAlso short-circuits, so the confirmation prompt appears only after the dialog
            ' returns OK. Cancelling either one leaves the reservations untouched.
            If frmReassign.ShowDialog(MdiParent) = DialogResult.OK AndAlso System.Windows.Forms.MessageBox.Show("Is it OK to reassign the " & Variables.TELLERASettings.GroupTitleSingular & " on the selected Reservations to '" & frmReassign.GroupName & "'?", "Reassign Reservations", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                objDataAccess = New DataAccessComponent
                Dim colParams As SqlParameterCollection = objDataAccess.ParameterCollection
                Dim dstReservations As New DataSet("Reservations")
                Dim dtbReservations As DataTable = dstReservations.Tables.Add("Data")
                Dim rowReservations As DataRow

                ' Mapping the ID column as an attribute makes GetXml emit one element per row. For
                ' example, IDs 12 and 15 produce <Reservations><Data ID="12" /><Data ID="15"
                ' /></Reservations>, named after the DataSet and the table.
                dstReservations.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                For Each intRow As Integer In gvParentList.GetSelectedRows
                    ' Group rows and invalid handles are skipped, so only real reservation rows go
                    ' into the list.
                    If Not gvParentList.IsGroupRow(intRow) AndAlso gvParentList.IsValidRowHandle(intRow) Then
                        rowReservations = dtbReservations.NewRow
                        rowReservations("ID") = gvParentList.GetRowCellDisplayText(intRow, "Reservation ID")
                        dtbReservations.Rows.Add(rowReservations)
                    End If
                Next

                ' The names and types of all parameters must match what tellera_RES_Group_Reassign
                ' expects. The contact, alternate-contact and web-user values are taken unchanged
                ' from the dialog's properties.
                colParams.Add("@GroupID", SqlDbType.Int).Value = frmReassign.GroupID
                colParams.Add("@ContactID", SqlDbType.Int).Value = frmReassign.ContactID
                colParams.Add("@TempContact", SqlDbType.NVarChar).Value = frmReassign.TempContact
                colParams.Add("@Phone", SqlDbType.NVarChar).Value = frmReassign.Phone
                colParams.Add("@Fax", SqlDbType.NVarChar).Value = frmReassign.Fax
                colParams.Add("@EmailAddress", SqlDbType.NVarChar).Value = frmReassign.EmailAddress
                colParams.Add("@AltContactID", SqlDbType.Int).Value = frmReassign.AltContactID
                colParams.Add("@AltTempContact", SqlDbType.NVarChar).Value = frmReassign.AltTempContact
                colParams.Add("@AltPhone", SqlDbType.NVarChar).Value = frmReassign.AltPhone
                colParams.Add("@AltFax", SqlDbType.NVarChar).Value = frmReassign.AltFax
                colParams.Add("@AltEmailAddress", SqlDbType.NVarChar).Value = frmReassign.AltEmailAddress
                colParams.Add("@WebUserID", SqlDbType.Int).Value = frmReassign.WebUserID
                ' The whole selection is sent as one XML string rather than as one call per
                ' reservation.
                colParams.Add("@ReservationList", SqlDbType.NVarChar).Value = dstReservations.GetXml
                colParams.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                colParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

                ' The success message, the flag and the grid reload run only if Execute returns
                ' without throwing. On failure, control goes straight to the handler.
                objDataAccess.Execute("tellera_RES_Group_Reassign", colParams)

                System.Windows.Forms.MessageBox.Show("Reservations successfully reassigned.", "Reassign Reservations", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' Marks reservations as changed for the rest of the form to see.
                blnReservationsUpdated = True

                ' The list is rebuilt with SetParentList here, not RefreshList as the other
                ' routines use.
                SetParentList()

                colParams = Nothing
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        Finally
            ' Released on every path, also when the reassign procedure throws.
            If objDataAccess IsNot Nothing Then objDataAccess.Dispose()
            If frmReassign IsNot Nothing Then frmReassign.Dispose()
        End Try
    End Sub
#End Region

#Region "Other"
    ''' <summary>
    ''' Lets the user pick another group and copies that group's name, address and phone details
    ''' into a new contact under the current group (objGroup.ID). The contact is opened in the
    ''' editor before anything is saved.
    ''' </summary>
    Private Sub CreateContactFromGroup()
        Try
            Dim frmBrowse As New frmGroupBrowse
            If frmBrowse.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim objNewGroup As New Group
                ' The selected group is loaded into a separate Group object, so objGroup still
                ' refers to the group being navigated.
                objNewGroup.Load(frmBrowse.GroupID)

                Dim objContact As New Contact(objGroup.ID)
                objContact.ContactFromGroup = True
                ' The address is copied explicitly from the chosen group, so the contact is marked
                ' as not using the group address.
                objContact.UseGroupAddress = False
                objContact.Contact = objNewGroup.GroupName
                objContact.Address1 = objNewGroup.Address1
                objContact.Address2 = objNewGroup.Address2
                objContact.City = objNewGroup.City
                objContact.State = objNewGroup.State
                objContact.ZipCode = objNewGroup.ZipCode
                objContact.Phone = objNewGroup.Phone
                objContact.Fax = objNewGroup.Fax
                objContact.EmailAddress = objNewGroup.EmailAddress
                objContact.PhoneLabel = objNewGroup.PhoneLabel
                objContact.FaxLabel = objNewGroup.FaxLabel
                objContact.InternationalFormat = objNewGroup.InternationalFormat
                objContact.Country = objNewGroup.Country
                objContact.ExternalReference = objNewGroup.ExternalReference

                Dim frmContactEdit As New frmContactEdit(objContact)
                ' The contact flag is set and the list reloaded only when the editor closes with
                ' OK.
                If frmContactEdit.ShowDialog(Me) = DialogResult.OK Then
                    blnContactsUpdated = True
                    RefreshList()
                End If
                frmContactEdit.Dispose()
            End If
            frmBrowse.Dispose()
            frmBrowse = Nothing

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a web user from the current group's own details and opens it in the web-user editor.
    ''' The inner Finally resets the cursor, including on the early Exit Sub when a duplicate is
    ''' found.
    ''' </summary>
    Private Sub CreateWebUserFromGroup()
        Try
            Try
                Cursor = Cursors.WaitCursor

                Dim objWebUser As New WebUser(objGroup.ID, objGroup.GroupName)

                'Check if web username already exists
                '-----------------------------------
                Dim objErrors As New ErrorList
                ' Looks for an existing web-user row with the same email address. Any hit is
                ' collected in objErrors rather than thrown.
                Functions.CheckForDuplicates("sWebUser", "EmailAddress", objGroup.EmailAddress, "WebUserID", CStr(0), objErrors, String.Empty, False, ErrorList.Type.Error)
                ' A duplicate blocks creation only when the group actually has an email address.
                ' With an empty email the check is ignored and the editor still opens.
                If objErrors.ErrorsExist AndAlso objGroup.EmailAddress <> String.Empty Then
                    Windows.Forms.MessageBox.Show("Everyday User already exists.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                objWebUser.EmailAddress = objGroup.EmailAddress
                objWebUser.UserName = objGroup.GroupName
                objWebUser.ExternalReference = objGroup.ExternalReference
                objWebUser.Phone = objGroup.Phone
                objWebUser.Fax = objGroup.Fax

                Dim frmWebUserEdit As New frmWebUserEdit(objWebUser)
                ' Whether the user is actually created depends on frmWebUserEdit. Here, an OK
                ' result only shows the success message.
                If frmWebUserEdit.ShowDialog(MdiParent) = DialogResult.OK Then
                    Windows.Forms.MessageBox.Show("Everyday User created successfully.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                frmWebUserEdit.Dispose()

            Catch exc As Exception
                Functions.ErrorHandler(exc)
            Finally
                Cursor = Cursors.Default
            End Try

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a web user from the focused contact row instead of the group. The user name comes
    ''' from the row's "Description" column, and the group ID and name come from objGroup.
    ''' </summary>
    Private Sub CreateWebUserFromContact()
        Try
            Dim rowSelected As DataRow = gvParentList.GetFocusedDataRow
            If rowSelected Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            ' The wait cursor is set only after the selection check passes. The Finally block
            ' restores it on every exit, including the duplicate Exit Sub.
            Cursor = Cursors.WaitCursor

            Dim objWebUser As New WebUser(objGroup.ID, objGroup.GroupName)

            'Check if web username already exists
            '-----------------------------------
            Dim objErrors As New ErrorList
            ' Functions.Nz is applied before CStr, so a null email cell is checked as an empty
            ' string rather than failing the conversion.
            Functions.CheckForDuplicates("sWebUser", "EmailAddress", CStr(Functions.Nz(rowSelected("EmailAddress"), String.Empty)), "WebUserID", CStr(0), objErrors, String.Empty, False, ErrorList.Type.Error)
            ' As in the group version, a duplicate result matters only when the contact has a
            ' non-empty email.
            If objErrors.ErrorsExist AndAlso Functions.Nz(rowSelected.Item("EmailAddress"), String.Empty) <> String.Empty Then
                Windows.Forms.MessageBox.Show("Everyday User already exists.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            objWebUser.EmailAddress = CStr(Functions.Nz(rowSelected("EmailAddress"), String.Empty))
            objWebUser.UserName = CStr(rowSelected("Description"))
            objWebUser.Phone = CStr(Functions.Nz(rowSelected("Phone"), String.Empty))
            objWebUser.Fax = CStr(Functions.Nz(rowSelected("Fax"), String.Empty))

            Dim frmWebUserEdit As New frmWebUserEdit(objWebUser)
            If frmWebUserEdit.ShowDialog(MdiParent) = DialogResult.OK Then
                Windows.Forms.MessageBox.Show("Everyday User created successfully.", "Everyday User", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            frmWebUserEdit.Dispose()

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Makes the focused contact the group's default after a confirmation whose default button is
    ''' No.
    ''' </summary>
    Private Sub SetDefault()
        Try
            Dim rowSelected As DataRow = gvParentList.GetFocusedDataRow
            If rowSelected Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Dim objContact As New Contact
            ' This flag is set before Load and Save, and it stays on the object for the whole
            ' load, change and save sequence.
            objContact.SettingDefaultOnly = True

            If System.Windows.Forms.MessageBox.Show("Are you sure you want to set '" & rowSelected.Item("Description") & "' as the default contact?", "Default Contact", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' The contact is reloaded from its ID, so any edits the grid row might show are
                ' not the values that get saved.
                objContact.Load(CInt(rowSelected.Item("ID")))
                objContact.DefaultContact = True
                objContact.Save()
                RefreshList()
            End If

            objContact = Nothing

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    Private Sub EmailContact()
        Try
            Dim rowSelected As DataRow = gvParentList.GetFocusedDataRow
            If rowSelected Is Nothing OrElse gvParentList.SelectedRowsCount = 0 OrElse gvParentList.IsGroupRow(gvParentList.GetSelectedRows(0)) Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' An empty or null "Email Address" is rejected before CStr runs, so OpenEmail never
            ' receives a null or blank address.
            If Functions.Nz(rowSelected.Item("Email Address"), String.Empty) = String.Empty Then Throw New Exception("Contact does not have an email address.", Variables.TELLERAException)
            CType(MdiParent, BaseForm).OpenEmail(CStr(rowSelected.Item("Email Address")))

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the group's own email address rather than a grid row, and the message text uses the
    ''' configured singular group title.
    ''' </summary>
    Private Sub EmailGroup()
        Try
            If objGroup.EmailAddress = String.Empty Then Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " does not have an email address.", Variables.TELLERAException)
            CType(MdiParent, BaseForm).OpenEmail(objGroup.EmailAddress)

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the kind of the currently selected tree node as the user's default navigator
    ''' selection. It reads treNavigator.SelectedNode directly through a local variable of the same
    ''' name, not the form's treSelectedNode.
    ''' </summary>
    Private Sub SetDefaultSelection()
        Try
            ' CType throws if the selected node is not a GroupNavigatorNode. That exception is
            ' caught and reported, and the setting is left unchanged.
            Dim treSelectedNode As GroupNavigatorNode = CType(treNavigator.SelectedNode, GroupNavigatorNode)
            ' User-defined-field nodes have no branch here, so selecting one leaves the stored
            ' default as it was.
            If TypeOf treSelectedNode Is GroupNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Group
            ElseIf TypeOf treSelectedNode Is GroupContactNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Contact
            ElseIf TypeOf treSelectedNode Is GroupReminderNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Reminder
            ElseIf TypeOf treSelectedNode Is GroupCommentNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.HistoryComment
            ElseIf TypeOf treSelectedNode Is GroupAttachmentNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Attachment
            ElseIf TypeOf treSelectedNode Is GroupReservationNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Reservation
            ElseIf TypeOf treSelectedNode Is GroupCalculationNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Calculation
            ElseIf TypeOf treSelectedNode Is GroupBillingReferenceNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.BillingReference
            ElseIf TypeOf treSelectedNode Is GroupPONumberNode Then
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.PONumber
            ElseIf TypeOf treSelectedNode Is GroupWebUserNode Then
                ' This only assigns the value on Variables.TELLERAUser. Nothing in this routine
                ' writes it to storage.
                Variables.TELLERAUser.GroupNavigatorDefaultSelection = TELLERA.Common.Constants.GroupNavigatorDefaultSelection.WebUser
            End If

        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub
#End Region
#End Region

End Class
