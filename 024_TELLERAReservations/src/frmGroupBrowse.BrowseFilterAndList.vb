' Turns the group browse form's search controls into a BrowseFilter and fills the lower detail
' grid for the currently selected group. SetBrowseFilter adds one filter field for each control
' that holds a value. GetSearchMethod reports whether the search runs over groups or contacts.
' FillList reads per-tab item counts, then configures dgvGroupItems for whichever tab is selected,
' using GetProperties, GetReservations or the list helpers as its data source. It also reveals the
' items panel and adjusts the splitter. The code depends on the form fields intGroupID and
' intGroupsHeight, which must already hold the selected group and the stored panel height.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DTO

#End Region

Partial Public Class frmGroupBrowse
    Inherits Common.BaseObjects.GenericForm

#Region " Private Methods "

    ''' <summary>
    ''' Adds filter fields to the caller's BrowseFilter. A text box adds a field only when it is
    ''' non-empty, and a combo adds one only when its value is not -1, so an untouched form adds no
    ''' group or contact criteria at all. blnInitialLoad only matters for the final group-form
    ''' field.
    ''' </summary>
    Private Sub SetBrowseFilter(ByRef objFilter As BrowseFilter, ByVal blnInitialLoad As Boolean)

        Try
            ' When the Contains option is chosen, a leading % is put before every text value, so
            ' "Smith" is sent as "%Smith" and can match text in the middle of the field. Otherwise
            ' the typed text is sent unchanged.
            Dim strFilterMethod As String = String.Empty

            If rdoGroupContains.Checked = True Then
                strFilterMethod = "%"
            End If

            ' A combo with nothing chosen is forced to -1 here. This must happen before the -1
            ' checks further down; otherwise an empty selection would reach the filter as an
            ' equality value.
            If cboGroupType.CheckValueSelected() = Constants.EMSIDNothing Then cboGroupType.SelectedValue = -1
            If cboSalesperson.CheckValueSelected() = Constants.EMSIDNothing Then cboSalesperson.SelectedValue = -1
            If cboEventCoordinator.CheckValueSelected() = Constants.EMSIDNothing Then cboEventCoordinator.SelectedValue = -1

            If txtGroupName.Text <> String.Empty Then
                ' AddField registers the new field on the filter and returns it, and SetFilter
                ' then attaches the operator and value. Every text field below follows this same
                ' two-step pattern.
                Dim filGroupName As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GroupName, False), False)
                filGroupName.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtGroupName.Text)
            End If
            If txtGroupEmailAddress.Text <> String.Empty Then
                Dim filGroupEmailAddress As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[EmailAddress], False), False)
                filGroupEmailAddress.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtGroupEmailAddress.Text)
            End If
            If txtGroupExternalReference.Text <> String.Empty Then
                Dim filGroupExternalReference As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[ExternalReference], False), False)
                filGroupExternalReference.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtGroupExternalReference.Text)
            End If
            ' Combo-based criteria use EQUAL with the selected id rather than LIKE, so the
            ' Contains prefix never applies to them.
            If cboGroupType.SelectedValue <> -1 Then
                Dim filGroupType As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[BFGroupType], False), False)
                filGroupType.SetFilter(BrowseOperator.EQUAL, cboGroupType.SelectedValue)
            End If
            If txtGroupCity.Text <> String.Empty Then
                Dim filGroupCity As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[City], False), False)
                filGroupCity.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtGroupCity.Text)
            End If
            If txtGroupState.Text <> String.Empty Then
                Dim filGroupState As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[State], False), False)
                filGroupState.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtGroupState.Text)
            End If
            If txtGroupPhone.Text <> String.Empty Then
                Dim filGroupPhone As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[Phone], False), False)
                filGroupPhone.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtGroupPhone.Text)
            End If
            If cboSalesperson.SelectedValue <> -1 Then
                Dim filGroupSalesperson As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_SALESPERSON_ID, False), False)
                filGroupSalesperson.SetFilter(BrowseOperator.EQUAL, cboSalesperson.SelectedValue)
            End If
            If cboEventCoordinator.SelectedValue <> -1 Then
                Dim filGroupEventCoordinator As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[GroupEventCoordinator], False), False)
                filGroupEventCoordinator.SetFilter(BrowseOperator.EQUAL, cboEventCoordinator.SelectedValue)
            End If
            ' An active-status filter is added only when exactly one box is ticked: Active alone
            ' gives GroupActive = 1, and Inactive alone gives 0. If both boxes or neither box is
            ' ticked, no field is added and both states are returned.
            If Not (chkGroupActive.Checked AndAlso chkGroupInactive.Checked) Then
                If chkGroupActive.Checked Then
                    Dim filGroupActive As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[GroupActive], False), False)
                    filGroupActive.SetFilter(BrowseOperator.EQUAL, 1)
                End If
                If chkGroupInactive.Checked Then
                    Dim filGroupActive As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[GroupActive], False), False)
                    filGroupActive.SetFilter(BrowseOperator.EQUAL, 0)
                End If
            End If


            'BrowseContact
            'BrowseContact
            'BrowseContact

            If gbContact.Enabled = True Then

                ' Contact text criteria are read only while the contact group box is enabled. Text
                ' left in these boxes while the box is disabled is ignored.
                If txtContactName.Text <> String.Empty Then
                    Dim filContactName As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_CONTACT_NAME, False), False)
                    filContactName.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtContactName.Text)
                End If
                If txtContactEmailAddress.Text <> String.Empty Then
                    Dim filContactEmailAddress As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_CONTACT_EMAIL_ADDRESS, False), False)
                    filContactEmailAddress.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtContactEmailAddress.Text)
                End If
                If txtContactCity.Text <> String.Empty Then
                    Dim filContactCity As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_CONTACT_CITY, False), False)
                    filContactCity.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtContactCity.Text)
                End If
                If txtContactState.Text <> String.Empty Then
                    Dim filContactState As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_CONTACT_STATE, False), False)
                    filContactState.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtContactState.Text)
                End If
                If txtContactPhone.Text <> String.Empty Then
                    Dim filContactPhone As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_CONTACT_PHONE, False), False)
                    filContactPhone.SetFilter(BrowseOperator.LIKE, strFilterMethod & txtContactPhone.Text)
                End If

            End If

            ' The contact active/inactive filter depends on the Contacts search option rather than
            ' on the group box. It follows the same exactly-one-box rule as the group status
            ' filter above.
            If rdoContacts.Checked = True Then
                If Not (chkContactActive.Checked AndAlso chkContactInactive.Checked) Then
                    If chkContactActive.Checked Then
                        Dim filContactActive As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[ContactActive], False), False)
                        filContactActive.SetFilter(BrowseOperator.EQUAL, 1)
                    End If
                    If chkContactInactive.Checked Then
                        Dim filContactInActive As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.[ContactActive], False), False)
                        filContactInActive.SetFilter(BrowseOperator.EQUAL, 0)
                    End If
                End If
            End If

            ' On the first load, when the AutoFillGroupFields setting is off, a fixed equality
            ' filter with the value -9999 is added on the group-form field. This is added on top
            ' of any criteria built above.
            If blnInitialLoad AndAlso Not Globals.Variables.TELLERASettings.AutoFillGroupFields Then
                Dim filGroupForm As BrowseFieldGroup = objFilter.AddField(New BrowseFieldGroup(objFilter, BrowseFieldType.GROUP_GROUPFORM, False), False)
                filGroupForm.SetFilter(BrowseOperator.EQUAL, -9999)
            End If

        Catch ex As System.Exception
            ' Any exception is handed to the shared error handler. The filter keeps whatever
            ' fields were added before the failure.
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the search-type radio buttons to a search method: the Contacts option gives
    ''' ContactSearch, and anything else gives GroupSearch.
    ''' </summary>
    Private Function GetSearchMethod() As GroupSearchMethod

        Try

            If rdoContacts.Checked = True Then
                Return Constants.GroupSearchMethod.ContactSearch
            Else
                Return Constants.GroupSearchMethod.GroupSearch
            End If

        Catch ex As System.Exception
            ' After an exception, execution falls out of the function, so it returns the enum's
            ' default value.
            Globals.Functions.ErrorHandler(ex)
        End Try

    End Function


    ''' <summary>
    ''' Rebuilds the detail grid for intGroupID according to the selected tab, and shows the items
    ''' panel beneath the group list.
    ''' </summary>
    Private Sub FillList()

        Try
            ' Does nothing at all when the user has turned off the detail tabs. In that case the
            ' panel, captions and buttons are left as they are.
            If Not Globals.Variables.TELLERAUser.GroupBrowseShowDetailTabs Then Return

            ' The wait cursor is restored in the Finally block, so it is reset even when loading
            ' fails.
            Cursor = Cursors.WaitCursor

            ' The default help keyword is set first; the Reminders and Comments branches then
            ' clear it.
            hlpHelpProvider.SetHelpKeyword(Me, strHelpKeyword)

            ' Clears the grid before each branch sets its own list type, column count and date
            ' columns, so settings from the previous tab are not carried over.
            dgvGroupItems.Clear(True)

            Dim objDA As New Common.DataAccessComponent
            Dim objParams As SqlClient.SqlParameterCollection = objDA.ParameterCollection
            Dim objDV As DataView

            ' The ShowOldReservations flag is passed so that the reservation count follows the
            ' same user setting that GetReservations applies.
            objParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            objParams.Add("@ShowOldReservations", SqlDbType.Bit).Value = Globals.Variables.TELLERAUser.GroupBrowseShowOldReservations

            objDV = objDA.Retrieve("tellera_RES_GroupItemCounts", objParams)

            ' The data component is disposed straight after the retrieve, and only the returned
            ' view is read after this point.
            objDA.Dispose()
            objParams = Nothing

            ' Tab captions change only when the count procedure returns a row; with no row, the
            ' previous captions stay. For example, a ReminderCount of 3 gives "Reminders (3)".
            If objDV.Count > 0 Then
                tabReminders.Text = "Reminders (" & objDV.Item(0).Item("ReminderCount") & ")"
                tabComments.Text = "Comments (" & objDV.Item(0).Item("CommentCount") & ")"
                tabAttachments.Text = "Attachments (" & objDV.Item(0).Item("AttachmentCount") & ")"
                tabUserDefinedFields.Text = "User Defined Fields (" & objDV.Item(0).Item("UDFCount") & ")"
                tabReservations.Text = "Reservations (" & objDV.Item(0).Item("ReservationCount") & ")"
            End If

            ' Single selection is the default, and only the Reminders, Comments, Attachments, User
            ' Defined Fields and Reservations branches switch multi-select on.
            dgvGroupItems.MultiSelect = False

            ' Each branch tests a different tab, so at most one of them runs. Properties shows the
            ' field/value pairs built by GetProperties.
            If tabGroups.SelectedTab Is tabProperties Then
                dgvGroupItems.GroupListType = GroupBrowseListType.GroupProperites
                dgvGroupItems.ColumnsVisible = 3
                dgvGroupItems.DataSource = GetProperties()
            End If

            If tabGroups.SelectedTab Is tabContacts Then
                dgvGroupItems.GroupListType = GroupBrowseListType.Contacts
                dgvGroupItems.ColumnsVisible = 7
                dgvGroupItems.DataSource = List.Contacts(intGroupID, False, False, Globals.Variables.TELLERAUser.GroupBrowseShowActiveContacts, Globals.Variables.TELLERAUser.GroupBrowseShowInactiveContacts)
                ' The header counts the grid rows after binding, so 7 bound contacts give
                ' "Contacts (7)".
                dgvGroupItems.Columns(1).HeaderText = "Contacts (" & dgvGroupItems.Rows.Count & ")"
            End If

            If tabGroups.SelectedTab Is tabReminders Then
                hlpHelpProvider.SetHelpKeyword(Me, String.Empty)
                dgvGroupItems.MultiSelect = True
                dgvGroupItems.GroupListType = GroupBrowseListType.Reminders
                dgvGroupItems.DateFormat = Globals.Variables.TELLERAUser.FormatDateShortPlusDay
                dgvGroupItems.ColumnsVisible = 5
                ' Columns 1 and 2 are shown as dates using the user's short-plus-day format.
                dgvGroupItems.DateColumns.Add(1)
                dgvGroupItems.DateColumns.Add(2)
                dgvGroupItems.DataSource = LocalList.Reminders(ParentType.Contracts, intGroupID, False)
                dgvGroupItems.Columns(1).HeaderText = "Reminders (" & dgvGroupItems.Rows.Count & ")"
            End If

            If tabGroups.SelectedTab Is tabComments Then
                hlpHelpProvider.SetHelpKeyword(Me, String.Empty)
                dgvGroupItems.MultiSelect = True
                dgvGroupItems.GroupListType = GroupBrowseListType.Comments
                dgvGroupItems.ColumnsVisible = 5
                ' Only column 3 is treated as a date here, and it uses the date-time format.
                dgvGroupItems.DateColumns.Add(3)
                dgvGroupItems.DateFormat = Globals.Variables.TELLERAUser.FormatDateTimeShort
                dgvGroupItems.DataSource = LocalList.Comments(ParentType.Contracts, intGroupID, False)
                dgvGroupItems.Columns(1).HeaderText = "Comments (" & dgvGroupItems.Rows.Count & ")"
            End If

            If tabGroups.SelectedTab Is tabAttachments Then
                dgvGroupItems.MultiSelect = True
                dgvGroupItems.GroupListType = GroupBrowseListType.Attachments
                dgvGroupItems.ColumnsVisible = 5
                dgvGroupItems.DataSource = LocalList.Attachments(ParentType.Contracts, intGroupID)
                dgvGroupItems.Columns(1).HeaderText = "Attachments (" & dgvGroupItems.Rows.Count & ")"
            End If

            ' This tab sets no header count on column 1, unlike the other list tabs.
            If tabGroups.SelectedTab Is tabUserDefinedFields Then
                dgvGroupItems.MultiSelect = True
                dgvGroupItems.GroupListType = GroupBrowseListType.UserDefinedFields
                dgvGroupItems.ColumnsVisible = 4
                dgvGroupItems.DataSource = LocalList.UserDefinedFields(ParentType.Contracts, intGroupID, False)
            End If

            ' Columns 5 and 6 are dates. GetReservations may already have removed old reservations
            ' from the view.
            If tabGroups.SelectedTab Is tabReservations Then
                dgvGroupItems.MultiSelect = True
                dgvGroupItems.DateFormat = Globals.Variables.TELLERAUser.FormatDateShort
                dgvGroupItems.GroupListType = GroupBrowseListType.Reservations
                dgvGroupItems.ColumnsVisible = 7
                dgvGroupItems.DateColumns.Add(5)
                dgvGroupItems.DateColumns.Add(6)
                dgvGroupItems.DataSource = GetReservations()
                dgvGroupItems.Columns(1).HeaderText = "Reservations (" & dgvGroupItems.Rows.Count & ")"
            End If

            ' Column 1 is auto-sized only when the grid has no saved column layout, so a user's
            ' saved widths are kept.
            If Not dgvGroupItems.ColumnsSaved Then
                dgvGroupItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Restores the group panel height and shows the items pane. It also makes Esc trigger
            ' the items Close button and hides the main Close button.
            pnlGroups.Height = intGroupsHeight
            pnlGroupItems.Visible = True
            splGroups.Visible = True
            Me.CancelButton = btnGroupItemsClose
            btnClose.Visible = False

            ' Keeps the splitter usable. A position below MinSize is raised to MinSize, so 60 with
            ' a MinSize of 100 becomes 100. If the items panel is shorter than MinExtra, the
            ' splitter moves to pnlGroup.Height minus the items panel height. Either correction is
            ' saved back to the user's settings.
            If splGroups.SplitPosition < splGroups.MinSize Then
                splGroups.SplitPosition = splGroups.MinSize
                Globals.Variables.TELLERAUser.GroupBrowseSplitterHPosition = splGroups.SplitPosition
            ElseIf splGroups.MinExtra > pnlGroupItems.Height Then
                splGroups.SplitPosition = pnlGroup.Height - pnlGroupItems.Height
                Globals.Variables.TELLERAUser.GroupBrowseSplitterHPosition = splGroups.SplitPosition
            End If

            ' Button states are refreshed last, once the grid holds its final contents and
            ' selection mode.
            SetButtons()

        Catch ex As System.Exception
            Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Turns the single row returned for the group into a two-column Field/Value table, with one
    ''' row for each column of the result.
    ''' </summary>
    Private Function GetProperties() As DataView

        Try
            Dim objDA As New Common.DataAccessComponent
            Dim objParams As SqlClient.SqlParameterCollection = objDA.ParameterCollection
            Dim objDV As DataView
            Dim objDC As DataColumn
            Dim objDR As DataRow
            Dim objDT As New DataTable("Data")
            Dim objRowView As DataRowView
            Dim blnSkip As Boolean

            objParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            objDV = objDA.Retrieve("tellera_RES_Group_Properties", objParams)

            ' The count is treated as a Boolean, so any non-zero count counts as true. With zero
            ' rows, the returned view wraps an empty table that has no columns.
            If objDV.Count Then

                ' Only the first returned row is used.
                objRowView = objDV.Item(0)

                objDT.Columns.Add("Field", Type.GetType("System.String"))
                objDT.Columns.Add("Value", Type.GetType("System.String"))

                For Each objDC In objDV.Table.Columns
                    objDR = objDT.NewRow
                    blnSkip = False
                    Select Case objDC.ColumnName
                        ' Several field captions come from configurable titles in the settings
                        ' rather than from the column names.
                        Case "GroupName" : objDR.Item(0) = Globals.Variables.TELLERASettings.GroupTitleSingular & " Name"
                        Case "GroupType" : objDR.Item(0) = Globals.Variables.TELLERASettings.GroupTitleSingular & " Type"
                        Case "BillingReference" : objDR.Item(0) = Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
                        Case "SalesCategory" : objDR.Item(0) = Globals.Variables.TELLERASettings.SalesCategoryTitleSingular
                        Case "ExternalReference" : objDR.Item(0) = Globals.Variables.TELLERASettings.ExternalReferenceTitle
                        Case "PONumber" : objDR.Item(0) = Globals.Variables.TELLERASettings.PONumberTitle
                        Case "Salesperson" : objDR.Item(0) = Globals.Variables.TELLERASettings.SalespersonTitle
                        Case "EventCoordinator" : objDR.Item(0) = Globals.Variables.TELLERASettings.EventCoordinatorTitle
                        Case "PaymentType" : objDR.Item(0) = Globals.Variables.TELLERASettings.PaymentTypeTitleSingular
                        Case "VIP" : objDR.Item(0) = objDC.ColumnName
                        ' The captions for Phone and Fax come from the PhoneLabel and FaxLabel
                        ' columns of the same row. Those two label columns are then skipped, so
                        ' they never appear as rows of their own.
                        Case "Phone" : objDR.Item(0) = objRowView.Item("PhoneLabel")
                        Case "Fax" : objDR.Item(0) = objRowView.Item("FaxLabel")
                        Case "PhoneLabel" : blnSkip = True
                        Case "FaxLabel" : blnSkip = True
                        Case "Badge Number", "Personnel Number", "Network ID", "User ID" : objDR.Item(0) = objDC.ColumnName
                        Case Else : objDR.Item(0) = objDC.ColumnName
                    End Select
                    Select Case objDC.ColumnName
                        ' The added and changed dates are formatted with the user's date-time
                        ' format. Every other value is passed through Nz, so null values become
                        ' empty strings.
                        Case "Date Added", "Date Changed" : objDR.Item(1) = Format(objRowView.Item(objDC.ColumnName), Globals.Variables.TELLERAUser.FormatDateTimeShort)
                        Case Else : objDR.Item(1) = Globals.Functions.Nz(objRowView.Item(objDC.ColumnName), String.Empty)
                    End Select
                    If blnSkip = False Then objDT.Rows.Add(objDR)
                Next objDC
            End If

            ' Wraps the new table in a fresh DataView, so the retrieved view can be disposed
            ' below.
            Dim objDX As New DataView
            objDX.Table = objDT

            objDA.Dispose()
            objDA = Nothing
            objParams = Nothing
            objDV.Dispose()
            objDV = Nothing

            Return objDX

        Catch ex As System.Exception
            Globals.Functions.ErrorHandler(ex)
            ' Returns Nothing on error, and FillList then binds that as the grid's data source.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Retrieves the group's reservations as a view, filtered by the user's old-reservations
    ''' setting.
    ''' </summary>
    Private Function GetReservations() As DataView

        Try
            Dim objDA As New Common.DataAccessComponent
            Dim objParams As SqlClient.SqlParameterCollection = objDA.ParameterCollection
            Dim objDV As DataView

            objParams.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            objDV = objDA.Retrieve("tellera_RES_Group_Reservations", objParams)

            ' When old reservations are hidden, a row filter keeps only the rows whose Last
            ' Booking is later than the value from GetTodayOffSet. When they are shown, every row
            ' returned is kept.
            If Globals.Variables.TELLERAUser.GroupBrowseShowOldReservations = False Then
                objDV.RowFilter = "[Last Booking] > '" & GetTodayOffSet() & "'"
            End If

            ' The data component is disposed, but the view it returned is still handed back to the
            ' caller.
            objDA.Dispose()
            objParams = Nothing

            Return objDV

        Catch ex As System.Exception
            Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

#End Region

End Class
