' Runs the group browser's secondary commands: choosing a default contact, keeping the detail tabs
' in step with the focused group row, opening a stored attachment, assigning groups to web users,
' moving reservations to another group, creating a contact from a group, and bulk-importing groups
' from a tab-delimited file. SetGroupItems copies the focused row into the form-level fields
' intGroupID, intContactID, strGroupName and blnContactRequired. The other methods read those
' fields, so it must run before them. After a change that reaches the database, most methods call
' FillList so the detail grid shows the new data.
Option Explicit On
Option Infer Off
Imports TELLERA.Reservations.EventHandlers
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.License.LicenseEvents
Imports System.IO

Partial Public Class frmGroupBrowse
    Inherits GenericForm

#Region " Private Methods "

    ''' <summary>
    ''' Makes a contact the group's default. On the Properties tab the user picks the contact from a
    ''' list dialog. On any other tab it uses the contact already held in intContactID, after a
    ''' Yes/No confirmation.
    ''' </summary>
    Private Sub SetDefaultContact()
        Dim objContact As New Contact

        Try
            ' Set before either branch loads or saves this Contact, so both paths save with the
            ' flag on.
            objContact.SettingDefaultOnly = True
            If tabGroups.SelectedTab Is tabProperties Then
                ' The list dialog gets the current group and its ContactRequired flag, both taken
                ' from the focused row by SetGroupItems.
                Dim objContactList As New frmContactList(intGroupID, blnContactRequired)

                If objContactList.ShowDialog(Me) = DialogResult.OK Then
                    ' A positive ID means an existing contact record, which is loaded, tied to
                    ' this group and marked as default. Any other returned ID is stored straight
                    ' on the group record instead.
                    If objContactList.ContactID > 0 Then
                        objContact.Load(objContactList.ContactID)
                        objContact.GroupID = intGroupID
                        objContact.DefaultContact = True
                        objContact.Save()
                    Else
                        'associate group with a temporary contact
                        Dim objGroup As New Group

                        objGroup.Load(intGroupID)
                        objGroup.ContactID = objContactList.ContactID
                        objGroup.Save()
                    End If

                    'Need to refresh grid
                    FillList()
                End If

                ' The dialog is disposed whether the user pressed OK or cancelled.
                objContactList.Dispose()
                objContactList = Nothing

            Else   'All contacts in group
                Dim dr As DialogResult

                ' Button2 makes No the default answer, so pressing Enter does not change the
                ' default contact.
                dr = MessageBox.Show("Are you sure you want to set '" & dgvGroupItems.RowSelected.Cells("Description").Value & "' as the default contact?", "Default Contact", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If dr = DialogResult.Yes Then
                    objContact.Load(intContactID)
                    objContact.DefaultContact = True
                    objContact.Save()
                    ' The flag records that the main grid data changed. Writing the ID into the
                    ' focused data row lets the group grid show the new default without reloading
                    ' it.
                    blnNewGroupsChanged = True
                    gvData.GetFocusedDataRow("DefaultContactID") = intContactID
                    FillList()
                End If
            End If

            objContact = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Syncs the form-level group fields and the detail tabs with the focused grid row. It reacts
    ''' only when exactly one real data row is selected, not a grouping header. Otherwise the detail
    ''' area is reset.
    ''' </summary>
    Private Sub SetGroupItems()
        Try
            Dim row As DataRow
            row = gvData.GetFocusedDataRow

            If gvData.SelectedRowsCount = 1 AndAlso Not row Is Nothing AndAlso Not gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then
                ' On the Contacts tab with exactly one contact highlighted, intContactID keeps
                ' that highlighted contact. In every other case it falls back to the group's
                ' DefaultContactID.
                If tabGroups.SelectedTab IsNot tabContacts OrElse dgvGroupItems.SelectedRows.Count <> 1 Then
                    intContactID = CInt(row.Item("DefaultContactID"))
                End If

                ' Tabs and the detail list are rebuilt only when the focused group differs from
                ' the one already loaded. Refocusing the same row keeps the current detail view
                ' and selection.
                If intGroupID <> row.Item("ID") Then
                    intGroupID = CInt(row.Item("ID"))
                    strGroupName = CStr(row.Item(TELLERASettings.GroupTitleSingular))
                    blnContactRequired = CBool(row("ContactRequired"))
                    SetTabs()
                    FillList()
                End If
            Else
                ResetGroupItems()
            End If

            ' Re-aligns the splitter with its stored position after the tabs may have been added
            ' or cleared.
            splGroups.Top = splGroups.SplitPosition

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the full set of detail tabs when at most one real data row is selected, and removes
    ''' all tabs otherwise.
    ''' </summary>
    Private Sub SetTabs()
        Try
            ' Adding or clearing tab pages can change the selected index. Detaching the handler
            ' first stops those changes from triggering tabGroups_SelectedIndexChanged while the
            ' tab set is being rebuilt.
            RemoveHandler tabGroups.SelectedIndexChanged, AddressOf tabGroups_SelectedIndexChanged

            Dim row As DataRow
            row = gvData.GetFocusedDataRow

            If gvData.SelectedRowsCount <= 1 AndAlso Not row Is Nothing AndAlso Not gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then
                ' Tabs are added only when the control is empty, so repeated calls never duplicate
                ' pages. Contacts always ends up first, in this fixed order.
                If tabGroups.Controls.Count = 0 Then
                    tabGroups.Controls.Add(tabContacts)
                    tabGroups.Controls.Add(tabProperties)
                    tabGroups.Controls.Add(tabReminders)
                    tabGroups.Controls.Add(tabComments)
                    tabGroups.Controls.Add(tabAttachments)
                    tabGroups.Controls.Add(tabUserDefinedFields)
                    tabGroups.Controls.Add(tabReservations)
                End If
            Else
                ' Clearing removes the pages from the control only, so the next single-row
                ' selection can add the same page objects back.
                tabGroups.Controls.Clear()
            End If

            AddHandler tabGroups.SelectedIndexChanged, AddressOf tabGroups_SelectedIndexChanged

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads an attachment's stored bytes from the database, writes them to a file in the user's
    ''' temp folder, and opens that file with the program Windows associates with its extension.
    ''' </summary>
    Private Sub ViewAttachment()
        Try
            Cursor = Cursors.WaitCursor

            Dim row As DataGridViewRow = dgvGroupItems.RowSelected
            ' Stops before any database work when no attachment row is highlighted.
            If row Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            ' Only the file-name part of the stored path is kept. For example, a cell holding
            ' "C:\Docs\plan.pdf" gives TempFilePath & "plan.pdf".
            Dim strFileName As String = TELLERAUser.TempFilePath & Path.GetFileName(Convert.ToString(row.Cells("File Name").Value))

            Dim DBData As Byte() = Nothing
            Dim da As New DataAccessComponent
            Dim params As SqlClient.SqlParameterCollection = da.ParameterCollection

            params.Add("@ID", SqlDbType.Int).Value = row.Cells("ID").Value
            ' The procedure is given the attachment's ID. If it returns a row, its StoredFile
            ' column is turned into the byte array by GetStoredFile.
            Dim dtr As DataTableReader = da.ExecuteReader("tellera_RES_GetAttachment", params)

            If dtr.Read Then
                DBData = GetStoredFile(dtr.Item("StoredFile"))
            End If
            ' The reader is closed before the file is written, so the database read is finished
            ' before the disk write starts.
            dtr.Close()
            ' Passing False for append replaces any earlier copy with the same name in the temp
            ' folder.
            My.Computer.FileSystem.WriteAllBytes(strFileName, DBData, False)
            Process.Start(strFileName)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs in Finally so the wait cursor is cleared even when loading or opening the file
            ' fails.
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Collects the IDs of all selected group rows and opens the web-user assignment form for them
    ''' as a non-modal MDI child.
    ''' </summary>
    Private Sub AssignToWebUsers()
        Try
            Dim intGroupIDs As New List(Of Integer)
            Dim i As Integer
            ' This local variable hides the form-level strGroupName, so the field set by
            ' SetGroupItems is left unchanged here.
            Dim strGroupName As String = String.Empty

            ' Grouping header rows and invalid handles are skipped. The ID is read from the cell's
            ' display text and converted back to an integer.
            For Each i In gvData.GetSelectedRows
                If Not gvData.IsGroupRow(i) AndAlso gvData.IsValidRowHandle(i) Then
                    intGroupIDs.Add(CInt(gvData.GetRowCellDisplayText(i, "ID")))
                End If
            Next

            ' A group name is passed only for a single selection. With several rows the form
            ' receives an empty name alongside the ID list.
            If gvData.SelectedRowsCount = 1 Then
                strGroupName = CStr(gvData.GetFocusedDataRow(TELLERASettings.GroupTitleSingular))
            End If

            Dim frmUsers As New frmGroupAssignWebUsers(intGroupIDs, strGroupName)

            ' Show rather than ShowDialog lets the browser stay usable while the assignment form
            ' is open.
            frmUsers.MdiParent = MdiParent
            frmUsers.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the highlighted reservations to a group and contacts chosen in frmGroupReassign, in
    ''' one stored-procedure call.
    ''' </summary>
    Private Sub ReassignReservations()
        Try
            ' Fails early when no reservation is highlighted in the detail grid.
            If dgvGroupItems.SelectedRows.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            Dim frmReassignGroups As New frmGroupReassign
            Dim dr As DialogResult

            dr = frmReassignGroups.ShowDialog(Me.MdiParent)

            ' Two gates must both pass: the picker must return OK, and the user must then answer
            ' Yes. The And-Also means the question is only asked after OK.
            If dr = DialogResult.OK AndAlso MessageBox.Show("Is it OK to reassign the " & TELLERASettings.GroupTitleSingular & " on the selected Reservations to '" & frmReassignGroups.GroupName & "'?", "Reassign Reservations", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim dac As New DataAccessComponent
                Dim cmds As SqlClient.SqlParameterCollection = dac.ParameterCollection

                Dim dsReservations As New DataSet("Reservations")
                Dim dtReservations As DataTable = dsReservations.Tables.Add("Data")
                Dim reservation As DataGridViewRow

                ' Attribute mapping makes GetXml write each ID as an attribute. Two selected
                ' reservations 12 and 15 give <Reservations><Data ID="12" /><Data ID="15"
                ' /></Reservations>.
                dsReservations.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                For Each reservation In dgvGroupItems.SelectedRows
                    Dim drReservation As DataRow

                    drReservation = dtReservations.NewRow()
                    ' The reservation ID is taken from the second grid column by position, not by
                    ' column name.
                    drReservation("ID") = reservation.Cells(1).Value

                    dtReservations.Rows.Add(drReservation)
                Next

                ' Every target value, for both the main and the alternate contact, comes from the
                ' reassign dialog's properties after it closed with OK.
                cmds.Add("@GroupID", SqlDbType.Int).Value = frmReassignGroups.GroupID
                cmds.Add("@ContactID", SqlDbType.Int).Value = frmReassignGroups.ContactID
                cmds.Add("@TempContact", SqlDbType.NVarChar).Value = frmReassignGroups.TempContact
                cmds.Add("@Phone", SqlDbType.NVarChar).Value = frmReassignGroups.Phone
                cmds.Add("@Fax", SqlDbType.NVarChar).Value = frmReassignGroups.Fax
                cmds.Add("@EmailAddress", SqlDbType.NVarChar).Value = frmReassignGroups.EmailAddress
                cmds.Add("@AltContactID", SqlDbType.Int).Value = frmReassignGroups.AltContactID
                cmds.Add("@AltTempContact", SqlDbType.NVarChar).Value = frmReassignGroups.AltTempContact
                cmds.Add("@AltPhone", SqlDbType.NVarChar).Value = frmReassignGroups.AltPhone
                cmds.Add("@AltFax", SqlDbType.NVarChar).Value = frmReassignGroups.AltFax
                cmds.Add("@AltEmailAddress", SqlDbType.NVarChar).Value = frmReassignGroups.AltEmailAddress
                cmds.Add("@WebUserID", SqlDbType.Int).Value = frmReassignGroups.WebUserID
                ' The whole selection travels as one XML string, so the procedure receives every
                ' reservation in a single call.
                cmds.Add("@ReservationList", SqlDbType.NVarChar).Value = dsReservations.GetXml
                cmds.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                cmds.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

                dac.Execute("tellera_RES_Group_Reassign", cmds)
                MessageBox.Show("Reservations successfully reassigned.", "Reassign Reservations", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Refreshes the detail grid so the moved reservations disappear from this group's
                ' list.
                FillList()

                dac.Dispose()

                dac = Nothing
                cmds = Nothing
            End If

            ' The picker form is disposed whether or not the reassignment went ahead.
            frmReassignGroups.Dispose()

            frmReassignGroups = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new contact for the current group from another group's name, address and phone
    ''' details, then opens it in the contact editor for review and saving.
    ''' </summary>
    Private Sub CreateContactFromGroup()
        Try
            ' A separate instance of this same browse form, shown as a dialog, acts as the picker;
            ' its GroupID property gives the chosen group.
            Dim frmNewGroup As New frmGroupBrowse

            If frmNewGroup.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim objGroup As New Group
                Dim objContact As Contact
                Dim frmAddContact As frmContactEdit

                objGroup.Load(frmNewGroup.GroupID)
                ' The contact belongs to the current group (intGroupID), while its field values
                ' come from the group chosen in the picker.
                objContact = New Contact(intGroupID)

                With objContact
                    .ContactFromGroup = True
                    ' The address is copied into the contact's own fields rather than linked to
                    ' the group address.
                    .UseGroupAddress = False
                    .Contact = objGroup.GroupName
                    .Address1 = objGroup.Address1
                    .Address2 = objGroup.Address2
                    .City = objGroup.City
                    .State = objGroup.State
                    .ZipCode = objGroup.ZipCode
                    .Phone = objGroup.Phone
                    .Fax = objGroup.Fax
                    .EmailAddress = objGroup.EmailAddress
                    .PhoneLabel = objGroup.PhoneLabel
                    .FaxLabel = objGroup.FaxLabel
                    .InternationalFormat = objGroup.InternationalFormat
                    .Country = objGroup.Country
                    .ExternalReference = objGroup.ExternalReference
                End With

                ' The contact is saved only through the editor. The list is refreshed only when
                ' the editor returns OK.
                frmAddContact = New frmContactEdit(objContact)
                If frmAddContact.ShowDialog(Me) = DialogResult.OK Then
                    FillList()
                End If
                frmAddContact.Dispose()
            End If

            frmNewGroup.Dispose()

            frmNewGroup = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imports groups from a tab-delimited text file with one group per line. It validates every
    ''' field against the database column sizes, builds one XML document and sends all groups in a
    ''' single procedure call. Any invalid line aborts the whole import before anything is saved.
    ''' </summary>
    Private Sub ImportGroups()
        ' Declared outside the Try block so the Finally block can close the file on every exit
        ' path.
        Dim strReader As StreamReader = Nothing

        Try
            If opnImport.ShowDialog(MyBase.MdiParent) = Windows.Forms.DialogResult.OK Then
                Dim strInput As String
                Dim intPosition As Integer
                Dim objRow As DataRow
                Dim objCells As TELLERA.Common.DataAccessComponent = New TELLERA.Common.DataAccessComponent()
                Dim objParams As SqlClient.SqlParameterCollection = objCells.ParameterCollection
                Dim arGroupNames As New List(Of String)
                Dim objErrors As TELLERA.Common.Globals.ErrorList = New TELLERA.Common.Globals.ErrorList()
                Dim intGroupNameLength, intAddress1Length, intAddress2Length, intCityLength As Integer
                Dim intStateLength, intZipCodeLength, intCountryLength, intEmailAddressLength As Integer
                Dim intPhone1Length, intPhone2Length, intBillingReferenceLength As Integer

                ' The maximum field lengths are read from the result schema of the group edit
                ' procedure, called in add-only mode with ID 0. The import limits therefore follow
                ' the database definitions.
                objParams.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.AddOnly
                objParams.Add("@ID", SqlDbType.Int).Value = 0
                With objCells.GetSchemaTable("tellera_RES_Group_Edit", objParams)
                    ' A column missing from the schema leaves its length at 0. Any non-empty value
                    ' for that field then fails the length check.
                    For Each objRow In .Rows
                        Select Case objRow.Item("ColumnName").ToString
                            Case "GroupName"
                                intGroupNameLength = CInt(objRow.Item("ColumnSize"))
                            Case "Address1"
                                intAddress1Length = CInt(objRow.Item("ColumnSize"))
                            Case "Address2"
                                intAddress2Length = CInt(objRow.Item("ColumnSize"))
                            Case "City"
                                intCityLength = CInt(objRow.Item("ColumnSize"))
                            Case "State"
                                intStateLength = CInt(objRow.Item("ColumnSize"))
                            Case "ZipCode"
                                intZipCodeLength = CInt(objRow.Item("ColumnSize"))
                            Case "Country"
                                intCountryLength = CInt(objRow.Item("ColumnSize"))
                            Case "EmailAddress"
                                intEmailAddressLength = CInt(objRow.Item("ColumnSize"))
                            Case "Phone"
                                intPhone1Length = CInt(objRow.Item("ColumnSize"))
                            ' The schema's Phone and Fax sizes limit the file's Phone1 and Phone2
                            ' fields respectively.
                            Case "Fax"
                                intPhone2Length = CInt(objRow.Item("ColumnSize"))
                            Case "BillingReference"
                                intBillingReferenceLength = CInt(objRow.Item("ColumnSize"))
                        End Select
                    Next objRow
                End With

                Dim objDs As DataSet = New DataSet("Groups")
                Dim objDt As DataTable = objDs.Tables.Add("Data")

                ' All columns are mapped as attributes, so GetXml yields one Data element per
                ' group with its fields as attributes under a Groups root.
                objDt.Columns.Add("GroupName", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("Address1", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("Address2", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("City", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("State", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("ZipCode", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("Country", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("EmailAddress", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("Phone1", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("Phone2", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                objDt.Columns.Add("BillingReference", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                strReader = My.Computer.FileSystem.OpenTextFileReader(opnImport.FileName)

                ' ReadLine returns Nothing at end of file, which ends the loop. An empty line
                ' splits into one empty field and fails the name check.
                strInput = strReader.ReadLine()
                While Not strInput Is Nothing
                    objRow = objDt.NewRow()
                    intPosition = 0

                    ' Fields are matched by position 0 to 10. Extra fields after the eleventh
                    ' still advance intPosition but match no Case and are ignored. Missing
                    ' trailing fields leave those columns null.
                    For Each strItem As String In strInput.Split(CChar(ControlChars.Tab))
                        ' Trim strips every leading and trailing quote, then doubled quotes
                        ' collapse to one. For example, "Smith ""A"" Co" becomes Smith "A" Co.
                        strItem = strItem.Trim(Chr(34)).Replace(Chr(34) & Chr(34), Chr(34)) 'trim leading and trailing quotes
                        Select Case intPosition
                            Case 0 'Group Name
                                ' The name checks run in a fixed order: it must not be empty, must
                                ' fit the column, must not already exist in tblGroup, and must not
                                ' repeat an earlier line.
                                If strItem.Length = 0 Then
                                    Throw New Exception("One or more records has no " & TELLERASettings.GroupTitleSingular & " Name. Verify import file data.", TELLERAException)
                                ElseIf strItem.Length > intGroupNameLength Then
                                    Throw New Exception("One or more records has a " & TELLERASettings.GroupTitleSingular & " Name longer than " & intGroupNameLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    ' Passing ID 0 means every existing tblGroup row counts as a
                                    ' clash. objErrors is shared across lines, so errors found
                                    ' here are checked right after the call.
                                    CheckForDuplicates("tblGroup", "GroupName", strItem, "ID", 0.ToString, objErrors)
                                    If objErrors.ErrorsExist Then
                                        Throw New Exception("One or more records already exist. Verify import file data.", TELLERAException)
                                    Else
                                        ' List.Contains uses ordinal string comparison, so names
                                        ' differing only in letter case both pass this in-file
                                        ' check.
                                        If arGroupNames.Contains(strItem) Then
                                            Throw New Exception("One or more records contains duplicate " & TELLERASettings.GroupTitleSingular & " Names. Verify import file data.", TELLERAException)
                                        Else
                                            arGroupNames.Add(strItem)
                                            objRow("GroupName") = strItem
                                        End If
                                    End If
                                End If
                            Case 1 'Address 1
                                If strItem.Length > intAddress1Length Then
                                    Throw New Exception("One or more records has an Address1 longer than " & intAddress1Length & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("Address1") = strItem
                                End If
                            Case 2 'Address2
                                If strItem.Length > intAddress2Length Then
                                    Throw New Exception("One or more records has an Address2 longer than " & intAddress2Length & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("Address2") = strItem
                                End If
                            Case 3 'City
                                If strItem.Length > intCityLength Then
                                    Throw New Exception("One or more records has a City longer than " & intCityLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("City") = strItem
                                End If
                            Case 4 'State
                                If strItem.Length > intStateLength Then
                                    Throw New Exception("One or more records has a State longer than " & intStateLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("State") = strItem
                                End If
                            Case 5 'ZipCode
                                If strItem.Length > intZipCodeLength Then
                                    Throw New Exception("One or more records has a Zip Code longer than " & intZipCodeLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("ZipCode") = strItem
                                End If
                            Case 6 'Country
                                If strItem.Length > intCountryLength Then
                                    Throw New Exception("One or more records has a Country longer than " & intCountryLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("Country") = strItem
                                End If
                            Case 7 'EmailAddress
                                If strItem.Length > intEmailAddressLength Then
                                    Throw New Exception("One or more records has an Email Address longer than " & intEmailAddressLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("EmailAddress") = strItem
                                End If
                            Case 8 'Phone1
                                If strItem.Length > intPhone1Length Then
                                    Throw New Exception("One or more records has a Phone1 longer than " & intPhone1Length & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("Phone1") = strItem
                                End If
                            Case 9 'Phone2
                                If strItem.Length > intPhone2Length Then
                                    Throw New Exception("One or more records has a Phone2 longer than " & intPhone2Length & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("Phone2") = strItem
                                End If
                            Case 10 'BillingReference
                                If strItem.Length > intBillingReferenceLength Then
                                    Throw New Exception("One or more records has a " & TELLERASettings.BillingReferenceTitleSingular & " longer than " & intBillingReferenceLength & " characters. Verify import file data.", TELLERAException)
                                Else
                                    objRow("BillingReference") = strItem
                                End If
                        End Select
                        intPosition += 1
                    Next

                    ' A row is added to the table only when a group name was stored in it.
                    If Nz(objRow.Item("GroupName"), String.Empty) <> String.Empty Then
                        objDt.Rows.Add(objRow)
                    End If
                    strInput = strReader.ReadLine()
                End While
                ' Answering No returns before anything is sent. The Finally block still closes the
                ' file.
                If MessageBox.Show("You are about to import " & objDt.Rows.Count & " " & TELLERASettings.GroupTitlePlural & ". Is it OK to continue?", "Import " & TELLERASettings.GroupTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Return
                ' The collection still holds the schema-lookup parameters, so it is cleared before
                ' the import parameters are added.
                objParams.Clear()
                ' The import document is sent as SQL xml rather than nvarchar, the type used for
                ' the reservation list above.
                objParams.Add("@GroupList", SqlDbType.Xml).Value = objDs.GetXml
                objParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                objCells.Execute("tellera_RES_Group_ImportGroups", objParams)
                MessageBox.Show("Import successful!", "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The group grid is reloaded only when it would show data: auto-fill is on or a
                ' name filter is typed.
                If TELLERASettings.AutoFillGroupFields OrElse txtGroupName.Text <> String.Empty Then FillGroups()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The reader is Nothing when the file dialog was cancelled or failed before the file
            ' was opened, so the check avoids calling Close on Nothing.
            If Not strReader Is Nothing Then
                strReader.Close()
                strReader.Dispose()
            End If
        End Try
    End Sub
#End Region

End Class
