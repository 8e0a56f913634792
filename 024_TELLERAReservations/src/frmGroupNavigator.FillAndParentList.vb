' Builds and drives the group navigator screen: a tree with the group and its child categories,
' and a DevExpress grid listing the rows of the selected category. FillForm runs first to label
' controls with configurable terminology, apply permissions, build the tree and choose the
' starting node. SelectNode reacts to a chosen node by showing the panels and buttons for that
' node type and, for any node other than the group itself, calling SetParentList to rebind the
' grid. Data views are cached in form fields and reloaded by SetParentDataViews only when their
' updated flag is set or they are still Nothing. RefreshList sets the flag for the current node
' and then runs that same reload-then-rebind sequence.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.BaseObjects.Functions
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Controls.Functions
Imports TELLERA.Common.Controls.Variables
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Reports
Imports DevExpress
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class frmGroupNavigator
    Inherits GenericForm
    ''' <summary>
    ''' List type whose grid layout SetParentList saves before the grid is rebuilt. While it still
    ''' holds the enum default, the comparison with Nothing skips the save.
    ''' </summary>
    Private intPreviousListTypeTab As GroupBrowseListType

#Region " Private Methods "

    ''' <summary>
    ''' One-time setup of the form. Labels and menu permissions come first, then the tree is built,
    ''' and the selection is made last so the controls it reads are already configured.
    ''' </summary>
    Private Sub FillForm()

        Try

            SetLabels()

            ' The Tools button shows ctxTools, which holds the create-contact and create-web-user
            ' menu items enabled just below.
            btnTools.ContextMenu = Me.ctxTools

            mnuCreateContactFromGroup.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup)
            ' Creating a web user from the group needs a non-zero web user limit, the
            ' edit-web-users right and a group that is not canceled. The contact variant on the
            ' next line does not check the group status.
            mnuCreateWebUserFromGroup.Enabled = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers]) AndAlso objGroup.GroupStatusID <> GroupStatusEnum.Canceled
            mnuCreateWebUserFromContact.Enabled = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers])

            ' Email needs email turned on globally and at least one way to send: Outlook, Lotus
            ' Notes or a non-empty SMTP server.
            btnGroupEmail.Enabled = TELLERASettings.UseEmail AndAlso
                                    (TELLERAUser.UseOutlook OrElse TELLERAUser.UseLotusNotes OrElse
                                    TELLERAUser.SMTPServer <> String.Empty) AndAlso Not Modal 'Enable email buttons based on user email preference when the form is not modal
            btnContactEmail.Enabled = TELLERASettings.UseEmail AndAlso
                                    (TELLERAUser.UseOutlook OrElse TELLERAUser.UseLotusNotes OrElse
                                    TELLERAUser.SMTPServer <> String.Empty) AndAlso Not Modal 'Enable email buttons based on user email preference when the form is not modal

            ' The saved preference is applied before the handler is attached on the next lines, so
            ' this initial assignment does not run chkShowOldReservations_CheckedChanged.
            chkShowOldReservations.Checked = TELLERAUser.GroupBrowseShowOldReservations

            btnSetDefault.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup)

            ' From here on, the user toggling old reservations reaches the handler.
            AddHandler chkShowOldReservations.CheckedChanged, AddressOf chkShowOldReservations_CheckedChanged

            'Make sure that the splDetails Collapsed Panel is rendered before adding the navigator nodes
            splDetails.Panel2Collapsed = True

            'Build the tree nodes
            blnGroupUpdated = True
            ' blnGroupUpdated was raised just before, so SelectNode calls UpdateGroupInformation
            ' the first time the root node is handled. The root node builds its own child category
            ' nodes, which the InitialNode loop below searches.
            Dim rootNode As New Controls.GroupNode()
            treNavigator.Nodes.Add(rootNode)
            rootNode.BuildChildNodes()
            rootNode.Expand()

            'select the group node and set some controls to invisible
            treNavigator.SelectedNode = rootNode

            'Change the selected node to one specified by the InitialNode parameter
            If InitialNode = GroupNavigatorDefaultSelection.None Then
                'Bypass initial node set to the user setting
                InitialNode = TELLERAUser.GroupNavigatorDefaultSelection
            End If
            ' InitialNode is only still None here when both the caller and the user setting ask
            ' for no special node, in which case the root node stays selected.
            If InitialNode <> GroupNavigatorDefaultSelection.None Then
                Dim n As GroupNavigatorNode
                ' Only the direct children of the root are checked. Each case matches one node
                ' class, so the selection lands on the child of that type, for example the
                ' GroupReservationNode when InitialNode is Reservation.
                For Each n In rootNode.Nodes
                    Select Case InitialNode
                        Case GroupNavigatorDefaultSelection.Contact
                            If TypeOf n Is GroupContactNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.Reminder
                            If TypeOf n Is GroupReminderNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.Comment
                            If TypeOf n Is GroupCommentNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.Attachment
                            If TypeOf n Is GroupAttachmentNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.UserDefinedField
                            If TypeOf n Is GroupUserDefinedFieldNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.Reservation
                            If TypeOf n Is GroupReservationNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.Calculation
                            If TypeOf n Is GroupCalculationNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.BillingReference
                            If TypeOf n Is GroupBillingReferenceNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.PONumber
                            If TypeOf n Is GroupPONumberNode Then treNavigator.SelectedNode = n
                        Case GroupNavigatorDefaultSelection.WebUser
                            If TypeOf n Is GroupWebUserNode Then treNavigator.SelectedNode = n

                    End Select
                Next
            End If


        Catch ex As Exception
            ' Setup errors go to the shared handler instead of stopping the form from opening.
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds captions from the terminology configured in TELLERASettings. For example, a singular
    ''' group title of "Tour" gives "Tour:", "Tour Type:" and "Create Contact From Another Tour".
    ''' </summary>
    Private Sub SetLabels()

        Try
            lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
            lblGroupType.Text = TELLERASettings.GroupTitleSingular & " Type:"
            lblPaymentType.Text = TELLERASettings.PaymentTypeTitleSingular & ":"

            lblSalesperson.Text = TELLERASettings.SalespersonTitle & ":"
            lblEventCoordinator.Text = TELLERASettings.EventCoordinatorTitle & ":"
            lblSalesCategory.Text = TELLERASettings.SalesCategoryTitleSingular & ":"
            lblBillingReference.Text = TELLERASettings.BillingReferenceTitleSingular & ":"
            lblPONumber.Text = TELLERASettings.PONumberTitle & ":"
            lblExternalReference.Text = TELLERASettings.ExternalReferenceTitle & ":"

            mnuCreateContactFromGroup.Text = "Create Contact From Another " & TELLERASettings.GroupTitleSingular
            mnuCreateWebUserFromGroup.Text = "Create Everyday User From " & TELLERASettings.GroupTitleSingular

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Forces a reload of the list behind the currently selected node and then rebinds the grid.
    ''' </summary>
    Private Sub RefreshList()

        Try

            ' Only the flag for the current node type is raised, so SetParentDataViews reloads
            ' just that list. When the group node itself is selected, no flag is set and only
            ' lists that are still Nothing get loaded.
            If TypeOf treSelectedNode Is GroupContactNode Then
                blnContactsUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupReminderNode Then
                blnRemindersUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupCommentNode Then
                blnCommentsUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupAttachmentNode Then
                blnAttachmentsUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupUserDefinedFieldNode Then
                blnUDFsUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupReservationNode Then
                blnReservationsUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupBillingReferenceNode Then
                blnBillingReferencesUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupPONumberNode Then
                blnPONumbersUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupCalculationNode Then
                blnCalculationsUpdated = True
            ElseIf TypeOf treSelectedNode Is GroupWebUserNode Then
                blnWebUsersUpdated = True
            End If

            ' The order matters: the data views must be reloaded before SetParentList binds the
            ' grid to them.
            SetParentDataViews()
            SetParentList()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the layout for the node the user picked: which filter checkboxes, panels, menu items
    ''' and buttons show. For non-group nodes it then fills the grid.
    ''' </summary>
    Private Sub SelectNode()

        Try

            ' Each node starts with inactive rows hidden. The checkbox is only changed when
            ' needed, so an unchecked box is not set again.
            If chkShowInactive.Checked Then chkShowInactive.Checked = False

            ' treSelectedNode is the shared field that RefreshList and SetParentList branch on, so
            ' it must be set before either runs.
            treSelectedNode = treNavigator.SelectedNode

            ' Loads any list still missing or flagged as updated before the node-specific layout
            ' below uses objGroup or the views.
            SetParentDataViews()

            ' Everything optional is hidden first, and each node branch below turns on only what
            ' it needs.
            pnlParentFilter.Visible = False
            chkShowOldReservations.Visible = False
            chkShowInactive.Visible = False

            pnlGroupControls.Visible = False
            pnlContactControls.Visible = False
            pnlAttachmentControls.Visible = False
            pnlReservationControls.Visible = False

            mnuCreateWebUserFromContact.Visible = False
            mnuCreateContactFromGroup.Visible = False

            ' New, Edit and Delete all start on the same security right, and several node branches
            ' below then narrow them further.
            btnParentNew.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup)
            btnParentEdit.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup)
            btnParentDelete.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup)
            btnTools.Enabled = False

            ' Stacks the buttons from btnParentNew down with a 2-pixel gap. For example, with New
            ' at Top 10 and every height 23, Edit sits at 35, Delete at 60 and Tools at 85.
            btnParentEdit.Top = btnParentNew.Top + btnParentNew.Height + 2
            btnParentDelete.Top = btnParentEdit.Top + btnParentEdit.Height + 2
            btnTools.Top = btnParentDelete.Top + btnParentDelete.Height + 2

            btnParentNew.Visible = True
            btnParentDelete.Visible = True
            btnParentEdit.Visible = True
            btnTools.Visible = True

            mnuCreateWebUserFromGroup.Visible = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers])

            ' The group node has no New button, so the remaining buttons each move up one slot.
            If TypeOf treSelectedNode Is Controls.GroupNode Then
                pnlGroup.Visible = True
                btnParentNew.Enabled = False
                btnParentNew.Visible = False
                ' The assignments run bottom-up so each one reads the old Top of the button above
                ' before that is overwritten. Using the earlier example, Tools moves from 85 to
                ' 60, Delete from 60 to 35 and Edit from 35 to 10.
                btnTools.Top = btnParentDelete.Top
                btnParentDelete.Top = btnParentEdit.Top
                btnParentEdit.Top = btnParentNew.Top
                btnTools.Enabled = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers])
                ' The group detail panel is recomputed only when something flagged the group as
                ' changed. The flag is cleared at the end of this method.
                If blnGroupUpdated Then UpdateGroupInformation(treSelectedNode)
                pnlGroupControls.Visible = True
            Else
                pnlGroup.Visible = False
                If TypeOf treSelectedNode Is Controls.GroupContactNode Then
                    chkShowInactive.Visible = True
                    pnlParentFilter.Visible = True
                    pnlContactControls.Visible = True
                    mnuCreateWebUserFromContact.Visible = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers])
                    mnuCreateContactFromGroup.Visible = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup)
                    ' Tools is usable if either of its two contact menu items could be: create
                    ' contact from another group, or create web user with a non-zero limit.
                    btnTools.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CreateContactFromAnotherGroup) OrElse (TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[DefineEditWebUsers]))
                ElseIf TypeOf treSelectedNode Is Controls.GroupAttachmentNode Then
                    pnlAttachmentControls.Visible = True
                    btnTools.Visible = False
                ElseIf TypeOf treSelectedNode Is Controls.GroupReminderNode OrElse
                    TypeOf treSelectedNode Is Controls.GroupCommentNode OrElse
                    TypeOf treSelectedNode Is Controls.GroupUserDefinedFieldNode Then
                    btnTools.Visible = False
                ElseIf TypeOf treSelectedNode Is Controls.GroupCalculationNode OrElse
                    TypeOf treSelectedNode Is Controls.GroupWebUserNode Then
                    btnParentNew.Enabled = False
                    btnParentDelete.Enabled = False
                    btnParentNew.Visible = False
                    btnParentDelete.Visible = False
                    btnTools.Visible = False
                    ' With New and Delete hidden, Edit moves up into New's slot so it stays at the
                    ' top of the column.
                    btnParentEdit.Top = btnParentNew.Top
                ElseIf TypeOf treSelectedNode Is Controls.GroupBillingReferenceNode OrElse
                    TypeOf treSelectedNode Is Controls.GroupPONumberNode Then
                    chkShowInactive.Visible = True
                    pnlParentFilter.Visible = True
                    btnTools.Visible = False
                ElseIf TypeOf treSelectedNode Is Controls.GroupReservationNode Then
                    chkShowOldReservations.Visible = True
                    ' The inactive checkbox is hidden for reservations, so the old-reservations
                    ' checkbox takes its position.
                    chkShowOldReservations.Left = chkShowInactive.Left
                    pnlParentFilter.Visible = True
                    pnlReservationControls.Visible = True
                    ' New reservations need a non-modal form, a group that is active and not
                    ' canceled, and the booking right.
                    btnParentNew.Enabled = Not Me.Modal AndAlso objGroup.GroupStatusID <> GroupStatusEnum.Canceled AndAlso objGroup.Active AndAlso TELLERAUser.SecurityAccess(SecurityProcess.CreateBookingForEverydayUsers)
                    btnOpenReservation.Enabled = Not Me.Modal AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[OpenNavigator])
                    btnParentEdit.Enabled = False
                    btnParentDelete.Enabled = False
                    btnParentEdit.Visible = False
                    btnParentDelete.Visible = False
                    btnTools.Visible = False
                End If
                ' Only non-group nodes list rows in the grid. The group node shows pnlGroup
                ' instead.
                SetParentList()
            End If

            ' Clearing the flag here means later visits to the group node reuse the group
            ' information already shown.
            blnGroupUpdated = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds gvParentList to the list for treSelectedNode and applies per-list settings: visible
    ''' column count, multi-select, date columns and format, and caption overrides. Saved layouts
    ''' are written and restored around the rebind, and column grouping is kept when the same list
    ''' is shown again.
    ''' </summary>
    Private Sub SetParentList()

        Try

            ' If no branch below matches, dvw stays Nothing and the grid is bound to nothing.
            Dim dvw As System.Data.DataView = Nothing
            Dim intColumnsVisible As Integer
            Dim intListType As GroupBrowseListType
            Dim blnMultiSelect As Boolean

            Dim settings As New DXGridSettings

            ' Each branch picks a data view, a list type used as the key for saved layouts, and
            ' the display settings. The DateColumns entries are column positions, for example 4
            ' and 5 for reservations.
            If TypeOf treSelectedNode Is Controls.GroupContactNode Then
                dvw = dvwContacts
                intColumnsVisible = 6
                intListType = GroupBrowseListType.Contacts
                settings.Captions.Add(New DXGridCaption("Description", "Contact"))
            ElseIf TypeOf treSelectedNode Is Controls.GroupReminderNode Then
                dvw = dvwReminders
                intListType = GroupBrowseListType.Reminders
                intColumnsVisible = 4
                blnMultiSelect = True
                settings.DateColumns.Add(0)
                settings.DateColumns.Add(1)
                settings.DateFormat = TELLERAUser.FormatDateShortPlusDay
            ElseIf TypeOf treSelectedNode Is Controls.GroupCommentNode Then
                dvw = dvwComments
                intListType = GroupBrowseListType.Comments
                intColumnsVisible = 4
                blnMultiSelect = True
                settings.DateColumns.Add(3)
                settings.DateFormat = TELLERAUser.FormatDateTimeShort
            ElseIf TypeOf treSelectedNode Is Controls.GroupAttachmentNode Then
                dvw = dvwAttachments
                intListType = GroupBrowseListType.Attachments
                intColumnsVisible = 4
                blnMultiSelect = True
                settings.Captions.Add(New DXGridCaption("Description", "Attachment"))
            ElseIf TypeOf treSelectedNode Is Controls.GroupUserDefinedFieldNode Then
                dvw = dvwUDFs
                intListType = GroupBrowseListType.UserDefinedFields
                intColumnsVisible = 3
                blnMultiSelect = True
            ElseIf TypeOf treSelectedNode Is Controls.GroupCalculationNode Then
                'Filter for only selected calculations for each group
                dvw = New System.Data.DataView(objGroup.Calculations.Table)
                ' A new view over the calculations table is made so the Selected = 1 filter does
                ' not touch the group's own view. The group's sort order is copied onto it.
                dvw.RowFilter = "Selected = 1"
                dvw.Sort = objGroup.Calculations.Sort
                intListType = GroupBrowseListType.Calculations
                intColumnsVisible = 1
                blnMultiSelect = True
                settings.Captions.Add(New DXGridCaption("Description", "Calculation"))
            ElseIf TypeOf treSelectedNode Is Controls.GroupWebUserNode Then
                'Filter for only selected webusers for each group
                dvw = New System.Data.DataView(objGroup.WebUsers.Table)
                dvw.RowFilter = "Selected = 1"
                dvw.Sort = objGroup.WebUsers.Sort
                intListType = GroupBrowseListType.WebUsers
                intColumnsVisible = 1
            ElseIf TypeOf treSelectedNode Is Controls.GroupReservationNode Then
                dvw = dvwReservations
                intListType = GroupBrowseListType.Reservations
                intColumnsVisible = 6
                blnMultiSelect = True
                settings.DateColumns.Add(4)
                settings.DateColumns.Add(5)
                settings.DateFormat = TELLERAUser.FormatDateShort
            ElseIf TypeOf treSelectedNode Is Controls.GroupBillingReferenceNode Then
                'Filter inactive billing references
                If Not chkShowInactive.Checked Then
                    ' This filter is set directly on the group's own view, which is then bound to
                    ' the grid.
                    objGroup.BillingReferences.RowFilter = "Active = 1"
                End If
                intListType = GroupBrowseListType.BillingReferences
                dvw = objGroup.BillingReferences
                intColumnsVisible = 3
                settings.Captions.Add(New DXGridCaption("BillingReference", TELLERASettings.BillingReferenceTitleSingular))
            ElseIf TypeOf treSelectedNode Is Controls.GroupPONumberNode Then
                'Filter inactive po numbers
                If Not chkShowInactive.Checked Then
                    objGroup.PONumbers.RowFilter = "Active = 1"
                End If
                intListType = GroupBrowseListType.PONumbers
                dvw = objGroup.PONumbers
                intColumnsVisible = 3
                settings.Captions.Add(New DXGridCaption("PONumber", TELLERASettings.PONumberTitle))
            End If

            ' The settings are gathered from whichever branch ran. The multi-select flag keeps its
            ' default of False for contacts, web users, billing references and PO numbers.
            settings.ColumnsVisible = intColumnsVisible
            settings.MultiSelect = blnMultiSelect
            settings.GroupBrowseListType = intListType

            ' Columns.Clear below drops any grouping. When the same list is shown again, the
            ' handles of the grouped columns are recorded so the grouping can be reapplied after
            ' the rebind.
            Dim colsGrouped As New List(Of Integer)
            If intListType = intPreviousListType Then
                'restore group by between user actions
                If gvParentList.GroupedColumns.Count > 0 Then
                    For i As Integer = 0 To gvParentList.GroupedColumns.Count - 1
                        colsGrouped.Add(gvParentList.GroupedColumns(i).ColumnHandle)
                    Next
                End If
            End If

            ' Updated after the comparison above, so the next call compares against the list bound
            ' in this call.
            intPreviousListType = intListType

            ' The handler is detached while columns are cleared and rebuilt, so programmatic
            ' changes to column position or width do not reach it. Both events share the same
            ' handler.
            RemoveHandler gvParentList.ColumnPositionChanged, AddressOf gvParentList_ColumnPositionChanged
            RemoveHandler gvParentList.ColumnWidthChanged, AddressOf gvParentList_ColumnPositionChanged

            ' The current layout is persisted under the previous tab's list type only when
            ' blnSaveGridView was set, and the flag is then cleared so the same layout is not
            ' saved twice.
            If intPreviousListTypeTab <> Nothing AndAlso blnSaveGridView Then
                Variables.TELLERAGridSettings.Save(Me, gvParentList, String.Empty, intPreviousListTypeTab, 0)
            End If

            blnSaveGridView = False

            ' Clearing columns and summaries first, then setting DataSource to Nothing before the
            ' new view, forces the grid to regenerate its columns from the new view.
            gvParentList.Columns.Clear()
            gvParentList.GroupSummary.Clear()
            grdParentList.DataSource = Nothing
            grdParentList.DataSource = dvw

            ' Sorting is turned off for user-defined fields only. Every other list can be sorted.
            If TypeOf treSelectedNode Is Controls.GroupUserDefinedFieldNode Then
                DisableSort(gvParentList)
            Else
                EnableSort(gvParentList)
            End If

            ' Column 0 shows a count footer, for example "12 Records" for twelve rows. This
            ' assumes the bound view produced at least one column.
            gvParentList.Columns(0).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")

            SetGridView(gvParentList, settings)

            ' The layout saved for this list type is applied after SetGridView, so the user's
            ' saved layout takes precedence over the defaults just set.
            Variables.TELLERAGridSettings.SetGrid(Me, gvParentList, String.Empty, intListType, 0)

            ' The handler is attached again only once the layout is final, so only changes the
            ' user makes afterwards reach it.
            AddHandler gvParentList.ColumnPositionChanged, AddressOf gvParentList_ColumnPositionChanged
            AddHandler gvParentList.ColumnWidthChanged, AddressOf gvParentList_ColumnPositionChanged

            'can only group after all columns have been added to the gridview
            For Each col As Integer In colsGrouped
                ' Handles recorded before the rebind are used as indexes into the regenerated
                ' columns. This must run after the columns exist.
                gvParentList.Columns(col).Group()
            Next

            ' Restored groups are expanded so the user sees the rows again instead of collapsed
            ' headers.
            If colsGrouped.Count > 0 Then
                gvParentList.ExpandAllGroups()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads each cached list when its updated flag is set or when it has never been loaded. The
    ''' flags are cleared only after every reload succeeds, so a failure leaves them set and the
    ''' next call tries again.
    ''' </summary>
    Private Sub SetParentDataViews()

        Try

            ' Contacts are queried with the current show-inactive state, so changing that checkbox
            ' takes effect only when this list is reloaded.
            If blnContactsUpdated OrElse dvwContacts Is Nothing Then
                dvwContacts = List.Contacts(objGroup.ID, False, False, True, chkShowInactive.Checked)
            End If

            If blnRemindersUpdated OrElse dvwReminders Is Nothing Then
                dvwReminders = LocalList.Reminders(ParentType.Group, objGroup.ID)
            End If

            If blnCommentsUpdated OrElse dvwComments Is Nothing Then
                dvwComments = LocalList.Comments(ParentType.Group, objGroup.ID)
            End If

            If blnAttachmentsUpdated OrElse dvwAttachments Is Nothing Then
                dvwAttachments = LocalList.Attachments(ParentType.Group, objGroup.ID)
            End If

            If blnUDFsUpdated OrElse dvwUDFs Is Nothing Then
                dvwUDFs = LocalList.UserDefinedFields(ParentType.Group, objGroup.ID)
            End If

            If blnReservationsUpdated OrElse dvwReservations Is Nothing Then
                dvwReservations = GetReservations()
            End If

            ' Billing references, PO numbers, calculations and web users are read from objGroup
            ' itself, so the whole group is loaded again by its ID and replaces objGroup.
            If blnBillingReferencesUpdated OrElse
                blnPONumbersUpdated OrElse
                blnCalculationsUpdated OrElse
                blnWebUsersUpdated Then
                ' The ID is copied before objGroup is replaced, because the new Group instance
                ' does not have it until Load runs.
                Dim lngGroupID As Integer = objGroup.ID
                objGroup = New Group
                objGroup.Load(lngGroupID)
            End If

            ' Any reload can change a category's row count, so the root node refreshes the counts
            ' shown in the tree.
            If blnContactsUpdated OrElse
                blnRemindersUpdated OrElse
                blnCommentsUpdated OrElse
                blnAttachmentsUpdated OrElse
                blnUDFsUpdated OrElse
                blnReservationsUpdated OrElse
                blnBillingReferencesUpdated OrElse
                blnPONumbersUpdated OrElse
                blnCalculationsUpdated OrElse
                blnWebUsersUpdated Then
                CType(treNavigator.Nodes(0), GroupNode).UpdateCounts()
            End If

            ' Clearing all the flags makes the next call reuse the cached views unless something
            ' raises a flag again.
            blnContactsUpdated = False
            blnRemindersUpdated = False
            blnCommentsUpdated = False
            blnAttachmentsUpdated = False
            blnUDFsUpdated = False
            blnReservationsUpdated = False
            blnBillingReferencesUpdated = False
            blnPONumbersUpdated = False
            blnCalculationsUpdated = False
            blnWebUsersUpdated = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the group's reservations through the tellera_RES_Group_Reservations stored
    ''' procedure. On failure it returns Nothing, which leaves dvwReservations empty so the next
    ''' SetParentDataViews call retrieves it again.
    ''' </summary>
    Private Function GetReservations() As System.Data.DataView

        Try

            Dim dac As New DataAccessComponent
            Dim params As SqlParameterCollection

            params = dac.ParameterCollection
            params.Add("@GroupID", SqlDbType.Int).Value = objGroup.ID

            ' The only parameter is the group ID.
            Dim dvw As DataView = dac.Retrieve("tellera_RES_Group_Reservations", params)

            'filter the future reservations only if chkShowOldReservations not checked
            If Not chkShowOldReservations.Checked Then
                ' When old reservations are hidden, only reservations whose last booking is later
                ' than the current UTC time are kept. The time is concatenated into the filter
                ' text as a string.
                dvw.RowFilter = "LastBookingGMT > '" & Date.UtcNow & "'"
            End If

            ' The data access component is released once the view has been retrieved, and the
            ' returned view is still used afterwards.
            dac.Dispose()
            params = Nothing

            Return dvw

        Catch ex As Exception
            ErrorHandler(ex)
            ' Callers get Nothing instead of an exception after the error has been reported.
            Return Nothing
        End Try

    End Function

#End Region

End Class
