' Browse form for notification rules: it lists rules filtered by the active and inactive check
' boxes, opens a wizard for new, edited or copied rules, and prints a report of them. New, edit
' and copy each put a NotificationRule into the inherited TELLERAObject field and then call
' OpenNotificationRule. That method may set LockNewBookingRules, shows the wizard, and on OK
' refreshes the grid and the current user's dashboard flags. Print builds a plain-text summary for
' each rule from its trigger and source rows before passing the views to the report.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Partial Public Class frmNotificationRuleBrowse

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Delegates to CopyNotificationRule, which does its own selection check, wait cursor and error
    ''' handling.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        CopyNotificationRule()
    End Sub

    ''' <summary>
    ''' After the base setup, this fixes the object type, project and list type used by the
    ''' inherited browse logic. When the Config license key is missing it also hides Copy and sets
    ''' the grid's ColumnsVisible to 3.
    ''' </summary>
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New NotificationRule
        Project = BrowseProject.Config
        ListType = "Rules"

        'check for configuration key
        If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Config) Then
            ' Without the Config key copying is not offered, and OpenNotificationRule applies its
            ' booking-rule lock in the same case.
            btnCopy.Visible = False

            'adjust column visibility
            dgvBrowse.ColumnsVisible = 3

        End If
    End Sub


    ''' <summary>
    ''' Both check states are passed through unchanged, so the list method decides what an
    ''' all-unchecked combination returns.
    ''' </summary>
    Protected Overrides Function GetListData() As DataView
        GetListData = List.NotificationRules(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub DeleteItems()
        ' Passes the ordinal of the ID column to the base overload, which is told in this way
        ' which grid column holds the rule IDs.
        Me.DeleteItems(dgvBrowse.Columns("ID").Index)
    End Sub

    ''' <summary>
    ''' Loads the report definition and fetches an eight-table dataset using the same
    ''' active/inactive filter as the grid. It writes a Summary text into each definition row, then
    ''' binds the definitions to the report and four other views to its subreport properties. Any
    ''' exception goes to ErrorHandler, and Finally restores the cursor in every case.
    ''' </summary>
    Protected Overrides Sub Print()
        Try
            Me.Cursor = Cursors.WaitCursor

            Report = GetReport("Configuration", ReportName)

            ' The table order is fixed: 0 definitions, 1 triggers, 2 sources, 3 users, 4 available
            ' addresses, 5 statuses, 6 rooms, 7 addresses. The index assignments below depend on
            ' it.
            Dim dsReport As DataSet = ReportData.NotificationRules(chkActive.Checked, chkInactive.Checked)

            'get the data out for the report
            Dim dvDefinitions As New DataView
            Dim dvEmailAddresses As New DataView
            Dim dvSources As New DataView
            Dim dvUsers As New DataView
            Dim dvEmailAddressesAvailable As New DataView
            Dim dvStatuses As New DataView
            Dim dvRooms As New DataView
            Dim dvTriggers As New DataView


            dvDefinitions.Table = dsReport.Tables(0)
            dvDefinitions.Sort = "Description"
            dvTriggers.Table = dsReport.Tables(1)
            ' Sorting by rule then type makes each per-rule filtered view yield triggers in
            ' TriggerType order, which fixes the order of phrases in the summary.
            dvTriggers.Sort = "NotificationRuleID, TriggerType"
            ' Sources are left unsorted because only their count, and for a single row its value,
            ' are used.
            dvSources.Table = dsReport.Tables(2)

            dvUsers.Table = dsReport.Tables(3)
            dvUsers.Sort = "Description"
            dvEmailAddressesAvailable.Table = dsReport.Tables(4)
            dvEmailAddressesAvailable.Sort = "Description"
            dvStatuses.Table = dsReport.Tables(5)
            dvStatuses.Sort = "Description"
            dvRooms.Table = dsReport.Tables(6)
            dvRooms.Sort = "Building, Description"
            dvEmailAddresses.Table = dsReport.Tables(7)
            dvEmailAddresses.Sort = "Description"

            Dim strTriggers As String
            Dim strSummary As String
            For Each dr As DataRowView In dvDefinitions
                ' Both filters are reset for every definition row, so the inner loops and the
                ' source count see only that rule's rows; the ID is concatenated straight into the
                ' filter expression.
                dvTriggers.RowFilter = "NotificationRuleID = " & dr("ID")
                dvSources.RowFilter = "NotificationRuleID = " & dr("ID")

                ' Both strings are cleared for each rule so no text from the previous rule carries
                ' over.
                strSummary = String.Empty
                strTriggers = String.Empty

                ' Types not listed here leave strSummary empty, so such a rule's Summary holds
                ' only the source phrase.
                Select Case CType(dr("NotificationType"), NotificationType)

                    ' The first matching trigger is assigned and later ones are appended after ",
                    ' ". Rows with DateTimeChanges then StatusChanges give "Notify of Changes to
                    ' Date/Time, Status Changes ". Service-order trigger types are ignored in this
                    ' branch.
                    Case NotificationType.NewBooking, NotificationType.BookingChanges

                        strSummary = "Notify of "

                        For Each drTrigger As DataRowView In dvTriggers
                            Select Case CType(drTrigger("TriggerType"), NotificationTriggerType)
                                Case NotificationTriggerType.DateTimeChanges
                                    If strTriggers = String.Empty Then
                                        strTriggers = "Changes to Date/Time"
                                    Else
                                        strTriggers &= ", Changes to Date/Time"
                                    End If
                                Case NotificationTriggerType.ResourceChanges
                                    If strTriggers = String.Empty Then
                                        ' The wording comes from the configurable singular room
                                        ' title; a title of "Room" yields "Room Changes".
                                        strTriggers = TELLERASettings.RoomTitleSingular & " Changes"
                                    Else
                                        strTriggers = strTriggers & ", " & TELLERASettings.RoomTitleSingular & " Changes"
                                    End If
                                Case NotificationTriggerType.StatusChanges
                                    If strTriggers = String.Empty Then
                                        strTriggers = "Status Changes"
                                    Else
                                        strTriggers &= ", Status Changes"
                                    End If
                                Case NotificationTriggerType.NewBooking
                                    If strTriggers = String.Empty Then
                                        strTriggers = "New Bookings"
                                    Else
                                        strTriggers &= ", New Bookings"
                                    End If
                            End Select
                        Next
                        ' With no matching trigger rows this leaves "Notify of " followed by a
                        ' second space.
                        strSummary = strSummary & strTriggers & " "

                    ' Same joining scheme as the booking branch, but only the three service-order
                    ' trigger types are recognised.
                    Case NotificationType.NewServiceOrders

                        strSummary = "Notify of "

                        For Each drTrigger As DataRowView In dvTriggers
                            Select Case CType(drTrigger("TriggerType"), NotificationTriggerType)
                                Case NotificationTriggerType.NewServiceOrder
                                    If strTriggers = String.Empty Then
                                        strTriggers = "New Service Orders"
                                    Else
                                        strTriggers &= ", New Service Orders"
                                    End If
                                Case NotificationTriggerType.ServiceOrderChanges
                                    If strTriggers = String.Empty Then
                                        strTriggers = "Changes to Service Orders"
                                    Else
                                        strTriggers &= ", Changes to Service Orders"
                                    End If
                                Case NotificationTriggerType.ServiceOrderDeletion
                                    If strTriggers = String.Empty Then
                                        strTriggers = "Deletions/Cancellations Of Service Orders"
                                    Else
                                        strTriggers &= ", Deletions/Cancellations Of Service Orders"
                                    End If
                            End Select
                        Next

                        ' Nz turns a null category into an empty string, so a rule with no
                        ' category gets no suffix. A category of "Catering" turns "New Service
                        ' Orders" into "New Service Orders for Catering".
                        If Nz(dr("Category"), String.Empty) <> String.Empty Then
                            strTriggers = strTriggers & " for " & dr("Category")
                        End If
                        strSummary = strSummary & strTriggers & " "

                    ' These types have fixed text with a trailing space, ready for the source
                    ' phrase, and ignore their trigger rows.
                    Case NotificationType.VIPEvent
                        strSummary = "Notify of any VIP Event changes "

                    Case NotificationType.NewUserCreated
                        strSummary = "Notify of New Everyday Users created "
                End Select


                'add the sources
                If dvSources.Count = 1 Then
                    ' With exactly one source row that source is named; a single row holding any
                    ' other value adds nothing.
                    Dim Source As NotificationSource = CType(dvSources.Item(0)("Source"), NotificationSource)

                    Select Case Source
                        Case NotificationSource.TELLERAClient
                            strSummary = strSummary & "from TELLERA Client"
                        Case NotificationSource.VirtualTELLERA
                            strSummary = strSummary & "from Virtual TELLERA"
                    End Select
                Else
                    ' Both zero rows and two or more rows reach this branch, so a rule with no
                    ' source rows is still described as coming from both sources.
                    strSummary = strSummary & "from TELLERA Client and Virtual TELLERA"
                End If

                ' Writing into the definition row puts the text where the report reads it through
                ' ReportDataSource.
                dr("Summary") = strSummary
            Next

            ' Only the definitions view, sorted by Description, feeds the main report; the trigger
            ' and source views are not passed on.
            ReportDataSource = dvDefinitions

            'set datasources for subreports
            CType(Report, rptNotificationRules).Users = dvUsers
            ' Each cast requires GetReport to have returned an rptNotificationRules. Otherwise the
            ' InvalidCastException goes to ErrorHandler and RunReport is never reached.
            CType(Report, rptNotificationRules).EmailAddresses = dvEmailAddressesAvailable
            CType(Report, rptNotificationRules).Statuses = dvStatuses
            CType(Report, rptNotificationRules).Rooms = dvRooms
            CType(Report, rptNotificationRules).EventTypes = dvEmailAddresses

            RunReport()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Returns False at once when no row is selected. Otherwise it loads the selected rule by its
    ''' grid ID into a fresh object and hands it to OpenNotificationRule.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        Try
            If Not ItemSelected() Then Return False

            ' A fresh object is used so no state from a previous new, edit or copy remains on
            ' TELLERAObject before Load.
            TELLERAObject = New NotificationRule

            Dim selectedRow As DataGridViewRow = dgvBrowse.RowSelected
            TELLERAObject.Load(selectedRow.Cells("ID").Value)

            OpenNotificationRule()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function

    ''' <summary>
    ''' Expects TELLERAObject to be prepared already by NewItem, EditItem or CopyNotificationRule.
    ''' Lock handling applies only without the Config key, and new rules (ID 0) have just been
    ''' switched to NewServiceOrders.
    ''' </summary>
    Private Sub OpenNotificationRule()
        Try
            Me.Cursor = Cursors.WaitCursor

            'if virtual tellera config key not set then lock new booking rules when another one already exists
            If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Config) Then
                'make sure the rule selected is not a new booking change/ new booking rule
                Dim dv As DataView = List.NotificationRules(True, True)

                'if it's a new rule then reset the notification type to be new service orders
                If DirectCast(TELLERAObject, NotificationRule).ID = 0 Then DirectCast(TELLERAObject, NotificationRule).NotificationType = NotificationType.NewServiceOrders

                ' Scans all rules, active and inactive, and stops at the first BookingChanges or
                ' NewBooking rule. For a new rule any such rule counts; otherwise only one whose
                ' ID differs from the selected row's. Editing rule 5 while rule 8 is a NewBooking
                ' rule sets the lock; editing rule 8 with no other booking rules does not.
                For Each dr As DataRowView In dv
                    If (DirectCast(TELLERAObject, NotificationRule).ID = 0 OrElse dgvBrowse.RowSelected.Cells("ID").Value <> dr("ID")) AndAlso (dr("NotificationType") = NotificationType.BookingChanges OrElse dr("NotificationType") = NotificationType.NewBooking) Then
                        DirectCast(TELLERAObject, NotificationRule).LockNewBookingRules = True
                        Exit For
                    End If
                Next
            End If

            ' The wizard receives the same object, so the ID read after OK is whatever the wizard
            ' left on TELLERAObject. That ID is captured before FillList and then used to reselect
            ' the row in the refreshed grid.
            Dim frmWizard As New frmNotificationRuleWizard(TELLERAObject)

            If frmWizard.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim ID As Integer = TELLERAObject.ID
                FillList()
                dgvBrowse.SelectItem(ID)

                ' A nonzero count converts to True, so any rule for the current user turns on both
                ' flags and zero turns both off. The cast that follows requires the MDI parent to
                ' be a BaseForm.
                If List.NotificationRules(TELLERAUser.ID).Count Then
                    TELLERAUser.NotificationRulesExist = True
                    TELLERAUser.DashboardCheckEnabled = True

                Else
                    TELLERAUser.NotificationRulesExist = False
                    TELLERAUser.DashboardCheckEnabled = False
                End If

                CType(MdiParent, BaseForm).SetDashboardIndicator()
            End If

            ' Runs after Cancel as well as OK, but it is skipped when an exception is thrown
            ' earlier in the Try.
            frmWizard.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a blank rule and follows the same wizard path as editing and copying.
    ''' </summary>
    Protected Overrides Sub NewItem()
        Try

            TELLERAObject = New NotificationRule

            OpenNotificationRule()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub EnableButtons()
        MyBase.EnableButtons()

        ' Enabled whenever the grid has rows, regardless of selection; CopyNotificationRule checks
        ' selection itself.
        btnCopy.Enabled = dgvBrowse.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Loads the selected rule and builds a new one from the properties assigned below, with "Copy
    ''' of " prefixed to the description, so "Weekly" becomes "Copy of Weekly". It sets the Copy
    ''' flag and then opens the wizard. No ID is assigned from the original.
    ''' </summary>
    Private Sub CopyNotificationRule()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Exit Sub inside the Try still runs Finally, so the wait cursor is restored.
            If Not ItemSelected() Then Exit Sub

            Dim originalNotificationRule As New NotificationRule

            Dim selectedRow As DataGridViewRow = dgvBrowse.RowSelected
            originalNotificationRule.Load(selectedRow.Cells("ID").Value)

            'create the new notification rule 
            TELLERAObject = New NotificationRule

            DirectCast(TELLERAObject, NotificationRule).Description = "Copy of " & originalNotificationRule.Description
            DirectCast(TELLERAObject, NotificationRule).NotificationType = originalNotificationRule.NotificationType
            DirectCast(TELLERAObject, NotificationRule).CategoryID = originalNotificationRule.CategoryID
            DirectCast(TELLERAObject, NotificationRule).DaySensitivity = originalNotificationRule.DaySensitivity
            DirectCast(TELLERAObject, NotificationRule).EmailSubjectLine = originalNotificationRule.EmailSubjectLine
            DirectCast(TELLERAObject, NotificationRule).EmailFrom = originalNotificationRule.EmailFrom
            DirectCast(TELLERAObject, NotificationRule).UDFParentType = originalNotificationRule.UDFParentType
            DirectCast(TELLERAObject, NotificationRule).UDFID = originalNotificationRule.UDFID
            DirectCast(TELLERAObject, NotificationRule).UDFValue = originalNotificationRule.UDFValue
            DirectCast(TELLERAObject, NotificationRule).EmailFormat = originalNotificationRule.EmailFormat
            DirectCast(TELLERAObject, NotificationRule).SetupTypeID = originalNotificationRule.SetupTypeID
            DirectCast(TELLERAObject, NotificationRule).EventCoordinatorEmail = originalNotificationRule.EventCoordinatorEmail
            DirectCast(TELLERAObject, NotificationRule).EventCoordinatorDashboard = originalNotificationRule.EventCoordinatorDashboard
            DirectCast(TELLERAObject, NotificationRule).WebUserEmail = originalNotificationRule.WebUserEmail
            DirectCast(TELLERAObject, NotificationRule).FirstContactEmail = originalNotificationRule.FirstContactEmail
            DirectCast(TELLERAObject, NotificationRule).GroupContactEmail = originalNotificationRule.GroupContactEmail
            DirectCast(TELLERAObject, NotificationRule).SensitivityType = originalNotificationRule.SensitivityType
            DirectCast(TELLERAObject, NotificationRule).BookingStartTime = originalNotificationRule.BookingStartTime
            DirectCast(TELLERAObject, NotificationRule).GroupPolicy = originalNotificationRule.GroupPolicy
            DirectCast(TELLERAObject, NotificationRule).CategoryGroupID = originalNotificationRule.CategoryGroupID
            DirectCast(TELLERAObject, NotificationRule).Rooms = originalNotificationRule.Rooms

            ' After Rooms is assigned, each row's OriginalValue on the new rule's Rooms view is
            ' set to 0; the collections assigned below get no such step.
            For Each dr As DataRowView In DirectCast(TELLERAObject, NotificationRule).Rooms
                dr("OriginalValue") = 0
            Next

            DirectCast(TELLERAObject, NotificationRule).Users = originalNotificationRule.Users
            DirectCast(TELLERAObject, NotificationRule).Statuses = originalNotificationRule.Statuses
            DirectCast(TELLERAObject, NotificationRule).Triggers = originalNotificationRule.Triggers
            DirectCast(TELLERAObject, NotificationRule).EmailAddresses = originalNotificationRule.EmailAddresses
            DirectCast(TELLERAObject, NotificationRule).Sources = originalNotificationRule.Sources
            DirectCast(TELLERAObject, NotificationRule).EventTypes = originalNotificationRule.EventTypes
            DirectCast(TELLERAObject, NotificationRule).States = originalNotificationRule.States
            DirectCast(TELLERAObject, NotificationRule).Resources = originalNotificationRule.Resources
            ' Set after all values are in place and before the wizard opens.
            DirectCast(TELLERAObject, NotificationRule).Copy = True

            OpenNotificationRule()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' The IsNot Nothing check skips positioning while btnCopy has not been created; otherwise
        ' Copy is placed at the same left edge as New.
        If btnCopy IsNot Nothing Then btnCopy.Left = btnNew.Left
    End Sub
End Class
