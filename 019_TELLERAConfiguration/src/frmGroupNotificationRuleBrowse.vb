Imports TELLERA.Common.Globals

Public Class frmGroupNotificationRuleBrowse

#Region " Class Data "

    ''' <summary>
    ''' This is set only through the write-only RuleMode property. SetObjects, NewItem, GetListData
    ''' and Print read it. Any value other than GroupRuleMode takes the no-show branches.
    ''' </summary>
    Private intRuleMode As TELLERA.Common.Constants.GroupNotificationRuleMode

#End Region

#Region " Form Routines "

    '**************************************************
    'frmGroupNotificationRuleBrowse.New
    '
    '
    'Modification history:
    '
    ' Date      Reason
    '  2/18/06  Created
    '**************************************************
    Public Sub New()

        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Support Routines "

    '**************************************************
    'frmGroupNotificationRuleBrowse.RuleMode
    '
    '
    'Description:  
    '
    'Parameters: 
    '   Arguments:
    '   Type & Purpose:
    '
    'Modification history:
    '
    ' Date      Reason
    '  2/18/06  Created
    '**************************************************
    Public WriteOnly Property RuleMode() As TELLERA.Common.Constants.GroupNotificationRuleMode
        Set(ByVal Value As TELLERA.Common.Constants.GroupNotificationRuleMode)
            ' There is no getter. The caller sets the mode before the list, the title and the
            ' report are built from it.
            intRuleMode = Value
        End Set
    End Property

    '*************************************************
    'frmGroupNotificationRuleBrowse.btnCopy_Click
    '
    '
    'Description:  It creates a copy of a selected GroupNotificationRule.
    'It is basically the same routine as editing an exiting 
    'item except you don’t load the GroupNotificationRule object
    'with a return via the item’s ID and then save. This 
    'would overwrite the originally selected GroupNotificationRule
    '
    'Parameters: 
    '   Arguments:
    '   Type & Purpose:
    '
    'Modification history:
    '
    ' Date      Reason
    ' 2/18/06	Created
    '*************************************************

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy.Click

        CopyGroupNotificationRule()

    End Sub

    '*************************************************
    'frmGroupNotificationRuleBrowse.btnConfirmation_Click
    '
    '
    'Description:  Sets the selected rule as the group booking
    'confirmation.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 2/20/06	Created
    '**************************************************
    Private Sub btnConfirmation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConfirmation.Click

        Dim r As DataGridViewRow

        Try

            'User must select an item.
            If dgvBrowse.RowSelected Is Nothing Then
                ' Throwing here sends the message through the Catch below to ErrorHandler, the
                ' same path as any other failure.
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' The row's "ID" and "Description" cells are read by name and passed to the MDI
            ' parent's SetConfirmation. If the form is not hosted in a BaseForm, the cast or call
            ' fails, and ErrorHandler reports it.
            r = dgvBrowse.RowSelected

            'Set the group booking confirmation for this notification rule.
            CType(Me.MdiParent, TELLERA.Common.BaseObjects.BaseForm).SetConfirmation(CInt(r.Cells("ID").Value), TELLERA.Common.Constants.ParentType.GroupNotificationRule, CStr(r.Cells("Description").Value))

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    '*************************************************
    'frmGroupNotificationRuleBrowse.SetObjects
    '
    '
    'Description:  For Browse forms, each report type object,
    'eg. Selected, User, etc, must be loaded for the browse
    'report. See report for which properties are used.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 2/18/06	Created
    '**************************************************
    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        ' NewItem, EditItem and the copy routine each replace this with a fresh rule before
        ' opening an edit form.
        Me.TELLERAObject = New GroupNotificationRule

        'Used For Browse and Edit Forms Dialog Only
        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.None

        'Title needed for the browse form.
        If Me.intRuleMode = TELLERA.Common.Constants.GroupNotificationRuleMode.GroupRuleMode Then

            ' The title uses the site's terms. If GroupTitleSingular is "Team", it reads "Team
            ' Notification Rules". In no-show mode, with BuildingTitlePlural set to "Buildings",
            ' it reads "No Show Notification Rules (Buildings)".
            Me.ListType = CStr(Variables.TELLERASettings.GroupTitleSingular & " Notification Rules")

        Else

            Me.ListType = ("No Show Notification Rules" & " " & "(" & Variables.TELLERASettings.BuildingTitlePlural & ")")

        End If

    End Sub

    '*************************************************
    'frmGroupNotificationRuleBrowse.NewItem
    '
    '
    'Description:  Opens a new, blank EditForm.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 2/18/06	Created
    '**************************************************
    Protected Overrides Sub NewItem()

        Me.TELLERAObject = New GroupNotificationRule

        ' A rule added from the no-show list is given the no-show mode, and a rule added from the
        ' group list the group mode.
        CType(Me.TELLERAObject, GroupNotificationRule).RuleMode = Me.intRuleMode

        'Pass the GroupNotificationRule object to the frmGroupNotificationRuleEdit form.
        'We use objGroupNotificationRule object in this form because it's the same type of object
        'as in frmGroupNotificationRuleEdit and the edit form will not accept a double in
        'the constructor.
        Me.OpenItem(New frmGroupNotificationRuleEdit(CType(Me.TELLERAObject, GroupNotificationRule)))

    End Sub

    '*************************************************
    'frmGroupNotificationRuleBrowse.EditItem
    '
    '
    'Description:  Calls base class EditItem which loads 
    'selected item and sets Me.Id property. Here, an instance of
    'the EditItem form is created and loaded.
    '
    'Parameters: None
    '
    'Return value: True or False
    '
    'Modification history:
    '
    ' Date      Reason
    ' 2/18/06	Created
    '**************************************************
    Protected Overrides Function EditItem() As Boolean

        ' The base call gets a new, empty rule to work on. The edit form opens only when the base
        ' call returns True.
        Me.TELLERAObject = New GroupNotificationRule

        If MyBase.EditItem Then
            Me.OpenItem(New frmGroupNotificationRuleEdit(CType(Me.TELLERAObject, GroupNotificationRule)))
            Return True
        End If

        Return False

    End Function

    '*************************************************
    'frmGroupNotificationRuleBrowse.GetListData
    '
    '
    'Description:  Retrieves details about each item to be 
    'used in populating the BrowseForm's list. They are returned in a 
    'DataView.
    '
    'Parameters: None
    '
    'Return value: DataView object
    '
    'Modification history:
    '
    ' Date      Reason
    '2/18/06	Created
    '**************************************************
    Protected Overrides Function GetListData() As DataView

        ' The mode limits the list to group or no-show rules. The two check boxes choose whether
        ' active and inactive rules are included.
        Return TELLERA.Common.List.GroupNotificationRules(Me.intRuleMode, Me.chkActive.Checked, Me.chkInactive.Checked)

    End Function

    '*************************************************
    'frmGroupNotificationRuleBrowse.EnableButtons
    '
    '
    'Description:  Enable/Disable control buttons.  Properties of the 
    'currently selected item should control this.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 02/18/06	Created
    ' 02/02/07  Disable New button if licensing limit is exceeded
    '           Enable Copy button only if the license key is present
    '**************************************************
    Protected Overrides Sub EnableButtons()

        MyBase.EnableButtons()

        'Disable the New button if the license limit is exceeded and
        'the Copy button if the license key is missing or the list is empty,
        'but do it only if the dgvBrowse control and the btnCopy control  
        'have already been created.
        If Me.btnCopy IsNot Nothing AndAlso Me.dgvBrowse IsNot Nothing Then

            ' Whatever MyBase.EnableButtons chose for btnNew and btnCopy is overwritten here on
            ' every call.
            Me.btnNew.Enabled = Not Functions.GroupNotificationRuleLimitExceeded()

            Me.btnCopy.Enabled = (Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.GroupNotifRuleBkngs) AndAlso Me.dgvBrowse.Rows.Count > 0)

        End If

    End Sub

    '*************************************************
    'frmGroupNotificationRuleBrowse.Print
    '
    '
    'Description:  Prepares report data, creates an instance of the Report 
    'and calls the Report's RunReport() method. 
    'The report called is either rptGroupNotificationRules or rptNoShowNotificationRules.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 02/18/06	Created
    '**************************************************
    Protected Overrides Sub Print()

        Dim objReportDS As DataSet
        Dim dvRules As New DataView
        Dim dvRooms As New DataView
        Dim dvStatuses As New DataView
        Dim dvEventTypes As New DataView
        Dim dvGroupTypes As New DataView

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Create a report of the class type that we need
            Me.Report = Functions.GetReport("Configuration", Me.ReportName)

            'Get the list of Group Notification Rules to show in the report. Make the call to retrieve a DataSet containing
            'the five sets of data for which we need to provide lists to show as part of the report.
            objReportDS = TELLERA.Common.ReportData.GroupNotificationRules(intRuleMode, chkActive.Checked, chkInactive.Checked)

            ' Sort the information within each of the five tables and put it into the appropriate place for the report to use.
            dvRules.Table = objReportDS.Tables(0)
            dvRules.Sort = "Description"

            ' Tables are read by position: 0 rules, 1 rooms, 2 statuses, 3 event types, 4 group
            ' types. The data call must return them in that order. Rooms are sorted by building
            ' first, so rooms in the same building appear together.
            dvRooms.Table = objReportDS.Tables(1)
            dvRooms.Sort = ("Building, Description")

            dvStatuses.Table = objReportDS.Tables(2)
            dvStatuses.Sort = "Description"

            dvEventTypes.Table = objReportDS.Tables(3)
            dvEventTypes.Sort = "Description"

            dvGroupTypes.Table = objReportDS.Tables(4)
            dvGroupTypes.Sort = "Description"


            'Fill in the DataSource for the report.
            Me.ReportDataSource = dvRules

            ' The report cast must match the type that GetReport returned for ReportName in this
            ' mode. A mismatch throws InvalidCastException, which ErrorHandler reports, and the
            ' report does not run.
            If (Me.intRuleMode = TELLERA.Common.Constants.GroupNotificationRuleMode.GroupRuleMode) Then
                'Set the remaining report datasources to show the Group Notification Rules
                'that were retrieved and filled in above.
                CType(Me.Report, rptGroupNotificationRules).Rooms = dvRooms
                CType(Me.Report, rptGroupNotificationRules).Statuses = dvStatuses
                CType(Me.Report, rptGroupNotificationRules).EventTypes = dvEventTypes
                CType(Me.Report, rptGroupNotificationRules).GroupTypes = dvGroupTypes
            Else
                'Set the remaining report datasources to show the No Show Notification Rules
                'that were retrieved and filled in above.
                CType(Me.Report, rptNoShowNotificationRules).Rooms = dvRooms
                CType(Me.Report, rptNoShowNotificationRules).Statuses = dvStatuses
                CType(Me.Report, rptNoShowNotificationRules).EventTypes = dvEventTypes
                CType(Me.Report, rptNoShowNotificationRules).GroupTypes = dvGroupTypes
            End If

            ' The report runs only after all five data views are attached.
            Me.RunReport()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        Finally

            ' The cursor is restored whether the report ran or failed.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    '*************************************************
    'frmGroupNotificationRuleBrowse.CopyGroupNotificationRule
    '
    '
    'Description: Sets the existing object to a new object.       
    'It also assigns the appropriate values to the properties
    'of the new object, making them the same as the existing
    'object. It sets the CopyID property of the new object to ID
    'of existing object. For Browse forms, Copy() never is called
    'within the object’s Copy routine. Instead, CopyID is set to
    'the object.ID.
    'Since there is no Copy in the stored procedure, X is not set
    'Creates an instance of the GroupNotificationRule EditForm and 
    'calls OpenItem().
    'Rooom property of GroupNotificationRule has to be filled in
    'manually (i.e. you do a loop and copy each item from the existing 
    'to a new one.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 2/18/06 	Created
    '***************************************************
    Private Sub CopyGroupNotificationRule()

        Dim objGroupNotificationRule As GroupNotificationRule
        Dim r As DataGridViewRow

        Try

            ' The wait cursor is set before the selection check. Exit Sub inside Try still runs
            ' Finally, so the cursor is restored even when nothing is selected.
            Me.Cursor = Cursors.WaitCursor

            'Check whether an item is selected.
            If Not Me.ItemSelected() Then Exit Sub

            'We need the base ojbect in order to set the CopyID property to the object's ID
            objGroupNotificationRule = New GroupNotificationRule()

            'Get the item selected from the list
            r = Me.dgvBrowse.RowSelected

            'Get the selected object.
            objGroupNotificationRule.Load(r.Cells(Me.dgvBrowse.ColumnsVisible).Value)

            'Create the instance of the copied object.  Since we clicked the Copy button
            'and not the New button, we are modifying an already existing object
            Me.TELLERAObject = New GroupNotificationRule()

            'Set the values for the new object from the existing object
            CType(Me.TELLERAObject, GroupNotificationRule).Description = "Copy of " & objGroupNotificationRule.Description
            ' Fields are copied one by one. A property added to GroupNotificationRule reaches
            ' copies only if it is added to this list. The description gets a prefix, so "Weekly"
            ' becomes "Copy of Weekly".
            CType(Me.TELLERAObject, GroupNotificationRule).HeaderID = objGroupNotificationRule.HeaderID
            CType(Me.TELLERAObject, GroupNotificationRule).FooterID = objGroupNotificationRule.FooterID
            CType(Me.TELLERAObject, GroupNotificationRule).DaySensitivity = objGroupNotificationRule.DaySensitivity
            CType(Me.TELLERAObject, GroupNotificationRule).ExecutionTime = objGroupNotificationRule.ExecutionTime
            CType(Me.TELLERAObject, GroupNotificationRule).EmailGroup = objGroupNotificationRule.EmailGroup
            CType(Me.TELLERAObject, GroupNotificationRule).EmailContact = objGroupNotificationRule.EmailContact
            CType(Me.TELLERAObject, GroupNotificationRule).EmailAltContact = objGroupNotificationRule.EmailAltContact
            CType(Me.TELLERAObject, GroupNotificationRule).EmailWebUser = objGroupNotificationRule.EmailWebUser
            CType(Me.TELLERAObject, GroupNotificationRule).EmailSubjectLine = objGroupNotificationRule.EmailSubjectLine
            CType(Me.TELLERAObject, GroupNotificationRule).Frequency = objGroupNotificationRule.Frequency
            CType(Me.TELLERAObject, GroupNotificationRule).SendConfirmation = objGroupNotificationRule.SendConfirmation
            CType(Me.TELLERAObject, GroupNotificationRule).ConfirmationEmailFormat = objGroupNotificationRule.ConfirmationEmailFormat
            CType(Me.TELLERAObject, GroupNotificationRule).UseLastBookingDate = objGroupNotificationRule.UseLastBookingDate
            CType(Me.TELLERAObject, GroupNotificationRule).DaySensitivity = objGroupNotificationRule.DaySensitivity
            CType(Me.TELLERAObject, GroupNotificationRule).DayOfWeekSend = objGroupNotificationRule.DayOfWeekSend
            CType(Me.TELLERAObject, GroupNotificationRule).DayOfWeekStart = objGroupNotificationRule.DayOfWeekStart
            CType(Me.TELLERAObject, GroupNotificationRule).DaysPriorToMonthEnd = objGroupNotificationRule.DaysPriorToMonthEnd
            CType(Me.TELLERAObject, GroupNotificationRule).IncludeVirtualLink = objGroupNotificationRule.IncludeVirtualLink
            ' The mode comes from the source rule, not from this form's intRuleMode.
            CType(Me.TELLERAObject, GroupNotificationRule).RuleMode = objGroupNotificationRule.RuleMode
            CType(Me.TELLERAObject, GroupNotificationRule).NoShowEmail = objGroupNotificationRule.NoShowEmail
            CType(Me.TELLERAObject, GroupNotificationRule).NoShowChangeStatus = objGroupNotificationRule.NoShowChangeStatus
            CType(Me.TELLERAObject, GroupNotificationRule).NoShowNewStatusID = objGroupNotificationRule.NoShowNewStatusID
            CType(Me.TELLERAObject, GroupNotificationRule).NoShowGracePeriod = objGroupNotificationRule.NoShowGracePeriod
            CType(Me.TELLERAObject, GroupNotificationRule).TimeZoneID = objGroupNotificationRule.TimeZoneID
            CType(Me.TELLERAObject, GroupNotificationRule).IncludeCancelLink = objGroupNotificationRule.IncludeCancelLink
            CType(Me.TELLERAObject, GroupNotificationRule).IncludeReconfirmLink = objGroupNotificationRule.IncludeReconfirmLink
            CType(Me.TELLERAObject, GroupNotificationRule).ReconfirmStatusID = objGroupNotificationRule.ReconfirmStatusID
            CType(Me.TELLERAObject, GroupNotificationRule).EmailFrom = objGroupNotificationRule.EmailFrom
            ' After the assignment, every room row has OriginalValue 0, whatever value it was
            ' loaded with. Statuses, EventTypes, GroupTypes and Categories get no such reset.
            CType(Me.TELLERAObject, GroupNotificationRule).Rooms = objGroupNotificationRule.Rooms
            For Each drv As DataRowView In CType(Me.TELLERAObject, GroupNotificationRule).Rooms
                drv("OriginalValue") = 0
            Next
            CType(Me.TELLERAObject, GroupNotificationRule).Statuses = objGroupNotificationRule.Statuses
            CType(Me.TELLERAObject, GroupNotificationRule).EventTypes = objGroupNotificationRule.EventTypes
            CType(Me.TELLERAObject, GroupNotificationRule).GroupTypes = objGroupNotificationRule.GroupTypes
            CType(Me.TELLERAObject, GroupNotificationRule).Categories = objGroupNotificationRule.Categories

            ' CopyID keeps the source rule's ID and Copy marks the object. ID itself is never set
            ' on the new rule, so the edit form gets an unsaved rule and the source row is left as
            ' it is.
            CType(Me.TELLERAObject, GroupNotificationRule).CopyID = objGroupNotificationRule.ID
            CType(Me.TELLERAObject, GroupNotificationRule).Copy = True

            'Pass the new object to the Edit form. This is necessary since we will be adding, not editing.
            Me.OpenItem(New frmGroupNotificationRuleEdit(CType(Me.TELLERAObject, GroupNotificationRule)))

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The cursor is reset on every exit path, including an early exit when no row is
            ' selected.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '*****************************************************
    'Framework events
    '*****************************************************

    '*************************************************
    'frmGroupNotificationRuleBrowse.AlignControls
    '
    '
    'Description:  Override to align the custom buttons
	'with the proper edge of the form.
    '
    'Parameters: 
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 12/21/08	Created
    '**************************************************
	Protected Overrides Sub AlignControls()
		MyBase.AlignControls()
		If Not btnCopy Is Nothing Then
			' After the base alignment, both custom buttons take btnNew's left edge, so they line
			' up in the same column as the standard buttons.
			btnCopy.Left = btnNew.Left
			btnConfirmation.Left = btnNew.Left
		End If
	End Sub

#End Region


End Class
