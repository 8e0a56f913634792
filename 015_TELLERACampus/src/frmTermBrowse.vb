' Browses campus terms for one domain and drives each term's course workflow: syncing courses,
' publishing and unpublishing, resetting shared space, printing missed SIS changes and emailing
' academic units. Button and menu handlers call private methods that mostly start with
' ItemSelected, read the term's DomainTermID from the grid column just past the visible ones, call
' stored procedures through a DataAccessComponent, then refill the list and reselect the same
' term. The auto-sync routines share the strAutoSync credential fields, so SetUserNameAndPassword
' has to fill them before any routine authenticates against the campus web service. Button states
' follow the selected row's Published value and the user's security processes.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' Takes the grid, printing and edit plumbing from BrowseForm and supplies term data and layout
''' through its overrides of SetObjects, GetListData, GetReportData, FillList, AlignControls and
''' Print.
''' </summary>
Public Class frmTermBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region "Constructors"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Event Procedures"

    Private Sub btnSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSync.Click
        SyncCourses()
    End Sub

    Private Sub UnsyncToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnsyncToolStripMenuItem.Click
        UnsyncCourses()
    End Sub

    Private Sub btnAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdmin.Click
        Try
            ' The admin menu opens at the button's bottom-left corner, in form coordinates, so it
            ' drops down directly under the button.
            ctxAdmin.Show(Me, New Point(btnAdmin.Left, btnAdmin.Top + btnAdmin.Height))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectedValueValidated, cboDomain.SelectionChangeCommitted
        Try
            ' Both the validated and committed events land here; an invalid selection falls back
            ' to the first entry so the CInt conversion of SelectedValue in GetListData works on a
            ' real domain.
            If cboDomain.CheckValueSelected = Common.Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0
            FillList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnUpdateSIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateSIS.Click
        PostPublishExceptions()
    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        Try
            If dgvBrowse.RowSelected IsNot Nothing Then
                ' A published row (Published not 0) allows only SIS updates and Unpublish, each
                ' still gated by the user's rights, while an unpublished row allows Publish and
                ' Admin and blocks the other two. For example, a row with Published = 1 and a user
                ' holding CampusPublish gets Unpublish enabled and Publish disabled.
                If dgvBrowse.RowSelected.Cells("Published").Value <> 0 Then
                    btnUpdateSIS.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusManuallyUpdateSIS])
                    btnPublish.Enabled = False
                    btnAdmin.Enabled = False
                    btnUnpublish.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusPublish])
                Else
                    btnUpdateSIS.Enabled = False
                    btnPublish.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusPublish])
                    btnAdmin.Enabled = True
                    btnUnpublish.Enabled = False
                End If
            Else
                ' With no row selected, every button is enabled by rights alone; the action
                ' methods then stop at ItemSelected.
                btnUpdateSIS.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusManuallyUpdateSIS])
                btnPublish.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusPublish])
                btnUnpublish.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusPublish])
                btnAdmin.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnPublish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPublish.Click
        Publish()
    End Sub

    Private Sub btnCopyPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyPreferences.Click
        CopyPreferences()
    End Sub

    Private Sub btnUnpublish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnpublish.Click
        Unpublish()
    End Sub

    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        EmailUnits()
    End Sub

    Private Sub ResetSharedSpaceSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetSharedSpaceSettingsToolStripMenuItem.Click
        ResetSharedSpace()
    End Sub

    Private Sub frmTermBrowse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, dgvBrowse.KeyDown
        Try
            ' Ctrl+Shift+P publishes without syncing. It works only in the OBBEVODomain case and
            ' only while Publish is enabled, so the hotkey obeys the same right as the button. It
            ' is handled for both the form and the grid.
            If Common.DataAccessComponent.OBBEVODomain AndAlso e.Shift AndAlso e.Control AndAlso e.KeyCode = Keys.P AndAlso btnPublish.Enabled Then
                Publish(True)
            End If
            ' Administrators can reveal the simulate link with Ctrl+Shift+A; nothing in this
            ' handler hides it again.
            If Variables.TELLERAUser.Type = UserType.Administrator AndAlso e.Shift AndAlso e.Control AndAlso e.KeyCode = Keys.A Then
                lblSimulateAutoSync.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.Click
        MyBase.Print()
    End Sub

    Private Sub MissedSISChangesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MissedSISChangesToolStripMenuItem.Click
        PrintMissedSISChanges(True)
    End Sub

    Private Sub lblSimulateAutoSync_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSimulateAutoSync.LinkClicked
        SimulateAutoSync()
    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub SetObjects()
        ' The base setup runs first, then the domain list is bound before a value is chosen, since
        ' SelectedValue and SelectedIndex need the data source in place.
        MyBase.SetObjects()
        TELLERAObject = New Term()
        Project = BrowseProject.Scheduling
        ListType = "Terms"
        dgvBrowse.DateFormat = Variables.TELLERAUser.FormatDateShort
        cboDomain.DataSource = Common.List.CampusDomains(False)
        ' Administrators start on their default domain, other users on their own DomainID when it
        ' is not 0, and everyone else on the first entry; a non-administrator whose DomainID is 0
        ' therefore lands on index 0.
        If Variables.TELLERAUser.Type = UserType.Administrator Then
            cboDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
        ElseIf Variables.TELLERAUser.DomainID <> 0 Then
            cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
        Else
            cboDomain.SelectedIndex = 0
        End If
        ' Unless the user is an Administrator or holds CampusAllowDomainSelection, the domain stays
        ' locked to the value chosen above.
        If Variables.TELLERAUser.Type <> UserType.Administrator AndAlso Not Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusAllowDomainSelection]) Then
            lblDomain.Enabled = False
            cboDomain.Enabled = False
        End If
        ' Email needs the global setting plus at least one mail route for the user: the UseOutlook
        ' flag, the UseLotusNotes flag or a non-empty SMTPServer.
        btnEmail.Enabled = Variables.TELLERASettings.UseEmail AndAlso (Variables.TELLERAUser.UseOutlook OrElse Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty)
        ' Terms are neither added nor deleted from this browse, so both buttons are hidden.
        btnNew.Visible = False
        btnDelete.Visible = False
        btnSync.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusSyncCourses])
        btnCopyPreferences.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusCopyTermPreferences])
        UnsyncToolStripMenuItem.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[CampusPublish])
        ResetSharedSpaceSettingsToolStripMenuItem.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.ResetSharedSpaceSettings)

        ' The simulate link is visible from the start only in the OBBEVODomain case. Otherwise
        ' it appears only through the administrator hotkey.
        lblSimulateAutoSync.Visible = Common.DataAccessComponent.OBBEVODomain
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
    End Sub

    Protected Overrides Function GetReportData() As DataView
        ' Same fallback as the domain handler, so the report query gets a real domain ID.
        If cboDomain.CheckValueSelected = Common.Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0
        Return Common.ReportData.CampusTerms(CInt(cboDomain.SelectedValue), chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Function EditItem() As Boolean
        ' A fresh Term is assigned before the base call, so when the base method returns True the
        ' edit form receives the object it worked with.
        TELLERAObject = New Term
        If MyBase.EditItem Then
            OpenItem(New frmTermEdit(CType(TELLERAObject, Term)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New Term
        OpenItem(New frmTermEdit(CType(TELLERAObject, Term)))
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        ' The domain and the Active and Inactive check boxes filter the list, together with the
        ' user's type and academic type.
        Return Common.List.CampusTerms(CInt(cboDomain.SelectedValue), False, True, chkActive.Checked, chkInactive.Checked, -9999, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)
    End Function

    Protected Overrides Sub FillList()
        MyBase.FillList()
        ' The header carries the row count, so 12 terms show as "Term Code (12)"; the column is
        ' resized afterwards so the longer header fits.
        dgvBrowse.Columns(0).HeaderText = "Term Code (" & dgvBrowse.Rows.Count & ")"
        dgvBrowse.AutoResizeColumn(0, Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells)
    End Sub

    ''' <summary>
    ''' Runs a full course sync for the selected term through a modal progress dialog, then, for
    ''' published terms, checks for post-publish changes before refreshing the list.
    ''' </summary>
    Private Sub SyncCourses()
        Dim intDomainTermID As Integer
        Try
            If Not ItemSelected() Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' DomainTermID is read from the first hidden column; the column after it supplies the
            ' text given as the dialog's second argument.
            intDomainTermID = CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value)
            Dim frmPopulate As New frmOptimizeProgress(intDomainTermID, CStr(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible + 1).Value))
            frmPopulate.ShowDialog(MdiParent)
            ' Any error or an unsuccessful sync ends the method without refreshing. The "another
            ' user" notice appears only when the sync failed and no record-state abort occurred,
            ' so Errors = False, CourseSyncSuccessful = False and CoursesWithRecordStateAbort =
            ' False shows it, while Errors = True with a successful sync exits silently.
            If frmPopulate.Errors OrElse Not frmPopulate.CourseSyncSuccessful Then
                If Not frmPopulate.CoursesWithRecordStateAbort AndAlso Not frmPopulate.CourseSyncSuccessful Then
                    MessageBox.Show("Another User is in the process of synching Courses for this Term. Try again after a few minutes.", "Sync Courses", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                frmPopulate.Dispose()
                frmPopulate = Nothing
                Exit Sub
            Else
                frmPopulate.Dispose()
                frmPopulate = Nothing
            End If
            ' Only a published term needs the post-publish review, because its reservations may
            ' now differ from the freshly synced courses.
            If dgvBrowse.RowSelected.Cells("Published").Value <> 0 Then
                Dim dac As New Common.DataAccessComponent
                Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
                params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

                Dim dts As DataSet = dac.RetrieveDataSet("tellera_CAM_PostPublishCourses", params)

                ' The procedure returns the changes in its first table and the course dates in its
                ' second, and both are passed on to the review form.
                Dim dvw As New DataView(dts.Tables(0))
                Dim dvwCourseDates As New DataView(dts.Tables(1))
                ' The column named Change Status is bracketed because it contains a space; rows
                ' are ordered by change type, then status, then course.
                dvw.Sort = "ChangeType, [Change Status], Course"

                Dim dvwCrosslists As DataView = dac.Retrieve("tellera_CAM_PostPublishCrosslistValidation", "Course", params)
                ' With no changes and no crosslist problems there is nothing to review, so a plain
                ' confirmation is shown instead of the form.
                If dvw.Count = 0 AndAlso dvwCrosslists.Count = 0 Then
                    MessageBox.Show("Courses Synchronized.", "Synchronize Courses", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' This form is not modal, so the list below refreshes while it stays open; it
                    ' takes the DomainTermID and ID cells by name rather than by position.
                    Dim frmCourses As New frmPostPublishSyncCourses(CInt(dgvBrowse.RowSelected.Cells("DomainTermID").Value), CInt(dgvBrowse.RowSelected.Cells("ID").Value), dvw, dvwCourseDates, dvwCrosslists)
                    frmCourses.MdiParent = MdiParent
                    frmCourses.DomainID = CInt(cboDomain.SelectedValue)
                    frmCourses.Show()
                End If
                dac.Dispose()
                params = Nothing
            Else
                MessageBox.Show("Courses Synchronized.", "Synchronize Courses", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' False suppresses the "No data to print." error, so a sync with no missed changes
            ' prints nothing and stays quiet.
            PrintMissedSISChanges(False)
            FillList()
            ' FillList rebuilds the rows, so the term is reselected by its ID to keep the user's
            ' place.
            dgvBrowse.SelectItem(intDomainTermID)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Prints the missed SIS changes report for the selected term. When called from the menu,
    ''' blnNoDataMessage is True and an empty result raises "No data to print." through
    ''' ErrorHandler; the call after a sync passes False and empty results pass silently.
    ''' </summary>
    Private Sub PrintMissedSISChanges(ByVal blnNoDataMessage As Boolean)
        Try
            If Not ItemSelected() Then Exit Sub
            Dim intDomainTermID As Integer = CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value)

            Dim dac As New Common.DataAccessComponent
            ' The inner Finally disposes the data component even when the report or the no-data
            ' exception fails, and the outer Catch then reports the error.
            Try
            Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dtr As DataTableReader = dac.ExecuteReader("SELECT PreviousDateSynchronized FROM dbo.tblCampusDomainTerm WHERE ID = " & intDomainTermID)
            ' The previous sync date is kept in historyDateSince for the report header; when no
            ' row is found, the field keeps whatever an earlier call stored.
            If dtr.Read Then
                historyDateSince = CDate(Nz(dtr.Item("PreviousDateSynchronized"), Nothing))
            End If
            dtr.Close()
            dtr = Nothing

            ' The parameter is added only now because the reader query above builds its own SQL
            ' and takes no parameters.
            params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID

            Dim dts As DataSet = dac.RetrieveDataSet("tellera_CAM_MissedSISChangesReport", params)

            Dim dvw As New DataView(dts.Tables(0))
            dvw.Sort = "Course"
            If dvw.Count > 0 Then
                Dim rpt As New rptMissedSISChangesReport()
                rpt.HistoryDateSince = historyDateSince
                rpt.Term = CStr(dgvBrowse.RowSelected.Cells("Description").Value)
                ' The report's second table holds the preferences, and the sorted first table
                ' becomes the data source.
                rpt.Preferences = New DataView(dts.Tables(1))
                Report = rpt
                ReportDataSource = dvw
                RunReport()
            Else
                If blnNoDataMessage Then Throw New Exception("No data to print.", Variables.TELLERAException)
            End If
            Finally
                dac.Dispose()
            End Try
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every course of the selected term after a confirmation, then refreshes and reselects
    ''' the term.
    ''' </summary>
    Private Sub UnsyncCourses()
        Try
            If Not ItemSelected() Then Exit Sub
            ' Button2 makes No the default answer, so pressing Enter does not delete the courses.
            If MessageBox.Show("You are about to delete ALL of the Courses in TELLERA for the selected Term. Is it OK to continue?", "Unsync Courses", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim intDomainTermID As Integer = CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value)
            Dim dac As New Common.DataAccessComponent
            Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
            params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            dac.Execute("tellera_CAM_UnsyncCourses", params)
            dac.Dispose()
            params = Nothing
            MessageBox.Show("All Courses for the selected Term have been deleted successfully.", "Unsync Courses", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FillList()
            dgvBrowse.SelectItem(intDomainTermID)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the post-publish exceptions form for the selected term without blocking this browse.
    ''' </summary>
    Private Sub PostPublishExceptions()
        Try
            If Not ItemSelected() Then Exit Sub
            Dim frmUpdates As New frmPostPublishExceptions(CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value))
            frmUpdates.MdiParent = MdiParent
            frmUpdates.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Publish()
        ' The button path always syncs; only the Ctrl+Shift+P hotkey passes True.
        Publish(False)
    End Sub

    Private Sub Publish(ByVal blnDoNotSync As Boolean)
        Try
            If Not ItemSelected() Then Exit Sub
            ' The publish dialog receives the DomainTermID, the row's SISID, the current domain
            ' and the first column's Term Code.
            Dim frmPubilsh As New frmPublish(CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value), CStr(dgvBrowse.RowSelected.Cells("SISID").Value), CInt(cboDomain.SelectedValue), CStr(dgvBrowse.RowSelected.Cells(0).Value))
            frmPubilsh.DoNotSync = blnDoNotSync
            ' The list is refreshed only when the dialog returns OK, and the term ID is read again
            ' from the row that is still selected.
            If frmPubilsh.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                Dim intDomainTermID As Integer = CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value)
                FillList()
                dgvBrowse.SelectItem(intDomainTermID)
            End If
            frmPubilsh.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Unpublish()
        Try
            If Not ItemSelected() Then Exit Sub
            ' This confirmation has no default button argument, so Yes is the default here, unlike
            ' the Unsync and Reset prompts.
            If MessageBox.Show("Unpublishing will remove all Reservations and Bookings for the selected Term. Is it OK to continue?", "Unpublish", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim dac As New Common.DataAccessComponent
            Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim intDomainTermID As Integer = CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value)
            params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
            dac.Execute("tellera_CAM_UnPublish", params)
            MessageBox.Show("Term has been Unpublished successfully.", "Unpublish", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FillList()
            dgvBrowse.SelectItem(intDomainTermID)
            dac.Dispose()
            params = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copying preferences is not tied to the selected row, so it runs without the ItemSelected
    ''' check.
    ''' </summary>
    Private Sub CopyPreferences()
        Try
            Dim diag As New frmTermCopyPreferences
            diag.ShowDialog(MdiParent)
            diag.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Collects the academic-unit email addresses of the current domain and hands them to a mail
    ''' route chosen from the user's settings.
    ''' </summary>
    Private Sub EmailUnits()
        Try
            ' A domain must be chosen because its ID is the only parameter of the address query.
            If cboDomain.CheckValueSelected = Common.Constants.EMSIDNothing Then Throw New Exception(Variables.TELLERASettings.DomainTitleSingular & " is required.", Variables.TELLERAException)
            Dim dac As New Common.DataAccessComponent
            Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
            params.Add("@DomainID", SqlDbType.Int).Value = cboDomain.SelectedValue

            Dim dtr As DataTableReader = dac.ExecuteReader("tellera_CAM_List_UnitEmails", params)
            Dim strEmailTo As String = String.Empty
            ' Only the first row's EmailAddresses value is used; a missing row or a NULL value
            ' leaves the string empty, which the next check rejects.
            If dtr.Read Then
                strEmailTo = CStr(Nz(dtr.Item("EmailAddresses"), String.Empty))
            End If
            dtr.Close()
            dac.Dispose()
            If strEmailTo = String.Empty Then Throw New Exception("Email Addresses are missing or Users are not assigned to any " & Variables.TELLERASettings.AcademicUnitTitlePlural & " in this Domain.", Variables.TELLERAException)

            ' The built-in email form is used whenever UseLotusNotes is set or an SMTPServer is
            ' given; UseOutlook is checked only when neither applies, so a user with both
            ' UseOutlook and an SMTPServer gets the built-in form.
            If Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
                ' A sender address is required only for the SMTP route; the UseLotusNotes route
                ' goes ahead without one.
                If Not Variables.TELLERAUser.UseLotusNotes AndAlso Variables.TELLERAUser.EmailAddress = String.Empty Then
                    Throw New Exception("You must have an email address in order to send email.", Variables.TELLERAException)
                End If
                Me.Cursor = Cursors.WaitCursor
                Dim diagEmail As New Reservations.frmEmail
                diagEmail.MdiParent = Me.MdiParent
                diagEmail.EmailTo = strEmailTo
                diagEmail.Show()
            ElseIf Variables.TELLERAUser.UseOutlook Then
                Dim message As New Outlook.Message
                message.EmailTo = strEmailTo
                message.Send()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' The base class can call this before the designer has created the buttons, so layout
        ' waits until btnSync exists.
        If btnSync Is Nothing Then Exit Sub
        ' On the first pass Edit moves up into the hidden New button's slot and Print into Edit's
        ' old slot, and both positions are kept. Later passes reuse them, because repeating the
        ' move would put Print at Edit's new top, which is New's top, and the two would overlap.
        ' For example, with New at 10, Edit at 40 and Print at 70, Edit becomes 10 and Print 40.
        If intEditTop = 0 OrElse intPrintTop = 0 Then
            btnPrint.Top = btnEdit.Top
            btnEdit.Top = btnNew.Top
            intEditTop = btnEdit.Top
            intPrintTop = btnPrint.Top
        Else
            btnEdit.Top = intEditTop
            btnPrint.Top = intPrintTop
        End If
        ' Gaps of 6 between groups and 2 inside them stack the buttons as Sync and Admin, then
        ' Publish and Unpublish, then Update SIS, Copy Preferences and Email.
        btnSync.Top = btnPrint.Top + btnPrint.Height + 6
        btnAdmin.Top = btnSync.Top + btnSync.Height + 2
        btnPublish.Top = btnAdmin.Top + btnAdmin.Height + 6
        btnUnpublish.Top = btnPublish.Top + btnPublish.Height + 2
        btnUpdateSIS.Top = btnUnpublish.Top + btnUnpublish.Height + 6
        btnCopyPreferences.Top = btnUpdateSIS.Top + btnUpdateSIS.Height + 2
        btnEmail.Top = btnCopyPreferences.Top + btnCopyPreferences.Height + 2
        ' Every added button lines up with the hidden New button's left edge.
        btnSync.Left = btnNew.Left
        btnAdmin.Left = btnNew.Left
        btnUpdateSIS.Left = btnNew.Left
        btnPublish.Left = btnNew.Left
        btnUnpublish.Left = btnNew.Left
        btnCopyPreferences.Left = btnNew.Left
        btnEmail.Left = btnNew.Left
    End Sub

    ''' <summary>
    ''' Resets the term's shared space settings after a No-default confirmation, then runs the
    ''' normal SyncCourses flow; if the reset procedure throws, the sync is skipped and the error is
    ''' reported.
    ''' </summary>
    Private Sub ResetSharedSpace()
        Try
            If Not ItemSelected() Then Exit Sub
            If MessageBox.Show("Are you sure you want to Reset Shared Space Settings and re-sync Courses?", "Reset Shared Space Settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim dac As New Common.DataAccessComponent
            Try
                Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
                Dim intDomainTermID As Integer = CInt(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value)
                params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
                dac.Execute("tellera_CAM_ResetSharedSpace", params)
            Finally
                dac.Dispose()
            End Try
            ' SyncCourses checks the selection again and manages its own cursor and error
            ' handling.
            SyncCourses()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Print now offers a menu; its List item calls the base Print for the plain grid listing, and
    ''' its other item prints the missed-changes report.
    ''' </summary>
    Protected Overrides Sub Print()
        Try
            ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The completion message appears only when the dialog reports no errors; the Finally resets
    ''' the cursor whichever way the dialog ends.
    ''' </summary>
    Private Sub SimulateAutoSync()
        Try
            If MessageBox.Show("You are about to simulate Auto Sync. Is it OK to continue?", "Simulate Auto Sync", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim diag As New frmSimulateAutoSync
            diag.ShowDialog(MdiParent)
            If Not diag.Errors Then
                MessageBox.Show("Auto Sync process has completed successfully.", "Simulate Auto Sync", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            diag.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the configured auto-sync user into the strAutoSync fields, and it must run before any
    ''' method that authenticates with them. The user counts only if it holds the CampusSyncCourses
    ''' process or has Type 1; otherwise no row comes back, the internal name stays empty and an
    ''' exception is thrown to the caller.
    ''' </summary>
    Private Sub SetUserNameAndPassword()
        Dim dac As New Common.DataAccessComponent
        Dim dtr As DataTableReader = Nothing
        Try
            ' All four fields are cleared first, so a failed lookup leaves no credentials from an
            ' earlier run.
            strAutoSyncUserNameInternal = String.Empty
            strAutoSyncUserName = String.Empty
            strAutoSyncPassword = String.Empty
            strAutoSyncNetworkID = String.Empty
            dtr = dac.ExecuteReader("SELECT DISTINCT U.UserNameInternal, U.UserName, U.Password, U.Type, U.NetworkID FROM dbo.tblUser AS U INNER JOIN dbo.tblUserProcess AS UP ON U.ID = UP.UserID WHERE U.ID = " & Variables.TELLERASettings.CampusAutoSyncUserID & " AND (UP.ProcessID = " & CInt(SecurityProcess.[CampusSyncCourses]) & " OR U.Type = 1)")
            If dtr.Read Then
                strAutoSyncUserNameInternal = CStr(Nz(dtr.Item("UserNameInternal"), String.Empty))
                strAutoSyncUserName = CStr(Nz(dtr.Item("UserName"), String.Empty))
                strAutoSyncPassword = CStr(Nz(dtr.Item("Password"), String.Empty))
                strAutoSyncNetworkID = CStr(Nz(dtr.Item("NetworkID"), String.Empty))
            End If
            dtr.Close()
            If strAutoSyncUserNameInternal = String.Empty Then Throw New Exception("Auto Sync User requires the 'Synchronize Courses' Security Process in TELLERA in order to Sync Courses.")

            ' The password column is stored encrypted and is decrypted only after the user has
            ' been validated.
            strAutoSyncPassword = Common.Functions.Decrypt(strAutoSyncPassword)
        Catch ex As Exception
            Throw ex
        Finally
            ' The Finally closes the reader on every path, including when the query or the
            ' validation throws, and disposes the data component.
            If dtr IsNot Nothing Then
                dtr.Close()
            End If
            dac.Dispose()
            dac = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Pulls the instructor list from the campus web service, imports it, and publishes only the
    ''' rows the import left with status None. It logs in with the network ID when one is set and
    ''' with the internal user name and password otherwise, so SetUserNameAndPassword must have run
    ''' first.
    ''' </summary>
    Private Sub AutoSyncInstructors()
        Dim webService As New Common.TELLERACampusWebService.TelleraCampusService()
        webService.Url = Variables.TELLERASettings.CampusWebServiceURL
        Dim strToken As String
        If strAutoSyncNetworkID <> String.Empty Then
            strToken = Common.Globals.Functions.GetPublicToken(webService.AuthenticateNetworkUser(strAutoSyncNetworkID))
        Else
            strToken = Common.Globals.Functions.GetPublicToken(webService.AuthenticateUser(strAutoSyncUserNameInternal, strAutoSyncPassword))
        End If
        Dim creditsDS As DataSet = webService.GetInstructors(strToken)
        ' Attribute mapping makes GetXml write each column as an attribute of its row element,
        ' which is the shape the import procedure reads.
        For Each col As DataColumn In creditsDS.Tables(0).Columns
            col.ColumnMapping = MappingType.Attribute
        Next

        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        params.Add("@InstructorList", SqlDbType.NVarChar).Value = creditsDS.GetXml
        Dim dvwDataView As DataView = dac.Retrieve("tellera_CAM_ImportSISInstructors", params)
        webService.Dispose()
        Dim blnHasInstructors As Boolean = False
        ' Rows still marked None are new to the system, so they are included and relabelled Added;
        ' for example, three None rows among ten mean only those three change and
        ' blnHasInstructors becomes True.
        For Each drw As DataRowView In dvwDataView
            If drw("Status") = Functions.GetCampusStatus(Common.Constants.CampusStatus.None) Then
                blnHasInstructors = True
                drw("ExcludeFromImport") = 0
                drw("Status") = Functions.GetCampusStatus(Common.Constants.CampusStatus.Added)
            End If
        Next
        If blnHasInstructors Then
            dvwDataView.Table.AcceptChanges()
            params.Clear()
            ' The copied table is wrapped in a DataSet named Instructors, so that name becomes the
            ' XML root element, and its columns are mapped to attributes again before GetXml.
            Dim dsPublish As New DataSet("Instructors")
            Dim dtbPublish As DataTable = dvwDataView.Table.Copy
            For Each col As DataColumn In dtbPublish.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
            dsPublish.Tables.Add(dtbPublish)
            ' This time the list goes as Xml, while the import call above sent the same kind of
            ' text as NVarChar.
            params.Add("@InstructorList", SqlDbType.Xml).Value = dsPublish.GetXml
            params.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
            dac.Execute("tellera_CAM_UpdateInstructors", params)

            dtbPublish.Dispose()
            dtbPublish = Nothing
            dsPublish.Dispose()
            dsPublish = Nothing
        End If
        dac.Dispose()
        dac = Nothing
        params = Nothing
        creditsDS.Dispose()
        creditsDS = Nothing
    End Sub

    ''' <summary>
    ''' Imports a term's courses and course times from the campus web service under the auto-sync
    ''' user, then unpublishes cancelled courses and republishes changed course dates. It
    ''' authenticates the same way as AutoSyncInstructors and needs SetUserNameAndPassword to have
    ''' run first.
    ''' </summary>
    Private Sub AutoSyncCourses(ByVal intDomainTermID As Integer, ByVal strSISTermID As String)
        Dim webService As New Common.TELLERACampusWebService.TelleraCampusService()
        webService.Url = Variables.TELLERASettings.CampusWebServiceURL
        Dim strToken As String
        If strAutoSyncNetworkID <> String.Empty Then
            strToken = Common.Globals.Functions.GetPublicToken(webService.AuthenticateNetworkUser(strAutoSyncNetworkID))
        Else
            strToken = Common.Globals.Functions.GetPublicToken(webService.AuthenticateUser(strAutoSyncUserNameInternal, strAutoSyncPassword))
        End If
        Dim ds As DataSet = webService.GetCourses(strToken, strSISTermID)
        Dim dsCourseTimes As DataSet = webService.GetCourseTimes(strToken, strSISTermID)
        ' Every table of both data sets is switched to attribute mapping so that GetXml produces
        ' attribute-style rows.
        For Each dtb As DataTable In ds.Tables
            For Each col As DataColumn In dtb.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
        Next
        For Each dtb As DataTable In dsCourseTimes.Tables
            For Each col As DataColumn In dtb.Columns
                col.ColumnMapping = MappingType.Attribute
            Next
        Next

        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        ' This is a shared flag, so its earlier value is put back once this call is done.
        Dim blnNoTimeOut As Boolean = Common.DataAccessComponent.NoTimeOut
        Common.DataAccessComponent.NoTimeOut = True
        Try
        params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        params.Add("@CourseList", SqlDbType.NVarChar).Value = ds.GetXml
        params.Add("@CourseDatesList", SqlDbType.NVarChar).Value = dsCourseTimes.GetXml
        ' The flag is inverted, so with CampusSyncNoStartEndTimes True the procedure receives 0
        ' and courses without times are kept.
        params.Add("@ExcludeEmptyTimes", SqlDbType.Bit).Value = Not Variables.TELLERASettings.CampusSyncNoStartEndTimes
        params.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName

        Dim dts As DataSet = dac.RetrieveDataSet("tellera_CAM_ImportSISCourses", params)
        ' Follow-up work happens only when the import returns at least two tables: cancelled
        ' courses in the first and course dates to republish in the second.
        If dts.Tables.Count > 1 Then
            Dim dvwCancelledCourses As New DataView(dts.Tables(0))
            Dim dvwCourseDates As New DataView(dts.Tables(1))

            ' Each cancelled course is unpublished one at a time before the remaining dates are
            ' republished.
            For Each drw As DataRowView In dvwCancelledCourses
                UnpublishCourse(intDomainTermID, CInt(drw("ID")))
            Next
            RepublishCourseDates(intDomainTermID, dvwCourseDates, strAutoSyncUserName)
        End If
        Finally
            Common.DataAccessComponent.NoTimeOut = blnNoTimeOut
        End Try

        webService.Dispose()
        dac.Dispose()
        dac = Nothing
        params = Nothing
    End Sub

    ''' <summary>
    ''' Loads the term's post-publish changes once and passes the same view to each step in a fixed
    ''' order: mark capacity violations as reviewed, cancel cancelled dates, then process additions
    ''' and room updates; the first two run only when their settings are on.
    ''' </summary>
    Private Sub AutoProcessCourseUpdates(ByVal intDomainTermID As Integer)
        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        Dim dvwUpdates As DataView = dac.Retrieve("tellera_CAM_PostPublishCourses", params)

        If Variables.TELLERASettings.CampusAutoSyncProcessRoomCapacityViolations Then MarkAsReviewed(dvwUpdates)
        If Variables.TELLERASettings.CampusAutoSyncProcessCancellations Then CancelCourseDates(intDomainTermID, dvwUpdates)
        ProcessCourseUpdates(dvwUpdates)

        dac.Dispose()
        params = Nothing
    End Sub

    ''' <summary>
    ''' Records whether the term still has post-publish changes or crosslist problems and when auto
    ''' sync last ran.
    ''' </summary>
    Private Sub UpdateAutoSyncFlag(ByVal intDomainTermID As Integer, ByVal dteAutoSyncExecutionTime As Date)
        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        Dim dvwCourseDates As DataView = dac.Retrieve("tellera_CAM_PostPublishCourses", params)
        ' The crosslist query reuses the DomainTermID parameter before the collection is cleared
        ' for the update.
        Dim dvwCrosslists As DataView = dac.Retrieve("tellera_CAM_PostPublishCrosslistValidation", params)

        params.Clear()
        params.Add("@ID", SqlDbType.Int).Value = intDomainTermID
        ' The flag is True when either list has rows, so 0 changes and 2 crosslist problems still
        ' set it.
        params.Add("@AutoSyncUpdatesExist", SqlDbType.Bit).Value = CBool(dvwCourseDates.Count <> 0 OrElse dvwCrosslists.Count <> 0)
        ' A given execution time is placed on today's offset date, so a 02:30 run is stored as
        ' today at 02:30. A value equal to the default Date, which includes a bare midnight time
        ' on that date, takes the current-time branch instead.
        If dteAutoSyncExecutionTime <> Nothing Then
            params.Add("@AutoSyncLastExecuted", SqlDbType.DateTime).Value = Reservations.Functions.GetUSDateTimeSQL(Common.Globals.Functions.CombineDateTime(Common.Functions.GetTodayOffSet, dteAutoSyncExecutionTime))
        Else
            params.Add("@AutoSyncLastExecuted", SqlDbType.DateTime).Value = Common.Functions.GetNowOffSet
        End If
        dac.Execute("tellera_CAM_AutoSyncDomainTerm_Update", params)

        dac.Dispose()
        params = Nothing
    End Sub

    ''' <summary>
    ''' Marks every row of the RelaxRoomCapacityExceedsViolation change type as Reviewed in one
    ''' call, passing their IDs as an XML list that may be empty; errors go to ErrorHandler, so the
    ''' calling sequence carries on.
    ''' </summary>
    Private Sub MarkAsReviewed(ByVal dvw As DataView)
        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim alCourseDates As New List(Of Integer)
        Try
            For Each drw As DataRowView In dvw
                If CInt(drw("ChangeType")) = CampusChangeType.RelaxRoomCapacityExceedsViolation Then
                    alCourseDates.Add(CInt(drw("ID")))
                End If
            Next
            params.Add("@CourseDatesList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(alCourseDates, "CourseDates")
            params.Add("@SISChangePostPublish", SqlDbType.Int).Value = Common.Constants.SISChangePostPublish.Reviewed
            dac.Execute("tellera_CAM_PostPublishMarkAsReviewed", params)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            dac.Dispose()
            dac = Nothing
            params = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Cancels each row of the Cancel change type on behalf of the auto-sync user, with the reason
    ''' "Cancelled in " followed by the SIS title. The parameters are cleared on every row, and a
    ''' failure stops the remaining rows and is reported, not thrown.
    ''' </summary>
    Private Sub CancelCourseDates(ByVal intDomainTermID As Integer, ByVal dvw As DataView)
        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Try
            For Each drw As DataRowView In dvw
                params.Clear()
                If CInt(drw("ChangeType")) = CampusChangeType.Cancel Then
                    params.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
                    params.Add("@CourseDatesID", SqlDbType.Int).Value = drw("ID")
                    params.Add("@ReservationID", SqlDbType.Int).Value = drw("ReservationID")
                    params.Add("@CancelBy", SqlDbType.NVarChar).Value = strAutoSyncUserName
                    params.Add("@CancelReason", SqlDbType.NVarChar).Value = "Cancelled in " & Variables.TELLERASettings.SISTitle & "."
                    params.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
                    params.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERASettings.CampusAutoSyncUserID
                    dac.Execute("tellera_CAM_PostPublishCancel", params)
                End If
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            dac.Dispose()
            dac = Nothing
            params = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' For rows that add a course or change its date, time or room, assigns the given TELLERA room
    ''' through PostPublishProcess and collects each assignment that reports Success. Unless
    ''' CampusManualPublish is set, each collected assignment is then pushed to the campus web
    ''' service and saved locally.
    ''' </summary>
    Private Sub ProcessCourseUpdates(ByVal dvw As DataView)
        Dim dac As New Common.DataAccessComponent
        Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim alRooms As New List(Of RoomAssignment)
        Try
            Dim blnSuccess As Boolean
            Dim blnODRoom As Boolean
            For Each drw As DataRowView In dvw
                Dim dtr As DataTableReader
                Select Case CType(drw("ChangeType"), Common.Constants.CampusChangeType)
                    Case CampusChangeType.AddComplete, CampusChangeType.Add, CampusChangeType.UpdateCourseDateTimeRoom
                        params.Clear()
                        blnSuccess = False
                        blnODRoom = False
                        Select Case CType(drw("ChangeType"), Common.Constants.CampusChangeType)
                            Case CampusChangeType.AddComplete, CampusChangeType.Add, CampusChangeType.UpdateCourseDateTimeRoom
                                ' A row flagged ODRoom is skipped unless
                                ' CampusAutoSyncProcessNewCoursesUnassigned is on; with the
                                ' setting off and ODRoom True, the row gets no room.
                                If Not Variables.TELLERASettings.CampusAutoSyncProcessNewCoursesUnassigned AndAlso CBool(drw("ODRoom")) Then
                                    blnODRoom = True
                                End If
                        End Select
                        If Not blnODRoom Then
                            params.Add("@CourseDatesID", SqlDbType.Int).Value = drw("ID")
                            params.Add("@RoomID", SqlDbType.Int).Value = drw("TELLERARoomID")
                            params.Add("@User", SqlDbType.NVarChar).Value = strAutoSyncUserName
                            dtr = dac.ExecuteReader("tellera_CAM_PostPublishProcess", params)
                            ' Success is read from the first returned row only; when no row comes
                            ' back, blnSuccess stays False and the assignment is not collected.
                            If dtr.Read Then
                                blnSuccess = CBool(dtr("Success"))
                            End If
                            dtr.Close()
                            If blnSuccess Then
                                Dim room As New RoomAssignment
                                room.CourseDatesID = CInt(drw("ID"))
                                room.RoomID = CInt(drw("TELLERARoomID"))
                                alRooms.Add(room)
                            End If
                        End If
                End Select
            Next
            If Not Variables.TELLERASettings.CampusManualPublish Then
                Dim strToken As String = String.Empty
                Dim webService As New Common.TELLERACampusWebService.TelleraCampusService()
                webService.Url = Variables.TELLERASettings.CampusWebServiceURL
                Try
                ' The service is authenticated again for every assignment, and the local room is
                ' saved only after the service call returns, so a failed call leaves that date
                ' unchanged locally and ends the loop through the outer handler.
                For Each assignment As RoomAssignment In alRooms
                    Try
                        If strAutoSyncNetworkID <> String.Empty Then
                            strToken = Common.Globals.Functions.GetPublicToken(webService.AuthenticateNetworkUser(strAutoSyncNetworkID))
                        Else
                            strToken = Common.Globals.Functions.GetPublicToken(webService.AuthenticateUser(strAutoSyncUserNameInternal, strAutoSyncPassword))
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try
                    Try
                        webService.UpdateCourseDate(strToken, assignment.CourseDatesID, assignment.RoomID)
                        params.Clear()
                        params.Add("@CourseDatesID", SqlDbType.Int).Value = assignment.CourseDatesID
                        params.Add("@RoomID", SqlDbType.Int).Value = assignment.RoomID
                        dac.Execute("tellera_CAM_UpdateCourseDatesRoom", params)
                    Catch ex As Exception
                        Throw ex
                    End Try
                Next
                Finally
                    webService.Dispose()
                End Try
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            dac.Dispose()
            dac = Nothing
            params = Nothing
        End Try
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Layout positions of Edit and Print, saved on the first AlignControls pass; 0 means not yet
    ''' saved.
    ''' </summary>
    Private intEditTop As Integer
    Private intPrintTop As Integer
    ''' <summary>
    ''' Auto-sync credentials, filled by SetUserNameAndPassword and read by every method that
    ''' authenticates against the campus web service or records the acting user.
    ''' </summary>
    Private strAutoSyncUserNameInternal As String
    Private strAutoSyncUserName As String
    Private strAutoSyncPassword As String
    Private strAutoSyncNetworkID As String
    ''' <summary>
    ''' Previous sync date of the term, set by PrintMissedSISChanges and shown on the missed-changes
    ''' report.
    ''' </summary>
    Private historyDateSince As Date

#End Region

#Region "Subclasses"

    ''' <summary>
    ''' Pairs a course date with the room that PostPublishProcess accepted, so the web service can
    ''' be updated after all rows have been processed.
    ''' </summary>
    Private Class RoomAssignment
        Public Property CourseDatesID As Integer
        Public Property RoomID As Integer
    End Class

#End Region

End Class
