' Lists web process templates for browsing and editing, filtered by active state and by the mode
' chosen in cboMode, with a text search that narrows the list further. GetListData builds the base
' filter and keeps it in strFilter, and SetFilter then joins the search condition onto that saved
' filter; FillList refreshes the data and then reapplies the search. The New, Edit and Copy
' actions each put a WebTemplate in TELLERAObject and pass it to OpenItem, which shows the edit
' dialog and, on OK, reloads the list and reselects the saved template. The New and Copy buttons
' are disabled once the template count reaches the configured limit, and the Print menu runs one
' of five reports.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports Variables = TELLERA.Common.Globals.Variables

Public Class frmWebTemplateBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Variables"

    Private intEditTop As Integer
    Private intPrintTop As Integer
    Private intConfirmationTop As Integer
    ''' <summary>
    ''' Row filter produced by the last GetListData call, without the search text; SetFilter adds
    ''' the search condition to it so the active and mode conditions are not lost when the search
    ''' box changes.
    ''' </summary>
    Private strFilter As String

#End Region

#Region "Events"

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged

        Try

            If dgvBrowse.RowSelected Is Nothing Then
                ' With no row selected, Delete is enabled whenever the grid has any rows at all.
                btnDelete.Enabled = dgvBrowse.Rows.Count > 0
            Else
                ' Only rows with a positive ID can be deleted; rows with ID 0 or below, such as
                ' the -1 row rejected in btnConfirmation_Click, leave Delete disabled.
                btnDelete.Enabled = dgvBrowse.RowSelected.Cells.Item("ID").Value > 0
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub btnAssign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssign.Click

        AssignWebUsers()

    End Sub

    Private Sub mnuList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuList.Click

        Dim rptList As New rptWebTemplates

        PrintReport(rptList, "List")

    End Sub

    Private Sub mnuBookingRules_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingRules.Click

        Dim rptBookingRules As New rptWebTemplatesBookingRules

        PrintReport(rptBookingRules, "Booking Rules")

    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        CopyWebTemplate()

    End Sub

    Private Sub mnuCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCategories.Click

        Dim rptCategories As New rptWebTemplatesCategories

        PrintReport(rptCategories, "Categories")

    End Sub

    Private Sub mnuDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefaults.Click

        Dim rptDefaults As New rptWebTemplatesDefaults

        PrintReport(rptDefaults, "Defaults")

    End Sub

    Private Sub mnuRooms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRooms.Click

        Dim rptRooms As New rptWebTemplatesRooms

        PrintReport(rptRooms, "Rooms")

    End Sub

    Private Sub btnConfirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmation.Click

        Try

            If dgvBrowse.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            With dgvBrowse.RowSelected

                ' The row with ID -1 is listed in the grid but is not a stored template, so it is
                ' refused before any load is attempted.
                If .Cells.Item("ID").Value = -1 Then Throw New Exception(.Cells.Item("Description").Value & " cannot use Confirmation Settings.", Variables.TELLERAException)

                ' The full template is loaded only to read its Mode. It replaces TELLERAObject.
                TELLERAObject = New WebTemplate
                TELLERAObject.Load(.Cells.Item("ID").Value)

                If CType(TELLERAObject, WebTemplate).Mode = WebTemplateMode.EventRequest Then
                    Throw New Exception("Web Process Template is a Request Mode Template and cannot use Confirmation Settings.", Variables.TELLERAException)
                End If

                ' The cast requires the MDI parent to be a BaseForm; if it is not, the cast throws
                ' and the Catch reports the error through ErrorHandler.
                CType(MdiParent, BaseForm).SetConfirmation(.Cells.Item("ID").Value, ParentType.WebProcessTemplates, .Cells.Item("Description").Value)

            End With

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

        SetFilter()

    End Sub

    ''' <summary>
    ''' The mode condition is applied in GetListData rather than in the view's filter, so a mode
    ''' change must rebuild the list and not just call SetFilter.
    ''' </summary>
    Private Sub cboMode_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboMode.SelectionChangeCommitted, cboMode.SelectedValueValidated

        FillList()

    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        ' Set TELLERAObject & Project flag.
        TELLERAObject = New WebTemplate()

        Project = BrowseProject.Web

        ListType = "Everyday User Process Templates"

        ' The mode list feeds the condition built in GetListData; SetMode acts as the "no mode
        ' restriction" choice because that method adds a TemplateMode condition only for other
        ' values.
        cboMode.DataSource = LocalList.WebTemplateModes(False, True, False)
        cboMode.SelectedValue = WebTemplateMode.SetMode

        ' Search Panel.
        pnlSearch.Visible = True
        ' The grid is moved down to sit just under the now-visible search panel and is made
        ' shorter by the panel's height, so its bottom edge stays where it was.
        dgvBrowse.Top = pnlSearch.Top + pnlSearch.Height
        With dgvBrowse
            .Height = .Height - pnlSearch.Height
        End With

        ' set number of columns.
        dgvBrowse.ColumnsVisible = 3

    End Sub

    Protected Overrides Function GetListData() As DataView

        ' Active/Inactive Filter.
        GetListData = List.WebTemplates(chkActive.Checked, chkInactive.Checked, True)

        ' If no mode is selected, the selection is reset to SetMode so that the comparison below
        ' does not compare against an empty value and the list stays unfiltered by mode.
        If cboMode.CheckValueSelected() = Common.Constants.EMSIDNothing Then cboMode.SelectedValue = WebTemplateMode.SetMode

        ' The mode condition is joined to any filter that List.WebTemplates already set; for
        ' example, with an existing filter F and mode value 2 the result is "(F) AND TemplateMode
        ' = 2", and with no existing filter it is just "TemplateMode = 2".
        If cboMode.SelectedValue <> WebTemplateMode.SetMode Then
            If GetListData.RowFilter = String.Empty Then
                GetListData.RowFilter = "TemplateMode = " & cboMode.SelectedValue
            Else
                GetListData.RowFilter = "(" & GetListData.RowFilter & ") AND TemplateMode = " & cboMode.SelectedValue
            End If
        End If

        ' The combined filter is saved before SetFilter can add the search text to the view.
        strFilter = GetListData.RowFilter

    End Function

    ''' <summary>
    ''' Instead of printing directly, shows the report menu just below the Print button so the user
    ''' can choose which report to run.
    ''' </summary>
    Protected Overrides Sub Print()

        Try

            ' replaces Me.btnPrint.PerformClick() from base class button handler event.
            ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub NewItem()
        MyBase.NewItem()

        ' Set a new object.
        TELLERAObject = New WebTemplate()

        ' A new template goes through the same OpenItem path as an edit, so saving it also
        ' refreshes the list and selects the new row.
        OpenItem(New frmWebTemplateEdit(CType(TELLERAObject, WebTemplate)))

    End Sub

    Protected Overrides Function EditItem() As Boolean

        ' EditItem() called (from BrowseForm.EditItem_Click Event)
        ' does not contain the code to instantiate an object or an edit form.
        ' user access is also not checked.
        ' only the code to add/update the list and grid is implemented.

        Static _inFunction As Boolean

        ' The Static flag is kept between calls, so a second call made while the first one is
        ' still running (for example, from a repeated click while the dialog is open) is ignored
        ' instead of opening a second edit form.
        If Not _inFunction Then
            _inFunction = True

            ' A fresh WebTemplate must be in place before MyBase.EditItem runs its access and
            ' in-use checks, because OpenItem later passes this same object to the edit form.
            TELLERAObject = New WebTemplate()

            ' call EditItem to check for users editing object and user access.
            ' triggers one Login if security flag is set.
            If MyBase.EditItem() Then

                OpenItem(New frmWebTemplateEdit(CType(TELLERAObject, WebTemplate)))

            End If

            _inFunction = False

        End If

    End Function

    Protected Overrides Sub OpenItem(ByVal frm As EditForm)

        Dim intID As Integer

        Try

            ' prepare to open form.
            Me.Cursor = Cursors.WaitCursor

            ' open edit form with new or existing object.
            If frm.ShowDialog(MdiParent) = DialogResult.OK Then
                ' get object ID.
                intID = CType(TELLERAObject, WebTemplate).TemplateID
                ' The ID is read before FillList because the refresh rebuilds the grid; SelectItem
                ' then finds the saved row by that ID, which also works for new and copied
                ' templates once they have been saved.
                FillList()
                dgvBrowse.SelectItem(intID)
            End If

            ' The dialog is disposed after both OK and Cancel; the list is refreshed only on OK.
            frm.Dispose()
            frm = Nothing

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            ' set mouse pointer to normal.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Protected Overrides Sub EnableButtons()

        MyBase.EnableButtons()

        ' The check skips the work while either control is still Nothing, so this override is
        ' harmless if the base class calls it before the controls exist.
        If Not btnCopy Is Nothing AndAlso Not dgvBrowse Is Nothing Then

            ' there are still options for new and edit, just don't let user add more events/bookings now.
            ' leave edit enabled.
            btnNew.Enabled = Not WebTemplateLimitExceeded()

            ' copy tied to new.
            btnCopy.Enabled = btnNew.Enabled

        End If

    End Sub

    ''' <summary>
    ''' Returns True once the number of stored templates reaches the configured limit. A limit of
    ''' 9999 means no limit. The count leaves out rows with TemplateID of 0 or less and rows with
    ''' Mode 1. For example, with a limit of 10 and 10 counted templates it returns True, which
    ''' disables New and Copy. If an exception occurs, ErrorHandler runs and the function returns
    ''' False by default.
    ''' </summary>
    Private Function WebTemplateLimitExceeded() As Boolean

        Dim lngCurrentLimit As Integer

        Try

            ' max limit.
            If Variables.TELLERASettings.WebProcessTemplateLimit = 9999 Then Return False

            ' get current count of templates.
            Dim db As New DataAccessComponent

            ' use data reader.
            With db.ExecuteReader("SELECT COUNT(TemplateID) AS TemplateCount FROM tblWebTemplate WHERE TemplateID > 0 AND Mode <> 1")

                ' If the reader returns no row, the count stays 0, which is under any positive
                ' limit.
                If .Read Then lngCurrentLimit = .Item("TemplateCount")

                .Close()

            End With

            db.Dispose()

            ' return flag.
            Return lngCurrentLimit >= Variables.TELLERASettings.WebProcessTemplateLimit

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Function

    Private Sub AssignWebUsers()

        Dim frm As frmWebTemplateAssignUsers

        Try

            ' instantiate form object.
            frm = New frmWebTemplateAssignUsers()

            frm.ShowDialog(MdiParent)

            frm.Dispose()

            ' Runs after the dialog closes, so the Assign button reflects any assignments just
            ' made.
            CheckWebUserLimit()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub CheckWebUserLimit()

        Try

            ' assigned user limit.
            btnAssign.Enabled = Not WebUserLimitExceeded()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' strType must match one of the five Case labels exactly; an unmatched value leaves
    ''' ReportDataSource as it was and still calls RunReport.
    ''' </summary>
    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)

        Try

            ' set report.
            Report = rpt

            ' Get report.
            Select Case strType
                Case "List"
                    ReportDataSource = ReportData.WebTemplates()
                Case "Booking Rules"
                    ReportDataSource = ReportData.WebTemplatesBookingRules()
                Case "Categories"
                    ReportDataSource = ReportData.WebTemplatesCategories()
                Case "Rooms"
                    ReportDataSource = ReportData.WebTemplatesRooms()
                Case "Defaults"
                    ReportDataSource = ReportData.WebTemplatesDefaults()
            End Select

            RunReport()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            ' The cursor is restored even when the report fails.
            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Builds an unsaved clone of the selected template, with "Copy of" added to the front of its
    ''' description, and opens it in the edit form.
    ''' </summary>
    Private Sub CopyWebTemplate()

        Dim objTemplate As WebTemplate
        Dim row As DataGridViewRow

        Try

            ' check if a template has been selected.
            If Not ItemSelected() Then Exit Sub

            ' Instantiate the template object of the one we are copying from
            objTemplate = New WebTemplate()
            ' The source ID is read from the cell at index ColumnsVisible, the first column after
            ' the visible ones (index 3, as set in SetObjects), not from the "ID" column by name.
            row = dgvBrowse.RowSelected()

            ' load template data from the template object.
            objTemplate.Load(row.Cells.Item(dgvBrowse.ColumnsVisible).Value)

            ' instantiate the new template object.
            TELLERAObject = New WebTemplate()

            ' set the description.
            CType(TELLERAObject, WebTemplate).Description = "Copy of " & objTemplate.Description

            ' Set properties for the clone
            CType(TELLERAObject, WebTemplate).RequestStatusID = objTemplate.RequestStatusID
            CType(TELLERAObject, WebTemplate).ReserveStatusID = objTemplate.ReserveStatusID
            CType(TELLERAObject, WebTemplate).ConflictStatusID = objTemplate.ConflictStatusID
            CType(TELLERAObject, WebTemplate).CancelStatusID = objTemplate.CancelStatusID
            CType(TELLERAObject, WebTemplate).MaxBookings = objTemplate.MaxBookings
            CType(TELLERAObject, WebTemplate).AddWindow = objTemplate.AddWindow
            CType(TELLERAObject, WebTemplate).Mode = objTemplate.Mode
            CType(TELLERAObject, WebTemplate).UseMaxDays = objTemplate.UseMaxDays
            CType(TELLERAObject, WebTemplate).MaxDays = objTemplate.MaxDays
            CType(TELLERAObject, WebTemplate).MaxDate = objTemplate.MaxDate
            CType(TELLERAObject, WebTemplate).UseMinDays = objTemplate.UseMinDays
            CType(TELLERAObject, WebTemplate).MinDate = objTemplate.MinDate

            ' cancel/cut off
            CType(TELLERAObject, WebTemplate).CancelUseCutOff = objTemplate.CancelUseCutOff
            CType(TELLERAObject, WebTemplate).CancelCutOffTime = objTemplate.CancelCutOffTime
            CType(TELLERAObject, WebTemplate).CancelCutOffHours = objTemplate.CancelCutOffHours
            CType(TELLERAObject, WebTemplate).CancelCutOffDays = objTemplate.CancelCutOffDays
            ' min booking
            CType(TELLERAObject, WebTemplate).MinUseCutOff = objTemplate.MinUseCutOff
            CType(TELLERAObject, WebTemplate).MinCutOffTime = objTemplate.MinCutOffTime
            CType(TELLERAObject, WebTemplate).MinCutOffHours = objTemplate.MinCutOffHours
            CType(TELLERAObject, WebTemplate).MinCutOffDays = objTemplate.MinCutOffDays

            ' added 7/20
            CType(TELLERAObject, WebTemplate).MaxBookingsPerDate = objTemplate.MaxBookingsPerDate
            CType(TELLERAObject, WebTemplate).MaxBookingsPerDateRange = objTemplate.MaxBookingsPerDateRange

            CType(TELLERAObject, WebTemplate).AllowInvitations = objTemplate.AllowInvitations
            CType(TELLERAObject, WebTemplate).EventName = objTemplate.EventName
            CType(TELLERAObject, WebTemplate).EventTypeID = objTemplate.EventTypeID
            CType(TELLERAObject, WebTemplate).StartTime = objTemplate.StartTime
            CType(TELLERAObject, WebTemplate).EndTime = objTemplate.EndTime
            CType(TELLERAObject, WebTemplate).BuildingID = objTemplate.BuildingID
            CType(TELLERAObject, WebTemplate).TimeZoneID = objTemplate.TimeZoneID
            CType(TELLERAObject, WebTemplate).MenuID = objTemplate.MenuID
            CType(TELLERAObject, WebTemplate).MenuText = objTemplate.MenuText
            CType(TELLERAObject, WebTemplate).MenuSequence = objTemplate.MenuSequence
            CType(TELLERAObject, WebTemplate).Categories = objTemplate.Categories
            CType(TELLERAObject, WebTemplate).Rooms = objTemplate.Rooms
            ' Sets OriginalValue to 0 on each room row the clone now holds, so the clone does not
            ' keep the values carried over from the source template.
            For Each dr As DataRowView In CType(TELLERAObject, WebTemplate).Rooms
                dr("OriginalValue") = 0
            Next
            CType(TELLERAObject, WebTemplate).Parameters = objTemplate.Parameters
            CType(TELLERAObject, WebTemplate).Translations = objTemplate.Translations
            CType(TELLERAObject, WebTemplate).WebText = objTemplate.WebText
            ' CopyID records which template the clone came from, while TemplateID is left as set
            ' by the new object.
            CType(TELLERAObject, WebTemplate).CopyID = objTemplate.TemplateID
            CType(TELLERAObject, WebTemplate).AvailableToNewWebUser = objTemplate.AvailableToNewWebUser
            CType(TELLERAObject, WebTemplate).AllowWebUserPersonalization = objTemplate.AllowWebUserPersonalization
            CType(TELLERAObject, WebTemplate).UDFs = objTemplate.UDFs
            CType(TELLERAObject, WebTemplate).EventTypes = objTemplate.EventTypes

            ' 11-13-17 added.
            CType(TELLERAObject, WebTemplate).MobileDeviceEnabled = objTemplate.MobileDeviceEnabled

            ' 1-22-18 added.
            CType(TELLERAObject, WebTemplate).VideoConference = objTemplate.VideoConference

            ' 3-6-18 added.
            CType(TELLERAObject, WebTemplate).NoEasyPass = objTemplate.NoEasyPass

            '4-3-18 added.
            CType(TELLERAObject, WebTemplate).FeatureID = objTemplate.FeatureID

            ' 12-11-18 added.
            CType(TELLERAObject, WebTemplate).HostEventTypeID = objTemplate.HostEventTypeID
            CType(TELLERAObject, WebTemplate).DefaultSetupTypeID = objTemplate.DefaultSetupTypeID

            ' 2-10-20 added
            CType(TELLERAObject, WebTemplate).AllowEndNow = objTemplate.AllowEndNow
            CType(TELLERAObject, WebTemplate).AllowCancelBookingInProgress = objTemplate.AllowCancelBookingInProgress
            CType(TELLERAObject, WebTemplate).CancelBookingInProgressStatusID = objTemplate.CancelBookingInProgressStatusID

            ' 6/22/21 Added
            CType(TELLERAObject, WebTemplate).Outlook = objTemplate.Outlook
            CType(TELLERAObject, WebTemplate).OutlookSubject = objTemplate.OutlookSubject
            CType(TELLERAObject, WebTemplate).OutlookHeaderID = objTemplate.OutlookHeaderID
            CType(TELLERAObject, WebTemplate).OutlookFooterID = objTemplate.OutlookFooterID

            CType(TELLERAObject, WebTemplate).MaxNumberMinutes = objTemplate.MaxNumberMinutes

            CType(TELLERAObject, WebTemplate).RuleViolationStatusID = objTemplate.RuleViolationStatusID

            ' WebApp
            CType(TELLERAObject, WebTemplate).WebApp = objTemplate.WebApp

            ' tell webtemplate object this is copy for edit screen
            CType(TELLERAObject, WebTemplate).Copy = True

            ' After a save, OpenItem reselects the row using the clone's own TemplateID, not the
            ' source's.
            OpenItem(New frmWebTemplateEdit(CType(TELLERAObject, WebTemplate)))

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        ' The Rooms report menu takes its caption from the configured plural room title, so it
        ' matches the wording used elsewhere.
        mnuRooms.Text = Variables.TELLERASettings.RoomTitlePlural

    End Sub

    Protected Overrides Sub AlignControls()

        MyBase.AlignControls()

        Try

            ' Skips the layout while btnCopy does not exist yet, so this override can run before
            ' the controls are created.
            If btnCopy Is Nothing Then Exit Sub

            ' The extra buttons are lined up on the same left edge as btnNew, following whatever
            ' position the base class gave it.
            btnCopy.Left = btnNew.Left
            btnAssign.Left = btnNew.Left
            btnConfirmation.Left = btnNew.Left

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetFilter()

        Dim dvView As DataView

        Try

            ' The grid's data source is expected to be a DataView; any other type makes this
            ' assignment throw, and ErrorHandler reports it.
            dvView = dgvBrowse.DataSource

            ' Search text is combined with the saved filter; for example, with strFilter
            ' "TemplateMode = 2" the result is "(TemplateMode = 2) AND " followed by the
            ' description condition from LikeFilter.
            If txtSearch.Text <> String.Empty Then

                If strFilter = String.Empty Then
                    dvView.RowFilter = LikeFilter("Description", txtSearch.Text)
                Else
                    dvView.RowFilter = "(" & strFilter & ") AND " & LikeFilter("Description", txtSearch.Text)
                End If

            Else

                ' Clearing the search box puts back exactly the filter from the last GetListData
                ' call.
                dvView.RowFilter = strFilter

            End If

            ' The header shows the row count after filtering, so it changes as the user types in
            ' the search box.
            dgvBrowse.Columns(0).HeaderText = "Process Templates (" & dgvBrowse.Rows.Count & ")"

            ' The column is auto-sized only when no saved column widths exist, so a user's saved
            ' layout is not overwritten.
            If Not dgvBrowse.ColumnsSaved Then dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            dgvBrowse.ClearSelection()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub FillList()

        MyBase.FillList()

        ' Reapplies the search text and updates the header count after the base refresh has loaded
        ' new data.
        SetFilter()

    End Sub

#End Region

End Class
