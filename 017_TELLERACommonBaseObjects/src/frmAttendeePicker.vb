' A modal picker that lets the user search one of several attendee sources and move entries
' between an available grid and a selected grid, or, in single-select mode, pick one entry and
' return its email address. Load calls FillForm, which lays out the form for the mode set through
' the write-only properties and then calls FillList. FillList fetches a source (database lists, an
' LDAP directory, or the local Outlook address book through COM), re-marks earlier choices and
' binds both grids. Both grids show rows filtered on a Selected column; a separate table
' accumulates chosen attendees, and MoveAttendees flips that flag in both tables by key before
' calling FillList again. The record-limit menu and the chosen search method are written back to
' the user settings.
Option Explicit On
Imports TELLERA.Common.Globals

Public Class frmAttendeePicker

#Region " Declarations "

	''' <summary>
	''' Built by cloning the schema of the first available view FillList sees, so it holds the
	''' columns of that source. Rows are never removed; unselecting only sets their Selected value
	''' back to the available value, so a later reselect finds and reuses the same row.
	''' </summary>
	Private dtbAttendeesSelected As DataTable
	''' <summary>
	''' Bound to dgvSelected over dtbAttendeesSelected; FillList resets its RowFilter to
	''' strFilterSelected after every move, so callers reading SelectedAttendees see only the
	''' currently chosen rows.
	''' </summary>
	Private dvwAttendeesSelected As DataView
    ''' <summary>
    ''' Points at whatever the last fetch returned; when the Outlook source is active it is the same
    ''' object as dvwOutlookAddressBook, so filters set here also apply to the cache.
    ''' </summary>
    Private dvwAttendeesAvailable As DataView
    ''' <summary>
    ''' Filled once per form instance on the first Outlook search and then reused, so later searches
    ''' only filter it instead of starting Outlook again.
    ''' </summary>
    Private dvwOutlookAddressBook As DataView
	''' <summary>
	''' RowFilter expressions over the Selected column; the available grid shows rows still carrying
	''' the available value, the selected grid rows carrying the selected value.
	''' </summary>
	Private strFilterAvailable As String = "Selected = " & ListType.ListTypeAvailable
	Private strFilterSelected As String = "Selected = " & ListType.ListTypeSelected
	''' <summary>
	''' Read in FillForm during Load, so the caller must set it before showing the form. When true
	''' the form returns one email address instead of a list.
	''' </summary>
	Private blnGlobalAddressSingleSelect As Boolean
    ''' <summary>
    ''' Set only by CloseForm in single-select mode; it stays empty in multi-select mode or when the
    ''' form is cancelled.
    ''' </summary>
    Private strEmailAddress As String
    ''' <summary>
    ''' Also read during Load; when true the picker searches LDAP groups, keys rows by LDAPID
    ''' instead of email address, and hides the search-method panel.
    ''' </summary>
    Private blnSearchLDAPGroups As Boolean

    Public ReadOnly Property SelectedAttendees() As DataView
		Get
			Return (dvwAttendeesSelected)
		End Get
	End Property

	Public WriteOnly Property GlobalAddressSingleSelect() As Boolean
		Set(ByVal value As Boolean)
			blnGlobalAddressSingleSelect = value
		End Set
	End Property

	Public ReadOnly Property EmailAddress() As String
		Get
			Return (strEmailAddress)
		End Get
	End Property

    Public WriteOnly Property SearchLDAPGroups As Boolean
        Set(value As Boolean)
            blnSearchLDAPGroups = value
        End Set
    End Property

#End Region

#Region " Form Methods "

    Private Sub frmAttendeePicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisplay.Click

        FillList()

    End Sub

    ''' <summary>
    ''' Bound to double-click on the available grid as well; in single-select mode either action
    ''' closes the form with the highlighted entry instead of moving it.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        If blnGlobalAddressSingleSelect Then
            CloseForm()
        Else
            MoveAttendees(ListAction.ActionSelect)
        End If

    End Sub

    Private Sub btnRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        MoveAttendees(ListAction.ActionUnSelect)

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        MoveAttendees(ListAction.ActionUnSelectAll)

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        CloseForm()

    End Sub

    ''' <summary>
    ''' Closing a modal form this way leaves DialogResult as Cancel, so the caller can tell it apart
    ''' from CloseForm's OK.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Try
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Makes the five record-limit items behave like radio buttons and stores the choice at once:
    ''' the item text is parsed as the limit, so "250" becomes 250, while Unlimited stores 0.
    ''' </summary>
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu100.Click, mnu1000.Click, mnu250.Click, mnu500.Click, mnuUnlimited.Click

        Dim mnuCheck As MenuItem = CType(sender, MenuItem)

        mnuCheck.Checked = True
        If mnuCheck Is mnuUnlimited Then
            TELLERAUser.AttendeesNumberOfRecords = 0
        Else
            TELLERAUser.AttendeesNumberOfRecords = CInt(mnuCheck.Text)
        End If

        ' Unchecks every sibling in the same parent menu so only the clicked item stays checked.
        For Each mnuItem As MenuItem In mnuCheck.Parent.MenuItems
            If Not mnuItem Is mnuCheck Then
                mnuItem.Checked = False
            End If
        Next

    End Sub

    ''' <summary>
    ''' Re-derives the limit from the check marks on close. If none is checked, because the stored
    ''' value was not one of the five at load time, the setting is left unchanged.
    ''' </summary>
    Private Sub frmAttendeePicker_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try
            If mnu100.Checked Then
                TELLERAUser.AttendeesNumberOfRecords = 100
            ElseIf mnu250.Checked Then
                TELLERAUser.AttendeesNumberOfRecords = 250
            ElseIf mnu500.Checked Then
                TELLERAUser.AttendeesNumberOfRecords = 500
            ElseIf mnu1000.Checked Then
                TELLERAUser.AttendeesNumberOfRecords = 1000
            ElseIf mnuUnlimited.Checked Then
                TELLERAUser.AttendeesNumberOfRecords = 0
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shared by both grids so any selection change refreshes the enabled state of the add and
    ''' remove buttons.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged

        ButtonControlAttendees()

    End Sub

#End Region

#Region " Form Procedures "

    ''' <summary>
    ''' The single-select check throws before DialogResult is set, so a missing highlight shows the
    ''' message through ErrorHandler and the form stays open.
    ''' </summary>
    Private Sub CloseForm()

        Try
            If blnGlobalAddressSingleSelect Then
                If dgvAvailable.RowSelected Is Nothing Then
                    Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
                Else
                    ' The second cell of the highlighted row is taken as the email address to
                    ' return.
                    strEmailAddress = dgvAvailable.RowSelected.Cells(1).Value
                End If
            Else
                ' In multi-select mode the search method in use becomes the user's default for the
                ' next time the picker opens.
                TELLERAUser.DefaultEmailAddressSearchType = cboSelect.SelectedValue
            End If
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Order matters: mode-specific layout is applied before the combo is bound, the record-limit
    ''' menu is synced to the stored setting, and only then does FillList(True) run its first fetch.
    ''' </summary>
    Private Sub FillForm()

        Try

            If blnSearchLDAPGroups Then
                pnlSearchMethod.Visible = False
                Text = "Select LDAP Groups"
                dgvAvailable.ColumnsVisible = 1
            End If

            ' The combo's ValueMember is the integer ID column from SearchTypes, so SelectedValue
            ' compares directly with the EmailAddressSearchType values used below and in FillList.
            cboSelect.DataSource = SearchTypes()
            cboSelect.DisplayMember = "Description"
            cboSelect.ValueMember = "ID"

            ' Single-select mode forces the global address list as source and hides the selected
            ' grid and move buttons.
            If blnGlobalAddressSingleSelect Then
                cboSelect.SelectedValue = Constants.EmailAddressSearchType.GlobalAddressList
                pnlSearchMethod.Visible = False
                dgvAvailable.MultiSelect = False
                ' Widens the available grid over the space freed by the hidden selected grid and
                ' buttons, plus 16 pixels of gap.
                dgvAvailable.Width += btnRemoveAll.Width + dgvSelected.Width + 16
                dgvSelected.Visible = False
                btnAddSelected.Visible = False
                btnRemoveSelected.Visible = False
                btnRemoveAll.Visible = False
                btnOK.Text = "&Select"
            Else
                cboSelect.SelectedValue = TELLERAUser.DefaultEmailAddressSearchType
            End If

            ' A stored limit outside these five values leaves the menu check marks as they are.
            Select Case TELLERAUser.AttendeesNumberOfRecords
                Case 0
                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = True
                Case 100
                    mnu100.Checked = True
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = False
                Case 250
                    mnu100.Checked = False
                    mnu250.Checked = True
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = False
                Case 500
                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = True
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = False
                Case 1000
                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = True
                    mnuUnlimited.Checked = False
            End Select

            ' Passing True makes FillList fetch immediately with a placeholder search text and
            ' skip restoring earlier selections.
            FillList(True)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the combo's data: one row per search method, pairing a display label with its enum
    ''' ID. The view is sorted by Description, so the combo lists the methods alphabetically, and
    ''' the group entry's position depends on the configured plural title.
    ''' </summary>
    Private Function SearchTypes() As DataView

        Dim dtbSearchTypes As New DataTable("Data")
        Dim dvwSearchTypes As New DataView
        Dim dtrSearchType As DataRow

        dtbSearchTypes.Columns.Add("Description", Type.GetType("System.String"))
        dtbSearchTypes.Columns.Add("ID", Type.GetType("System.Int32"))

        dtrSearchType = dtbSearchTypes.NewRow()
        dtrSearchType.Item(0) = TELLERASettings.GroupTitlePlural
        dtrSearchType.Item(1) = Constants.EmailAddressSearchType.Groups
        dtbSearchTypes.Rows.Add(dtrSearchType)

        dtrSearchType = dtbSearchTypes.NewRow()
        dtrSearchType.Item(0) = "Contacts"
        dtrSearchType.Item(1) = Constants.EmailAddressSearchType.Contacts
        dtbSearchTypes.Rows.Add(dtrSearchType)

        dtrSearchType = dtbSearchTypes.NewRow()
        dtrSearchType.Item(0) = "Global Address List"
        dtrSearchType.Item(1) = Constants.EmailAddressSearchType.GlobalAddressList
        dtbSearchTypes.Rows.Add(dtrSearchType)

        ' The Outlook row is only offered when an Outlook version is configured.
        If TELLERASettings.OutlookVersion <> 0 Then
            dtrSearchType = dtbSearchTypes.NewRow()
            dtrSearchType.Item(0) = "Outlook Address Book"
            dtrSearchType.Item(1) = Constants.EmailAddressSearchType.OutlookAddressBook
            dtbSearchTypes.Rows.Add(dtrSearchType)
        End If

        dvwSearchTypes.Table = dtbSearchTypes
        dvwSearchTypes.Sort = "Description"
        dvwSearchTypes.AllowNew = False
        dvwSearchTypes.AllowDelete = False

        Return (dvwSearchTypes)

    End Function

    ''' <summary>
    ''' Reads the Outlook "Contacts" address list through late-bound COM calls and returns a sorted
    ''' view with the same three columns as the LDAP results, each row marked with Selected 0.
    ''' </summary>
    Private Function OutlookAddressBook() As DataView

        'get the outlook address book
        Dim dtbOutlookAddressBook As New DataTable("Data")
        Dim dtrAttendee As DataRow
        ' This local shadows the field of the same name; the field is only assigned by FillList
        ' from the returned view.
        Dim dvwOutlookAddressBook As New DataView

        dtbOutlookAddressBook.Columns.Add("Description", Type.GetType("System.String"))
        dtbOutlookAddressBook.Columns.Add("Email Address", Type.GetType("System.String"))
        dtbOutlookAddressBook.Columns.Add("Selected", Type.GetType("System.Int32"))

        Dim appOutlook, nmsMapi, fldContacts, fldEntries As Object
        Dim intContactCount As Integer
        Dim typSearchAttendees, typMapi As Type

        ' Starts or attaches to Outlook by ProgID and opens the MAPI namespace.
        typSearchAttendees = Type.GetTypeFromProgID("Outlook.Application")
        appOutlook = Activator.CreateInstance(typSearchAttendees)
        nmsMapi = typSearchAttendees.InvokeMember("GetNamespace", Reflection.BindingFlags.InvokeMethod, Nothing, appOutlook, New Object() {"MAPI"})
        typMapi = System.Type.GetTypeFromHandle(System.Type.GetTypeHandle(nmsMapi))
        ' The two Missing values leave profile and password unspecified; the two True values ask
        ' Outlook to show its logon dialog if needed and to open a new session.
        typMapi.InvokeMember("Logon", Reflection.BindingFlags.InvokeMethod, Nothing, nmsMapi, New Object() {System.Reflection.Missing.Value, System.Reflection.Missing.Value, True, True})
        Try
            ' Takes the address list named "Contacts" from the namespace's AddressLists and then
            ' its AddressEntries collection.
            fldContacts = typMapi.InvokeMember("AddressLists", Reflection.BindingFlags.InvokeMethod, Nothing, nmsMapi, New Object() {})
            Dim typMapiFolders As Type = System.Type.GetTypeFromHandle(System.Type.GetTypeHandle(fldContacts))
            fldContacts = typMapi.InvokeMember("Item", Reflection.BindingFlags.InvokeMethod, Nothing, fldContacts, New Object() {"Contacts"})
            typMapiFolders = System.Type.GetTypeFromHandle(System.Type.GetTypeHandle(fldContacts))
            fldEntries = typMapi.InvokeMember("AddressEntries", Reflection.BindingFlags.InvokeMethod, Nothing, fldContacts, New Object() {})
            Dim typMapiItems As Type = System.Type.GetTypeFromHandle(System.Type.GetTypeHandle(fldEntries))
            ' COM collections here are indexed from 1, hence the loop from 1 to Count.
            intContactCount = fldEntries.Count
            For i As Integer = 1 To intContactCount
                dtrAttendee = dtbOutlookAddressBook.NewRow
                If InStr(fldEntries.Item(i).Name, "(") Then
                    If fldEntries.Item(i).Name.ToString.EndsWith(")") Then
                        dtrAttendee.Item(1) = fldEntries.Item(i).Name.ToString.Substring(fldEntries.Item(i).Name.ToString.LastIndexOf("(")).Replace("(", String.Empty).Replace(")", String.Empty)
                    Else
                        dtrAttendee.Item(1) = fldEntries.Item(i).Address
                    End If
                Else
                    dtrAttendee.Item(1) = fldEntries.Item(i).Address
                End If
                ' When the name embeds the address in parentheses and differs from the raw
                ' Address, that "(address)" part is removed for the description, so the example
                ' above becomes "Jane Doe " with its trailing space kept.
                If Nz(dtrAttendee.Item(1), String.Empty) <> String.Empty Then
                    If fldEntries.Item(i).Name.ToString.Contains("(" & dtrAttendee.Item(1) & ")") Then
                        Dim strName As String = fldEntries.Item(i).Name.ToString
                        Dim strAddress As String = fldEntries.Item(i).Address.ToString
                        If strName <> strAddress Then
                            dtrAttendee.Item(0) = fldEntries.Item(i).Name.ToString.Replace("(" & dtrAttendee.Item(1) & ")", String.Empty)
                        Else
                            dtrAttendee.Item(0) = fldEntries.Item(i).Name
                        End If
                    Else
                        dtrAttendee.Item(0) = fldEntries.Item(i).Name
                    End If
                Else
                    dtrAttendee.Item(0) = fldEntries.Item(i).Name
                End If
                dtrAttendee.Item(2) = 0
                ' Entries whose chosen address has no "@" are dropped, which filters out entries
                ' that carry no internet email address.
                If Nz(dtrAttendee.Item(1), String.Empty).ToString.Contains("@") Then
                    dtbOutlookAddressBook.Rows.Add(dtrAttendee)
                End If
            Next
        Catch ex As Exception
            Throw ex
        Finally
            ' Cleanup runs whether or not reading failed: the COM collections are released, the
            ' session is logged off, and the namespace and application objects are released.
            If fldEntries IsNot Nothing Then Runtime.InteropServices.Marshal.ReleaseComObject(fldEntries)
            If fldContacts IsNot Nothing Then Runtime.InteropServices.Marshal.ReleaseComObject(fldContacts)
            typMapi.InvokeMember("Logoff", Reflection.BindingFlags.InvokeMethod, Nothing, nmsMapi, New Object() {})
            Runtime.InteropServices.Marshal.ReleaseComObject(nmsMapi)
            Runtime.InteropServices.Marshal.ReleaseComObject(appOutlook)
        End Try

        ' Sorting by Description gives the Outlook grid alphabetical order; AllowNew and
        ' AllowDelete are turned off on the returned view.
        dvwOutlookAddressBook.Table = dtbOutlookAddressBook
        dvwOutlookAddressBook.Sort = "Description"
        dvwOutlookAddressBook.AllowNew = False
        dvwOutlookAddressBook.AllowDelete = False

        Return (dvwOutlookAddressBook)

    End Function

    ''' <summary>
    ''' Passes the raw search text, whereas FillList passes its stored text with "*" already
    ''' replaced by "%".
    ''' </summary>
    Private Function LDAPGroups() As DataView

        Return Globals.Functions.LDAPGroups(txtSearch.Text)

    End Function

    ''' <summary>
    ''' Global address list search: fetches contacts, then appends distribution lists into the same
    ''' table; any failure while getting the lists is ignored so contacts alone are still returned.
    ''' </summary>
    Private Function LDAPContacts() As DataView

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Both calls read txtSearch directly, so this source always uses the current text box
            ' contents.
            Dim dvwLDAPContacts As DataView = LDAPContacts(False)
            dvwLDAPContacts.AllowNew = True
            Try
                Dim dvwLDAPGroups As DataView = LDAPContacts(True)
                For Each drvLDAPGroup As DataRowView In dvwLDAPGroups
                    Dim dtrLDAPContact As DataRow = dvwLDAPContacts.Table.NewRow
                    dtrLDAPContact.Item("Description") = drvLDAPGroup.Item("Description")
                    dtrLDAPContact.Item("Email Address") = drvLDAPGroup.Item("Email Address")
                    dtrLDAPContact.Item("Selected") = drvLDAPGroup.Item("Selected")
                    dvwLDAPContacts.Table.Rows.Add(dtrLDAPContact)
                Next
            Catch ex As Exception
                'There was a problem getting distribution lists just ignore.
            End Try
            ' The wait cursor is restored in Finally even when the contact search throws, and that
            ' exception still reaches FillList's handler.
            dvwLDAPContacts.AllowNew = False
            Return dvwLDAPContacts
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Runs one directory search and returns a sorted three-column view. Query templates come from
    ''' settings and are filled by String.Format with {0} the wildcard filter, {1} the first word
    ''' and {2} the rest of the search text.
    ''' </summary>
    Private Function LDAPContacts(distributionListsOnly As Boolean) As DataView
        'Get the Global Address List.
        Dim dtbLDAPContacts As New DataTable("Data")
        Dim dtrLDAPContact As DataRow
        Dim dvwLDAPContacts As New DataView
        Dim strLastName As String = txtSearch.Text
        Dim strFirstName As String = String.Empty
        Dim blnFirstLastName As Boolean

        dtbLDAPContacts.Columns.Add("Description", Type.GetType("System.String"))
        dtbLDAPContacts.Columns.Add("Email Address", Type.GetType("System.String"))
        dtbLDAPContacts.Columns.Add("Selected", Type.GetType("System.Int32"))

        Dim strFilter As String = txtSearch.Text
        ' "Smith John" splits at index 5: strLastName is "Smith" and strFirstName is Substring(5,
        ' 5) = " John", trimmed to "John". A single word leaves strFirstName empty and
        ' blnFirstLastName false.
        If strFilter.Trim.IndexOf(" ") > 0 Then
            strLastName = txtSearch.Text.Substring(0, strFilter.IndexOf(" "))
            strFirstName = txtSearch.Text.Substring(strFilter.IndexOf(" "), strFilter.Length - strLastName.Length).TrimStart
            blnFirstLastName = True
        End If
        ' A lone "*" means no filter; any other text gets a leading "*", so "Smi" becomes "*Smi".
        If strFilter = "*" Then strFilter = String.Empty
        If strFilter <> String.Empty AndAlso Not strFilter.StartsWith("*") Then
            strFilter = "*" & strFilter
        End If

        ' Two code paths: the Protocols LdapConnection with the configured search root, or
        ' DirectoryEntry/DirectorySearcher with AD discovery or explicit credentials.
        If TELLERASettings.LDAPUseAdvancedCommOptions Then

            Dim strSearchQuery As String

            If distributionListsOnly Then
                strSearchQuery = TELLERASettings.LDAPGroupQuery
            ElseIf blnFirstLastName Then
                strSearchQuery = TELLERASettings.LDAPContactQueryUseAfterSpace
            Else
                strSearchQuery = TELLERASettings.LDAPContactQuery
            End If

            Dim ldapConnection As DirectoryServices.Protocols.LdapConnection = Globals.Functions.GetLdapConnection
            ' Each argument is escaped before insertion; "*" is left as is, so wildcards added
            ' above still act as wildcards in the filter.
            Dim strFilterSearch As String = String.Format(strSearchQuery, EscapeLdapFilterValue(strFilter), EscapeLdapFilterValue(strLastName), EscapeLdapFilterValue(strFirstName))
            Dim srqRequest As New System.DirectoryServices.Protocols.SearchRequest(TELLERASettings.LDAPProtocolSearchRoot, strFilterSearch, System.DirectoryServices.Protocols.SearchScope.Subtree, New String() {TELLERASettings.LDAPMail, TELLERASettings.LDAPName})
            ' The connection is bound before the search request is sent; only the mail and name
            ' attributes are requested.
            ldapConnection.Bind()
            Dim srpResponse As System.DirectoryServices.Protocols.SearchResponse = DirectCast(ldapConnection.SendRequest(srqRequest), System.DirectoryServices.Protocols.SearchResponse)
            For Each entry As System.DirectoryServices.Protocols.SearchResultEntry In srpResponse.Entries
                Dim attributes As System.DirectoryServices.Protocols.SearchResultAttributeCollection = entry.Attributes
                Try
                    dtrLDAPContact = dtbLDAPContacts.NewRow
                    ' Every value of each returned attribute is checked; if an attribute has
                    ' several values, the last one written wins.
                    For Each attr As System.DirectoryServices.Protocols.DirectoryAttribute In attributes.Values
                        For Each value As Object In attr
                            If attr.Name.ToLower = TELLERASettings.LDAPName.ToLower Then
                                dtrLDAPContact.Item(0) = Globals.Functions.GetAttributeValue(value)
                            ElseIf attr.Name.ToLower = TELLERASettings.LDAPMail.ToLower Then
                                dtrLDAPContact.Item(1) = Globals.Functions.GetAttributeValue(value)
                            End If
                        Next
                    Next
                    dtrLDAPContact.Item(2) = 0
                    ' Entries without a mail value are not added; an exception on one entry is
                    ' swallowed so the rest are still read.
                    If Not String.IsNullOrEmpty(dtrLDAPContact.Item(1)) Then
                        dtbLDAPContacts.Rows.Add(dtrLDAPContact)
                    End If
                Catch ex As Exception
                End Try
            Next
        Else

            Dim deSearchRoot As DirectoryServices.DirectoryEntry
            Dim dsaLDAPSearchAttendees As DirectoryServices.DirectorySearcher

            If TELLERASettings.LDAPUseAD Then
                'Create the root entry for AD
                If TELLERASettings.LDAPRoot = String.Empty OrElse TELLERASettings.LDAPRoot = "LDAP://rootdse" Then
                    Dim rootDSE As New DirectoryServices.DirectoryEntry("LDAP://rootdse")
                    Dim pth As String = rootDSE.Properties("defaultNamingContext")(0).ToString
                    rootDSE.Dispose()
                    deSearchRoot = New DirectoryServices.DirectoryEntry("LDAP://" & pth)
                Else
                    deSearchRoot = New DirectoryServices.DirectoryEntry(TELLERASettings.LDAPRoot)
                End If
                dsaLDAPSearchAttendees = New DirectoryServices.DirectorySearcher(deSearchRoot)
            Else
                ' Non-AD directories are opened with the configured user, the decrypted password
                ' and the configured authentication type.
                deSearchRoot = New DirectoryServices.DirectoryEntry(TELLERASettings.LDAPRoot, TELLERASettings.LDAP_LDAPDomainAndUser, Decrypt(TELLERASettings.LDAP_LDAPPassword), TELLERASettings.LDAP_AuthenticationType)
                dsaLDAPSearchAttendees = New DirectoryServices.DirectorySearcher(deSearchRoot)
            End If
            ' The two-word case passes three escaped arguments; the single-word case supplies only
            ' {0}, so the contact and group templates used there may reference only that
            ' placeholder.
            If blnFirstLastName Then
                Dim strSearchQuery As String
                Dim searchClauseParams As Object() = New Object() {EscapeLdapFilterValue(strFilter), EscapeLdapFilterValue(strLastName), EscapeLdapFilterValue(strFirstName)}
                strSearchQuery = IIf(distributionListsOnly, TELLERASettings.LDAPGroupQuery, TELLERASettings.LDAPContactQueryUseAfterSpace)
                dsaLDAPSearchAttendees.Filter = String.Format(Globalization.CultureInfo.InvariantCulture, strSearchQuery, searchClauseParams)
            Else
                Dim strSearchQuery As String
                strSearchQuery = IIf(distributionListsOnly, TELLERASettings.LDAPGroupQuery, TELLERASettings.LDAPContactQuery)
                Dim searchClauseParams As Object() = New Object() {EscapeLdapFilterValue(strFilter)}
                dsaLDAPSearchAttendees.Filter = String.Format(Globalization.CultureInfo.InvariantCulture, strSearchQuery, searchClauseParams)
            End If

            ' Server time limit is configured in seconds; SizeLimit caps how many entries the
            ' server returns.
            dsaLDAPSearchAttendees.ServerTimeLimit = TimeSpan.FromSeconds(TELLERASettings.LDAPServerTimeLimit)
            dsaLDAPSearchAttendees.SizeLimit = TELLERASettings.LDAPSizeLimit

            ' only retrieve the following properties
            dsaLDAPSearchAttendees.PropertiesToLoad.Add(TELLERASettings.LDAPMail)
            dsaLDAPSearchAttendees.PropertiesToLoad.Add(TELLERASettings.LDAPName)

            Try
                ' The result collection is disposed by Using. Results without a mail value are
                ' skipped, and any error on one result, such as a missing property, is ignored.
                Using dscSearchResults As DirectoryServices.SearchResultCollection = dsaLDAPSearchAttendees.FindAll()
                For Each srResult As DirectoryServices.SearchResult In dscSearchResults
                    Try
                        Dim resPropertiesClone As DirectoryServices.ResultPropertyCollection = srResult.Properties
                        If Not String.IsNullOrEmpty(resPropertiesClone(TELLERASettings.LDAPMail)(0)) Then
                            dtrLDAPContact = dtbLDAPContacts.NewRow
                            dtrLDAPContact.Item(0) = resPropertiesClone(TELLERASettings.LDAPName)(0)
                            dtrLDAPContact.Item(1) = resPropertiesClone(TELLERASettings.LDAPMail)(0)
                            dtrLDAPContact.Item(2) = 0
                            dtbLDAPContacts.Rows.Add(dtrLDAPContact)
                        End If
                    Catch ex As Exception
                        'users have seen an exception here, so just ignore it so a crash does not occur
                    End Try
                Next
                End Using
            Catch ex As Exception
                ' A search error is only reported when nothing was collected and contacts were
                ' requested; otherwise the rows gathered so far are returned silently.
                If dtbLDAPContacts.Rows.Count < 1 AndAlso Not distributionListsOnly Then
                    ErrorHandler(New Exception("Global Address List not available.  The LDAP connection is not set up."))
                End If
            Finally
                ' Both the searcher and the root entry are disposed whether the search succeeds or
                ' fails.
                dsaLDAPSearchAttendees.Dispose()
                deSearchRoot.Dispose()
            End Try

        End If

        dvwLDAPContacts.Table = dtbLDAPContacts
        dvwLDAPContacts.Sort = "Description"
        dvwLDAPContacts.AllowNew = False
        dvwLDAPContacts.AllowDelete = False

        Return (dvwLDAPContacts)

    End Function

    ''' <summary>
    ''' Escapes the characters that carry meaning in an LDAP filter value. The backslash is replaced
    ''' first so the backslashes added by later replacements are not escaped again; "O(B)" becomes
    ''' "O\28B\29". Nothing passes through unchanged.
    ''' </summary>
    Private Function EscapeLdapFilterValue(ByVal strValue As String) As String

        If strValue Is Nothing Then Return strValue
        Return strValue.Replace("\", "\5c").Replace("(", "\28").Replace(")", "\29").Replace(ChrW(0), "\00")

    End Function

    Private Function EscapeLikeValue(ByVal strValue As String) As String

        ' Quotes are doubled, "*" is dropped as elsewhere it acts as a wildcard, and "[", "]" and
        ' "%" are bracketed so they match literally inside '%...%'.
        Dim sbValue As New System.Text.StringBuilder
        ' For example "50% O'Neil" becomes "50[%] O''Neil".
        For Each chrValue As Char In strValue
            Select Case chrValue
                Case "*"c
                Case "["c, "]"c, "%"c
                    sbValue.Append("[").Append(chrValue).Append("]")
                Case "'"c
                    sbValue.Append("''")
                Case Else
                    sbValue.Append(chrValue)
            End Select
        Next
        Return sbValue.ToString

    End Function

    Private Sub FillList()

        FillList(False)

    End Sub

    ''' <summary>
    ''' Central refresh: decides whether the search changed, fetches the source if so, restores
    ''' marks on rows already chosen, applies filters and binds both grids. MoveAttendees calls it
    ''' after every move, and with an unchanged search only the filters and bindings are redone.
    ''' </summary>
    Private Sub FillList(ByVal blnInitialLoad As Boolean)

        Try

            Dim strOutlookFilter As String = String.Empty
            ' Static locals keep the last search text and method between calls on this form, which
            ' is how a repeated Display with the same inputs avoids fetching again.
            Static strSearch As String
            Dim blnSearchChanged As Boolean
            Static sesSearchEmailAddressSearchType As Constants.EmailAddressSearchType

            ' In LDAP group mode the combo is hidden, so the search-method check is skipped.
            If Not blnSearchLDAPGroups AndAlso cboSelect.Text = String.Empty Then
                Throw New Exception("Search Method is required.", TELLERAException)
            Else
                ' The initial load stores a placeholder instead of the text box contents, so the
                ' first fetch searches with that placeholder, and a later Display fetches unless
                ' the box holds exactly that text.
                If blnInitialLoad Then
                    strSearch = "zxqzxqzxq"
                Else
                    ' The stored text has "*" replaced by "%", so text containing "*" never equals
                    ' it and each Display with such text fetches again.
                    If Not txtSearch.Text = strSearch OrElse sesSearchEmailAddressSearchType <> cboSelect.SelectedValue Then
                        strSearch = txtSearch.Text.Replace("*", "%")
                        sesSearchEmailAddressSearchType = cboSelect.SelectedValue
                        blnSearchChanged = True
                    End If
                End If
                If blnInitialLoad OrElse blnSearchChanged Then
                    If blnSearchLDAPGroups Then
                        dvwAttendeesAvailable = Globals.Functions.LDAPGroups(strSearch)
                    Else
                        Select Case CType(cboSelect.SelectedValue, Constants.EmailAddressSearchType)
                            Case Constants.EmailAddressSearchType.Groups
                                ' Database sources get the text with a trailing "%" and the user's
                                ' record limit, where 0 comes from the Unlimited menu item.
                                dvwAttendeesAvailable = List.Attendees(Constants.GroupSearchMethod.GroupsOnly, strSearch & "%", TELLERAUser.AttendeesNumberOfRecords)
                            Case Constants.EmailAddressSearchType.Contacts
                                dvwAttendeesAvailable = List.Attendees(Constants.GroupSearchMethod.ContactsOnly, strSearch & "%", TELLERAUser.AttendeesNumberOfRecords)
                            Case Constants.EmailAddressSearchType.GlobalAddressList
                                dvwAttendeesAvailable = LDAPContacts()
                            Case Constants.EmailAddressSearchType.OutlookAddressBook
                                ' The Outlook book is read once; later searches only set a LIKE
                                ' filter on Description built from the raw text box.
                                If dvwOutlookAddressBook Is Nothing Then dvwOutlookAddressBook = OutlookAddressBook()
                                strOutlookFilter = "Description LIKE '%" & EscapeLikeValue(txtSearch.Text) & "%'"
                                dvwAttendeesAvailable = dvwOutlookAddressBook
                        End Select
                    End If
                ElseIf Not blnSearchLDAPGroups AndAlso dvwAttendeesAvailable Is dvwOutlookAddressBook Then
                    ' The cached Outlook view was not fetched again, so its name filter is rebuilt.
                    strOutlookFilter = "Description LIKE '%" & EscapeLikeValue(txtSearch.Text) & "%'"
                End If
            End If

            ' Created only on the first pass, cloning the available table's columns so rows can be
            ' copied column by column in MoveAttendees.
            If dtbAttendeesSelected Is Nothing Then
                dtbAttendeesSelected = New DataTable("Data")
                dvwAttendeesSelected = New DataView
                dtbAttendeesSelected = dvwAttendeesAvailable.Table.Clone
                dvwAttendeesSelected.Table = dtbAttendeesSelected
            End If

            'get any existing selected attendees
            If blnSearchChanged Then
                ' A fresh fetch returns every row with Selected 0, so rows already chosen are
                ' looked up by key (LDAPID or email address, quotes doubled) and set to 1 so they
                ' stay out of the available grid.
                dvwAttendeesSelected.RowFilter = strFilterSelected
                If blnSearchLDAPGroups Then
                    If dvwAttendeesSelected.Count > 0 Then
                        For Each drvAttendee As DataRowView In dvwAttendeesSelected
                            dvwAttendeesAvailable.RowFilter = "LDAPID = '" & drvAttendee("LDAPID").ToString.Replace("'", "''") & "'"
                            If dvwAttendeesAvailable.Count > 0 Then
                                dvwAttendeesAvailable.Item(0).Item("Selected") = 1
                            End If
                        Next
                    End If
                Else
                    If dvwAttendeesSelected.Count > 0 Then
                        For Each drvAttendee As DataRowView In dvwAttendeesSelected
                            dvwAttendeesAvailable.RowFilter = "[Email Address] = '" & drvAttendee("Email Address").ToString.Replace("'", "''") & "'"
                            If dvwAttendeesAvailable.Count > 0 Then
                                dvwAttendeesAvailable.Item(0).Item("Selected") = 1
                            End If
                        Next
                    End If
                End If
            End If

            'filter out selected attendees from available attendees dataview
            dvwAttendeesAvailable.RowFilter = strFilterAvailable
            ' With the Outlook source the filter becomes for example "Selected = ... AND
            ' Description LIKE '%smi%'".
            If strOutlookFilter <> String.Empty Then dvwAttendeesAvailable.RowFilter &= " AND " & strOutlookFilter
            dgvAvailable.DataSource = dvwAttendeesAvailable
            dvwAttendeesSelected.RowFilter = strFilterSelected
            dgvSelected.DataSource = dvwAttendeesSelected

            If blnSearchLDAPGroups Then
                ' Headers show the bound row counts, for example "Name (42)".
                dgvAvailable.Columns(0).HeaderText = "Description (" & dgvAvailable.Rows.Count & ")"
                dgvSelected.Columns(0).HeaderText = "Description (" & dgvSelected.Rows.Count & ")"
            Else
                dgvAvailable.Columns(0).HeaderText = "Name (" & dgvAvailable.Rows.Count & ")"
                dgvSelected.Columns(0).HeaderText = "Name (" & dgvSelected.Rows.Count & ")"
            End If

            If Not dgvAvailable.ColumnsSaved Then
                dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            If Not dgvSelected.ColumnsSaved Then
                dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            ' Clearing the selections afterwards raises SelectionChanged, which runs
            ' ButtonControlAttendees again, so the add and remove buttons end up disabled until
            ' the user picks rows.
            ButtonControlAttendees()

            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Moves rows between lists by changing the Selected column rather than moving rows: the
    ''' available row and its copy in dtbAttendeesSelected are both updated, edits are committed,
    ''' and FillList rebinds both grids with their normal filters.
    ''' </summary>
    Private Sub MoveAttendees(ByVal intAction As ListAction)

        Try

            Dim strSelected As String
            Dim drvAttendee As DataRowView
            Dim dtrAttendee As DataRow

            Me.Cursor = Cursors.WaitCursor

            strSelected = String.Empty

            Select Case intAction
                Case ListAction.ActionSelect
                    ' The second cell of each highlighted row is the key compared with LDAPID or
                    ' Email Address. Two rows "a@x" and "b@x" build "'a@x','b@x',", Mid drops the
                    ' last comma, and the filter becomes "[Email Address] In ('a@x','b@x')".
                    For Each dgrAvailable As DataGridViewRow In dgvAvailable.SelectedRows
                        strSelected &= "'" & dgrAvailable.Cells(1).Value.Replace("'", "''") & "',"
                    Next
                    ' Exit Try skips the commit and refresh when nothing is highlighted; Finally
                    ' still restores the cursor.
                    If strSelected = String.Empty Then Exit Try
                    strSelected = Mid(strSelected, 1, strSelected.Length - 1)
                    If blnSearchLDAPGroups Then
                        strSelected = "LDAPID In (" & strSelected & ")"
                    Else
                        strSelected = "[Email Address] In (" & strSelected & ")"
                    End If
                    dvwAttendeesAvailable.RowFilter = strSelected
                    For Each drvAttendee In dvwAttendeesAvailable
                        If blnSearchLDAPGroups Then
                            dvwAttendeesSelected.RowFilter = "LDAPID = '" & drvAttendee("LDAPID").ToString.Replace("'", "''") & "'"
                        Else
                            dvwAttendeesSelected.RowFilter = "[Email Address] = '" & drvAttendee("Email Address").ToString.Replace("'", "''") & "'"
                        End If
                        ' No row with this key in the selected table yet, so a copy is added with
                        ' Selected set to the selected value; an existing row, left over from an
                        ' earlier unselect, is flipped back instead of duplicated.
                        If dvwAttendeesSelected.Count = 0 Then
                            dtrAttendee = dtbAttendeesSelected.NewRow
                            For Each dtcAttendee As DataColumn In dtbAttendeesSelected.Columns
                                If dtcAttendee.ColumnName = "Selected" Then
                                    dtrAttendee.Item(dtcAttendee.ColumnName) = ListType.ListTypeSelected
                                Else
                                    dtrAttendee.Item(dtcAttendee.ColumnName) = drvAttendee.Row.Item(dtcAttendee.ColumnName)
                                End If
                            Next
                            dtbAttendeesSelected.Rows.Add(dtrAttendee)
                        Else
                            For Each cvwAttendee As DataRowView In dvwAttendeesSelected
                                cvwAttendee("Selected") = ListType.ListTypeSelected
                            Next
                        End If
                        ' The available row is edited too, so after the refresh it is filtered out
                        ' of the available grid.
                        drvAttendee.BeginEdit()
                        drvAttendee("Selected") = ListType.ListTypeSelected
                    Next
                Case ListAction.ActionUnSelectAll
                    ' Every currently selected row is marked available, and any row with the same
                    ' key in the current available view is marked available so it reappears there.
                    For Each drvAttendee In dvwAttendeesSelected
                        drvAttendee.BeginEdit()
                        drvAttendee("Selected") = ListType.ListTypeAvailable

                        If blnSearchLDAPGroups Then
                            dvwAttendeesAvailable.RowFilter = "LDAPID = '" & drvAttendee("LDAPID").ToString.Replace("'", "''") & "'"
                        Else
                            dvwAttendeesAvailable.RowFilter = "[Email Address] = '" & drvAttendee("Email Address").ToString.Replace("'", "''") & "'"
                        End If
                        If dvwAttendeesAvailable.Count > 0 Then
                            For Each drvAttendeeAvailable As DataRowView In dvwAttendeesAvailable
                                drvAttendeeAvailable.BeginEdit()
                                drvAttendeeAvailable("Selected") = ListType.ListTypeAvailable
                            Next
                        End If
                    Next
                ' Same as selecting but in reverse: the key list comes from the selected grid's
                ' highlighted rows and filters the selected view to them.
                Case ListAction.ActionUnSelect
                    For Each dgrAvailable As DataGridViewRow In dgvSelected.SelectedRows
                        strSelected &= "'" & dgrAvailable.Cells(1).Value.Replace("'", "''") & "',"
                    Next
                    If strSelected = String.Empty Then Exit Try
                    strSelected = Mid(strSelected, 1, strSelected.Length - 1)
                    If blnSearchLDAPGroups Then
                        strSelected = "LDAPID In (" & strSelected & ")"
                    Else
                        strSelected = "[Email Address] In (" & strSelected & ")"
                    End If
                    dvwAttendeesSelected.RowFilter = strSelected
                    For Each drvAttendee In dvwAttendeesSelected
                        drvAttendee.BeginEdit()
                        drvAttendee("Selected") = ListType.ListTypeAvailable

                        If blnSearchLDAPGroups Then
                            dvwAttendeesAvailable.RowFilter = "LDAPID = '" & drvAttendee("LDAPID").ToString.Replace("'", "''") & "'"
                        Else
                            dvwAttendeesAvailable.RowFilter = "[Email Address] = '" & drvAttendee("Email Address").ToString.Replace("'", "''") & "'"
                        End If
                        If dvwAttendeesAvailable.Count > 0 Then
                            For Each drvAttendeeAvailable As DataRowView In dvwAttendeesAvailable
                                drvAttendeeAvailable.BeginEdit()
                                drvAttendeeAvailable("Selected") = ListType.ListTypeAvailable
                            Next
                        End If
                    Next
            End Select

            ' AcceptChanges commits the edits opened with BeginEdit in both tables before FillList
            ' reapplies the filters.
            dvwAttendeesAvailable.Table.AcceptChanges()
            dvwAttendeesSelected.Table.AcceptChanges()

            FillList()


        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Add and Remove need highlighted rows in their grid; Remove All only needs the selected grid
    ''' to have rows.
    ''' </summary>
    Private Sub ButtonControlAttendees()

        Try
            btnAddSelected.Enabled = dgvAvailable.SelectedRows.Count > 0
            btnRemoveSelected.Enabled = dgvSelected.SelectedRows.Count > 0
            btnRemoveAll.Enabled = dgvSelected.Rows.Count > 0
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
