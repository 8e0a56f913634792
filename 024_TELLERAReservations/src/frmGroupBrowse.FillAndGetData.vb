' Loads and shows the searchable group list of frmGroupBrowse. FillForm prepares labels, images,
' lookup combos and the buttons that depend on security rights, then calls FillGroups, either as
' an initial load or for the one group named by intLoadGroupID. FillGroups calls GetGroupData,
' which builds a BrowseFilter of group columns, runs its SQL and stores the rows in the shared
' dvwGroups view. FillGroups then rebuilds gvData's columns on that view, saving and reapplying
' the grid layout for each list type. ResetGroupItems clears the selected-group area before each
' fill, and GetGroupIDs reads the grid's listed rows back out as XML.
Partial Public Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm


    ''' <summary>
    ''' Sets up the whole form once and then runs the first fill. The try block catches every
    ''' failure and passes it to ErrorHandler, and the Finally block puts the wait cursor back even
    ''' when a step throws.
    ''' </summary>
    Private Sub FillForm()
        Try
            Cursor.Current = Cursors.WaitCursor

            SetLabels()

            ' These three images are kept in fields because FillGroups later adds them to the
            ' image collection that draws the "Pic" column.
            imgGroup = Functions.GetImageFromResource("Group")
            imgGroupBad = Functions.GetImageFromResource("GroupBad")
            imgGroupWarning = Functions.GetImageFromResource("GroupWarning")
            opnImport.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            btnGroupTools.ContextMenu = ctxGroupMore
            btnContactMore.ContextMenu = ctxContactMore
            strHelpKeyword = hlpHelpProvider.GetHelpKeyword(Me)
            ' -9999 is the same no-group value that ResetGroupItems writes to intGroupID and
            ' intContactID.
            intGroupID = -9999

            ' Each combo gets its list and then SelectedValue -1, so none starts on a real entry.
            ' This assumes the True arguments add an entry with that value.
            cboGroupType.DataSource = TELLERA.Common.List.GroupTypes(True, True)
            cboGroupType.SelectedValue = -1
            cboSalesperson.DataSource = TELLERA.Common.List.SalesPersons(True)
            cboSalesperson.SelectedValue = -1
            cboEventCoordinator.DataSource = TELLERA.Common.List.EventCoordinators(True)
            cboEventCoordinator.SelectedValue = -1

            Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural
            mnuContactCreateFromGroup.Text = "Create Contact &From " & TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            mnuContactCreateFromGroup.Visible = False

            ' have to put this here because when modal is set during the InitializeForm function, the cursor is set back to default
            btnGroupSelect.Enabled = Modal
            ' Tools is only offered when the form is not modal. The user also needs the DefineEditGroups
            ' right, or the WebAccess right while the web user limit is above zero.
            btnGroupTools.Enabled = (Not Modal AndAlso (TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups]) OrElse ((TELLERA.Common.Globals.Variables.TELLERASettings.WebUserLimit > 0) AndAlso TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.WebAccess))))
            ' The handler is taken off while the pages are cleared, so clearing the tabs does not
            ' run tabGroups_SelectedIndexChanged. ResetGroupItems repeats the same guarded clear.
            RemoveHandler tabGroups.SelectedIndexChanged, AddressOf tabGroups_SelectedIndexChanged
            tabGroups.Controls.Clear()
            AddHandler tabGroups.SelectedIndexChanged, AddressOf tabGroups_SelectedIndexChanged
            ResetGroupItems()

            ' if intLoadGroupID is set, then we were called from contact reservations and we need to open the group and contact associated with that particular reservation
            If intLoadGroupID <> 0 Then
                ' The group's name is placed in txtGroupName only for the length of the FillGroups
                ' call, so that the search finds that group. The box is then emptied again, so the
                ' user does not see the name left as a search term.
                Dim objGroup As New Group
                objGroup.Load(intLoadGroupID)
                txtGroupName.Text = objGroup.GroupName
                FillGroups()
                txtGroupName.Text = String.Empty
                objGroup = Nothing
                ' The ID is set back to 0 so that a later FillForm takes the initial-load branch
                ' and does not reopen this group.
                intLoadGroupID = 0
            Else
                ' An initial load builds the 7-column group list. If AutoFillGroupFields is set,
                ' FillGroups also switches to the results tab.
                FillGroups(True)
            End If

            ' The New and Delete buttons, the three group-item buttons, Contact More and Import
            ' all depend on this same DefineEditGroups right.
            btnGroupNew.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])
            btnGroupDelete.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])
            btnGroupItemNew.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])
            btnGroupItemEdit.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])
            btnGroupItemDelete.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])
            btnContactMore.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])
            btnGroupImport.Enabled = TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.[DefineEditGroups])


            ' The saved splitter position is only used when it is above 0, and it is corrected
            ' against the live control sizes. Any corrected value is written back to the user's
            ' setting, so the same bad position is not applied again next time.
            If TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseSplitterHPosition > 0 Then
                Me.splGroups.SplitPosition = TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseSplitterHPosition
                ' For example, a saved position of 20 with a MinSize of 50 becomes 50.
                If Me.splGroups.SplitPosition < splGroups.MinSize Then
                    Me.splGroups.SplitPosition = splGroups.MinSize
                    TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseSplitterHPosition = Me.splGroups.SplitPosition
                ElseIf Me.splGroups.MinExtra > Me.pnlGroupItems.Height Then
                    Me.splGroups.SplitPosition = pnlGroup.Height - Me.pnlGroupItems.Height
                    TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseSplitterHPosition = Me.splGroups.SplitPosition
                End If
            End If

            SetButtons()
            ' In hoteling wizard mode, the New button becomes a Reservation button and takes the
            ' place of the Select button. The buttons that don't belong in that flow are hidden.
            If blnHotelingWizard Then
                btnGroupNew.Text = "&Reservation"
                btnGroupNew.Top = btnGroupSelect.Top
                mnuNewReservation.Visible = False
                btnGroupDelete.Visible = False
                btnGroupPrint.Visible = False
                btnGroupTools.Visible = False
                btnGroupSelect.Visible = False
                btnExport.Visible = False
                btnGroupImport.Visible = False

                ' Each reservation wizard template becomes one menu item. Its Description is the
                ' caption and its ID goes in Tag, for mnuReservationWizardTemplate_Click to read.
                Dim dvw As DataView = TELLERA.Common.List.ReservationWizardTemplates(False)
                For Each drw As DataRowView In dvw
                    Dim tsmSub As ToolStripMenuItem
                    tsmSub = ctxReservationWizardTemplates.Items.Add(drw("Description"))
                    tsmSub.Tag = drw("ID")
                    AddHandler tsmSub.Click, AddressOf mnuReservationWizardTemplate_Click
                Next

                ' The template menu is only attached when the strip holds more than one item. With
                ' one item or none, the button has no drop-down.
                If ctxReservationWizardTemplates.Items.Count > 1 Then btnGroupNew.ContextMenuStrip = ctxReservationWizardTemplates

            End If

            ' Escape follows the visible tab: on the filter tab it closes the filter, and
            ' otherwise it closes the form.
            If tabGroupsBase.SelectedTab Is tabFilter Then
                Me.CancelButton = btnFilterClose
            Else
                Me.CancelButton = btnClose
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds each caption from the configurable titles in TELLERASettings, so the renamed group,
    ''' salesperson, coordinator and phone terms show on the labels. Two of the labels share
    ''' DefaultPhone1Label.
    ''' </summary>
    Private Sub SetLabels()
        Try
            rdoGroups.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural
            gbGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            lblGroupName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & ":"
            lblExternalReference.Text = TELLERA.Common.Globals.Variables.TELLERASettings.ExternalReferenceTitle & ":"
            lblGroupType.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type:"
            lblGroupPhoneLabel.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DefaultPhone1Label & ":"
            lblSalesperson.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SalespersonTitle & ":"
            lblEventCoordinator.Text = TELLERA.Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle & ":"
            lblContactPhoneLabel.Text = TELLERA.Common.Globals.Variables.TELLERASettings.DefaultPhone1Label & ":"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Builds XML that lists each group ID currently in gvData once. The IDs go in a DataSet named
    ''' "Groups" with a table "Data", and ID is mapped as an attribute. Two rows with IDs 5 and 9
    ''' therefore give &lt;Groups&gt;&lt;Data ID="5" /&gt;&lt;Data ID="9" /&gt;&lt;/Groups&gt;.
    ''' </summary>
    Private Function GetGroupIDs() As String
        Dim dst As New DataSet("Groups")
        dst.Tables.Add("Data")
        dst.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        Dim lst As New List(Of Integer)
        Dim row As DataRow
        ' Walks row handles 0 to RowCount-1 and skips group header rows, so only data rows give
        ' IDs. The result follows the grid's current filter and sort, not dvwGroups.
        For intRowLoop As Integer = 0 To gvData.RowCount - 1
            If (gvData.IsGroupRow(intRowLoop) = False) AndAlso (gvData.IsValidRowHandle(intRowLoop)) Then
                ' lst holds the IDs already written, as integers. A group that shows on several
                ' rows, as it can in a contact search, is only written once.
                If lst.Contains(CInt(gvData.GetRowCellDisplayText(intRowLoop, "ID"))) = False Then
                    row = dst.Tables("Data").NewRow()
                    row("ID") = gvData.GetRowCellDisplayText(intRowLoop, "ID")
                    dst.Tables("Data").Rows.Add(row)
                    lst.Add(CInt(gvData.GetRowCellDisplayText(intRowLoop, "ID")))
                End If
            End If
        Next intRowLoop
        ' GetXml returns the data with no schema. If no data rows are shown, the result holds only
        ' the empty "Groups" element.
        Return dst.GetXml
    End Function


    ''' <summary>
    ''' Clears everything that belongs to the selected group: the item tabs, the items grid, the
    ''' selected IDs and the item buttons. It then collapses the layout so that the group list fills
    ''' the form.
    ''' </summary>
    Private Sub ResetGroupItems()
        Try
            RemoveHandler tabGroups.SelectedIndexChanged, AddressOf tabGroups_SelectedIndexChanged
            tabGroups.Controls.Clear()
            AddHandler tabGroups.SelectedIndexChanged, AddressOf tabGroups_SelectedIndexChanged
            dgvGroupItems.Clear(True)
            ' Both IDs go back to the no-selection value, so nothing is left pointing at the
            ' previous group's details.
            intGroupID = -9999
            intContactID = -9999
            btnGroupItemNew.Visible = False
            btnGroupItemEdit.Visible = False
            btnGroupItemDelete.Visible = False

            ' The collapse only runs when the list is not already at full height. This keeps
            ' intGroupsHeight from being overwritten with the collapsed height when
            ' ResetGroupItems is called twice in a row.
            If pnlGroups.Height <> pnlGroup.Height Then
                intGroupsHeight = pnlGroups.Height
                pnlGroups.Height = pnlGroup.Height
                pnlGroupItems.Visible = False
                splGroups.Visible = False
                pnlGroups.Dock = DockStyle.Fill
                Me.CancelButton = btnClose
                btnClose.Visible = True
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillGroups()
        FillGroups(False)
    End Sub

    Private Sub FillGroups(ByVal blnInitialLoad As Boolean)
        ' Static keeps the list type of the previous fill between calls. The user's column
        ' grouping is only carried over when the new fill uses the same list type.
        Static intLastListType As TELLERA.Common.Constants.GroupBrowseListType
        Try
            Cursor.Current = Cursors.WaitCursor
            ' blnFillingGroups stays True for the whole fill and is cleared in Finally, including
            ' when an error occurs.
            blnFillingGroups = True
            Dim strLastGroupID As String = String.Empty

            ' retrieve this so we can set buttons after data is loaded
            Dim intSearchMethod As TELLERA.Common.Constants.GroupSearchMethod = GetSearchMethod()

            If blnInitialLoad AndAlso TELLERA.Common.Globals.Variables.TELLERASettings.AutoFillGroupFields Then tabGroupsBase.SelectedTab = tabResults
            ' The details of the old selection are cleared before the new data arrives, so they
            ' can't refer to a row that is gone.
            ResetGroupItems()

            Dim objSettings As New TELLERA.Common.BaseObjects.DXGridSettings
            objSettings.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            objSettings.Captions.Add(New TELLERA.Common.BaseObjects.DXGridCaption("Pic", " "))
            Dim intColumnsVisible As Integer
            Dim intGroupBrowseListType As TELLERA.Common.Constants.GroupBrowseListType
            ' The count-only flag stays False here, so dvwGroups gets the full rows.
            GetGroupData(blnInitialLoad)
            ' set default date values
            Functions.SetAuditDateValues(dvwGroups)

            ' An initial load, or a search by group name, reservation number or contract ID, gives
            ' GroupBrowseSpecial with 7 columns. Only a contact name search gives
            ' ContactBrowseSpecial with 8.
            If blnInitialLoad Then
                intGroupBrowseListType = TELLERA.Common.Constants.GroupBrowseListType.GroupBrowseSpecial
                intColumnsVisible = 7
            Else
                ' Any search method not listed here leaves both variables at their default of
                ' zero.
                Select Case intSearchMethod
                    Case TELLERA.Common.Constants.GroupSearchMethod.GroupName
                        intGroupBrowseListType = TELLERA.Common.Constants.GroupBrowseListType.GroupBrowseSpecial
                        intColumnsVisible = 7
                    Case TELLERA.Common.Constants.GroupSearchMethod.ContactName
                        intGroupBrowseListType = TELLERA.Common.Constants.GroupBrowseListType.ContactBrowseSpecial
                        intColumnsVisible = 8
                    Case TELLERA.Common.Constants.GroupSearchMethod.ReservationNumber
                        intGroupBrowseListType = TELLERA.Common.Constants.GroupBrowseListType.GroupBrowseSpecial
                        intColumnsVisible = 7
                    Case TELLERA.Common.Constants.GroupSearchMethod.ContractID
                        intGroupBrowseListType = TELLERA.Common.Constants.GroupBrowseListType.GroupBrowseSpecial
                        intColumnsVisible = 7
                End Select
                tabGroupsBase.SelectedTab = tabResults
            End If
            ' strFilter keeps whatever row filter GetGroupData left on the view.
            strFilter = dvwGroups.RowFilter

            objSettings.ColumnsVisible = intColumnsVisible
            objSettings.GroupBrowseListType = intGroupBrowseListType
            intLastSearchMethod = intSearchMethod

            ' The filter is taken off for a moment, so Count counts every row the query returned.
            ' The old filter is then put back.
            If TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseNumberOfRecords <> 0 Then
                Dim strOldRowFilter As String = dvwGroups.RowFilter
                dvwGroups.RowFilter = String.Empty

                ' If the user's limit is 500 and exactly 500 rows came back, the title reads
                ' "(First 500 Records)". With 480 rows, the title is the plain plural.
                If dvwGroups.Count = TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseNumberOfRecords Then
                    Me.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural & " (First " & CStr(TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseNumberOfRecords) & " Records)"
                Else
                    Me.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural
                End If
                dvwGroups.RowFilter = strOldRowFilter
            Else
                Me.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural
            End If

            Dim lstGroupedColumns As New List(Of Integer)
            ' The column handles of the current grouping are saved before Columns.Clear destroys
            ' them, but only when the list type has not changed.
            If intGroupBrowseListType = intLastListType AndAlso gvData.GroupedColumns.Count > 0 Then
                For intColumnLoop As Integer = 0 To gvData.GroupedColumns.Count - 1
                    lstGroupedColumns.Add(gvData.GroupedColumns(intColumnLoop).ColumnHandle)
                Next
            End If
            intLastListType = intGroupBrowseListType
            ' Both column handlers are taken off while the columns are rebuilt, so the rebuild
            ' itself does not fire them. They are put back once the Pic column is set up.
            RemoveHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
            RemoveHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged
            ' The outgoing layout is saved under the previous list type, and only when
            ' blnSaveGridView is set. The flag is then cleared, so a layout is only saved once for
            ' each change.
            If intPreviousListType <> 0 AndAlso blnSaveGridView Then
                Common.Controls.Variables.TELLERAGridSettings.Save(Me, gvData, String.Empty, intPreviousListType, TELLERA.Common.Constants.CategoryType.None)
            End If
            blnSaveGridView = False
            ' The columns and group summaries are cleared, then the grid is unbound and bound
            ' again to the new dvwGroups, so the columns are rebuilt from that view's schema.
            gvData.Columns.Clear()
            gvData.GroupSummary.Clear()
            grdResults.DataSource = Nothing
            grdResults.DataSource = dvwGroups
            ' The record count footer goes on the column at index 1. This needs at least two
            ' columns to come back from the query.
            gvData.Columns(1).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")
            TELLERA.Common.BaseObjects.Functions.SetGridView(gvData, objSettings)

            ' The layout saved for the new list type is applied, so group and contact lists each
            ' keep their own column layout.
            Common.Controls.Variables.TELLERAGridSettings.SetGrid(Me, gvData, String.Empty, intGroupBrowseListType, TELLERA.Common.Constants.CategoryType.None)

            gvData.BeginUpdate()
            grdResults.RepositoryItems.Clear()
            ' The "Pic" column is drawn as an image combo. Status values 1, 2 and 3 show image 0,
            ' 1 and 2: the Group, GroupBad and GroupWarning images loaded in FillForm.
            Dim cboGroupPicking As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox = TryCast(grdResults.RepositoryItems.Add("ImageComboBoxEdit"), DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox)
            Dim imlPicking As New DevExpress.Utils.ImageCollection
            imlPicking.ImageSize = New System.Drawing.Size(16, 16)
            imlPicking.AddImage(imgGroup)
            imlPicking.AddImage(imgGroupBad)
            imlPicking.AddImage(imgGroupWarning)
            cboGroupPicking.SmallImages = imlPicking
            cboGroupPicking.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Group", 1, 0))
            cboGroupPicking.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GroupBad", 2, 1))
            cboGroupPicking.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("GroupWarning", 3, 2))
            cboGroupPicking.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
            gvData.Columns("Pic").ColumnEdit = cboGroupPicking
            gvData.Columns("Pic").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
            gvData.Columns("Pic").Width = 24
            gvData.EndUpdate()
            AddHandler gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
            AddHandler gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged

            ' The grouping is applied again using the saved column handles. These match the new
            ' columns because the list type is the same.
            For Each intColumnHandle As Integer In lstGroupedColumns
                gvData.Columns(intColumnHandle).Group()
            Next
            If lstGroupedColumns.Count > 0 Then gvData.ExpandAllGroups()

            ' This list type becomes the one whose layout is saved on the next fill.
            intPreviousListType = intGroupBrowseListType


            SetButtons()
            SetFilter()
            mnuPrintImportFormat.Visible = btnGroupImport.Visible
            ' DoEvents lets the rebuilt grid paint before focus goes back to the search box.
            Application.DoEvents()
            txtSearch.Focus()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            blnFillingGroups = False
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' With no arguments this is a full, not count-only, fetch that is not an initial load.
    ''' </summary>
    Private Sub GetGroupData()
        GetGroupData(False)
    End Sub

    Private Sub GetGroupData(ByVal blnInitialLoad As Boolean)
        GetGroupData(blnInitialLoad, False)
    End Sub

    ''' <summary>
    ''' Builds the browse query, runs it and puts the rows in dvwGroups. In count-only mode, it also
    ''' shows the number of matching records in lblCount.
    ''' </summary>
    Private Sub GetGroupData(ByVal blnInitialLoad As Boolean, ByVal blnCountOnly As Boolean)

        ' retrieve this so we can set buttons after data is loaded
        Dim intSearchMethod As TELLERA.Common.Constants.GroupSearchMethod = GetSearchMethod()

        ' Fields are added in the order below. The GroupName field is also taken back out as the
        ' sort key.
        Dim objBrowseFilter As New BrowseFilter(TELLERA.Common.Constants.BrowseMode.[Group])
        objBrowseFilter.CountOnly = blnCountOnly
        ' The user's GroupBrowseNumberOfRecords setting becomes the query's row limit. FillGroups
        ' compares the returned count with the same value.
        objBrowseFilter.TopRecords = TELLERA.Common.Globals.Variables.TELLERAUser.GroupBrowseNumberOfRecords
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupID))
        ' ContactID is only added for a contact name search, so each row there can stand for a
        ' contact as well as a group.
        If intSearchMethod = TELLERA.Common.Constants.GroupSearchMethod.ContactName Then objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.ContactID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupName))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupEndDate))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupStartDate))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupTypeOfGroup))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.AddressTitle))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.CityName))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.Abbreviation))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.ContractID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupDefaultPhone1))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.ExternalReference))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.SalespersonInitials))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.EventCoordinatorInitials))
        ' A contact search brings contact names. A group holds no check-in field, so the other searches
        ' add it unshown and no SQL names it.
        If intSearchMethod = TELLERA.Common.Constants.GroupSearchMethod.ContactName Then
            objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.LastName))
            objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.FirstName))
        Else
            objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.CheckIn), False)
        End If
        ' A group holds no user-defined list fields either: these are added unshown.
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD1_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD2_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD3_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD4_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD5_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD6_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD7_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.UD8_List), False)
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.SourceList))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupMAPName))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupMAPID))
        ' The form reads these columns by their captions: FillGroups ("Pic"), SetButtons, SetGroupItems
        ' and SelectGroup.
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupStatusPIC))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupStatusID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupBrowseActive))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.DefaultContactID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.DefineContact))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.Fax))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupPhoneLabel))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupFaxLabel))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.EmailAddress))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupPONumber))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupBrowseEventCoordID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupBrowseSalesCategoryID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupBrowseSalesRepID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupBrowsePayTypeID))
        objBrowseFilter.AddField(New BrowseFieldGroup(objBrowseFilter, TELLERA.Common.Constants.BrowseFieldType.GroupBrowseVIP))

        ' add the specific order by
        objBrowseFilter.OrderByFields.Add(objBrowseFilter.FindField(TELLERA.Common.Constants.BrowseFieldType.GroupName, False))

        ' set the where clause
        SetBrowseFilter(objBrowseFilter, blnInitialLoad)

        ' then actually execute
        Dim dac As New TELLERA.Common.DataAccessComponent
        ' GetSQL(0) turns the fields, sort order and where clause into one statement. The
        ' component is released straight after the call.
        dvwGroups = dac.Retrieve(objBrowseFilter.GetSQL(0), Nothing)
        dac.Dispose()
        dac = Nothing

        ' A count-only query returns one row with a RecordCount column. For example, 42 shows "42
        ' Contacts" in a contact search, or 42 followed by the plural group title otherwise.
        If blnCountOnly Then
            Dim intCount As Integer = dvwGroups.Item(0).Item("RecordCount")
            If intSearchMethod = TELLERA.Common.Constants.GroupSearchMethod.ContactName Then
                lblCount.Text = intCount.ToString & " Contacts"
            Else
                lblCount.Text = intCount.ToString & " " & TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural
            End If
            lblCount.Visible = True
        End If
    End Sub

End Class
