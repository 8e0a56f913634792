''' <summary>
''' Browse form that lists the final exam sessions of the chosen domain and term, and lets the user
''' publish a session's schedule through a wizard or view a published session's bookings. Changing
''' the domain reloads the term combo, and changing the term refills the grid through FillList.
''' SetObjects picks the starting domain and term from the current user before the list loads. The
''' Publish and View buttons switch on whether the selected row has a PublishDate. Opening the
''' wizard sets blnRefresh, so the list is reloaded once when this form is next activated.
''' </summary>
Public Class frmFinalExamSessionBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    ''' <summary>
    ''' Set by BuildFinalExamSchedule just before the wizard is shown. The Activated handler clears
    ''' it and refills the list, so the grid picks up the wizard's changes when the user returns.
    ''' </summary>
    Private blnRefresh As Boolean

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        Try
            If dgvBrowse.RowSelected IsNot Nothing Then
                ' A null PublishDate means the session is not yet published: Publish is allowed
                ' and View is not. A session with a date gets the reverse.
                If Functions.Nz(dgvBrowse.RowSelected.Cells("PublishDate").Value, Nothing) = Nothing Then
                    btnPublish.Enabled = True
                    btnView.Enabled = False
                Else
                    btnPublish.Enabled = False
                    btnView.Enabled = True
                End If
            Else
                ' With no row selected, both buttons stay enabled. Their handlers then stop early
                ' through ItemSelected.
                btnPublish.Enabled = True
                btnView.Enabled = True
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectedValueValidated, cboDomain.SelectionChangeCommitted
        Try
            ' The current term ID is kept before the term list is replaced, so the same term is
            ' re-selected if it also exists under the new domain. The grid is then refilled for
            ' whichever term ends up selected.
            Dim intTermID As Integer = cboTerm.SelectedValue
            cboTerm.DataSource = List.CampusTerms(cboDomain.SelectedValue, False, True, TELLERAUser.Type, TELLERAUser.AcademicType)
            cboTerm.SelectedValue = intTermID
            FillList()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedValueValidated, cboTerm.SelectionChangeCommitted
        ' Runs both when the user commits a new term and when a value is validated, so the grid
        ' always follows the combo.
        FillList()
    End Sub

    Private Sub btnPublish_Click(sender As System.Object, e As System.EventArgs) Handles btnPublish.Click
        BuildFinalExamSchedule()
    End Sub

    Private Sub btnView_Click(sender As System.Object, e As System.EventArgs) Handles btnView.Click
        ViewBookings()
    End Sub

    Private Sub frmFinalExamSessionBrowse_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Try
            If blnRefresh Then
                ' The flag is cleared before refilling, so a refresh happens only once per wizard
                ' opening, even if FillList raises an error.
                blnRefresh = False
                FillList()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region "Class Methods"

    Protected Overrides Sub SetObjects()
        Dim objSession As DataRowView

        MyBase.SetObjects()

        TELLERAObject = New FinalExamSession
        Project = BrowseProject.Campus
        ListType = "Final Exam Sessions"
        HideViewOptions = True

        cboDomain.DataSource = TELLERA.Common.List.CampusDomains(False)
        If TELLERAUser.Type = Constants.UserType.Student Then
            cboDomain.SelectedValue = TELLERAUser.DefaultDomainID
        Else
            cboDomain.SelectedValue = TELLERAUser.DomainID
        End If
        ' Students start on their default domain and other users on their own domain. If that
        ' value is not in the list, the first domain is used.
        If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then cboDomain.SelectedIndex = 0

        cboTerm.DataSource = TELLERA.Common.List.CampusTerms(cboDomain.SelectedValue, False, True, TELLERAUser.Type, TELLERAUser.AcademicType)

        ' Selects the term row that matches the user's default DomainTermID. If no row matches,
        ' the first term is selected instead.
        For Each objSession In CType(cboTerm.DataSource, DataView)
            If objSession("DomainTermID") = TELLERAUser.DefaultDomainTermID Then
                cboTerm.SelectedItem = objSession
                Exit For
            End If
        Next
        If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0

        ' For non-students, the domain label and combo are enabled only with the domain-selection
        ' security right. For students, their enabled state is left unchanged.
        If TELLERAUser.Type <> Constants.UserType.Student Then
            lblDomain.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
            cboDomain.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
        End If
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        lblDomain.Text = TELLERASettings.DomainTitleSingular
    End Sub

    Protected Overrides Function EditItem() As Boolean
        ' A new FinalExamSession is assigned before the base EditItem runs. The edit form opens
        ' only when the base call returns True.
        TELLERAObject = New FinalExamSession
        If MyBase.EditItem() Then OpenItem(New frmFinalExamSessionEdit(TELLERAObject))
    End Function

    Protected Overrides Sub NewItem()
        Try
            Dim objTerm As DataRowView

            ' A missing domain or term raises an exception. The Catch passes it to
            ' Functions.ErrorHandler, so no edit form opens.
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then Throw New System.Exception(TELLERASettings.DomainTitleSingular & " is required.", TELLERAException)
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then Throw New System.Exception("Term is required.", TELLERAException)

            objTerm = cboTerm.SelectedItem
            ' The new session is created for the selected term row's DomainTermID and given the
            ' selected domain. Load(0) is then called on it before the edit form opens.
            TELLERAObject = New FinalExamSession(objTerm("DomainTermID"))
            DirectCast(TELLERAObject, FinalExamSession).DomainID = cboDomain.SelectedValue
            TELLERAObject.Load(0)
            OpenItem(New frmFinalExamSessionEdit(TELLERAObject))

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function GetListData() As DataView
        Dim objTerm As DataRowView
        Dim objList As DataView

        objTerm = cboTerm.SelectedItem
        ' With no term selected, sessions for term 0 are requested and New is disabled, because
        ' NewItem requires a term.
        If objTerm IsNot Nothing Then
            objList = List.CampusFinalExamSessions(objTerm("DomainTermID"))
        Else
            objList = List.CampusFinalExamSessions(0)
            btnNew.Enabled = False
        End If
        objList.Sort = "Description"
        Return objList
    End Function

    Private Sub BuildFinalExamSchedule()
        Dim objWizard As frmFinalExamWizard

        Try
            If Not ItemSelected() Then Exit Sub

            Cursor = Cursors.WaitCursor
            ' The wizard receives the value of the cell whose index equals ColumnsVisible, which
            ' ViewBookings also sends as @SessionID, together with the value of cell 0.
            objWizard = New frmFinalExamWizard(dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value, dgvBrowse.RowSelected.Cells(0).Value)
            objWizard.MdiParent = MdiParent
            ' The flag is set before Show, so returning to this form after the wizard triggers a
            ' refill.
            blnRefresh = True
            objWizard.Show()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The Finally block restores the cursor even when creating or showing the wizard
            ' fails.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' Skips layout if the Publish button does not exist yet. The extra buttons line up with
        ' New. Publish sits 8 pixels below Print, and View sits 4 pixels below Publish.
        If btnPublish IsNot Nothing Then
            btnPublish.Left = btnNew.Left
            btnView.Left = btnNew.Left
            btnPublish.Top = btnPrint.Top + btnPrint.Height + 8
            btnView.Top = btnPublish.Top + btnPublish.Height + 4
        End If
    End Sub

    Protected Overrides Sub Print()
        Dim objTerm As DataRowView

        Try
            Cursor = Cursors.WaitCursor
            Report = New rptFinalExamSessions
            objTerm = cboTerm.SelectedItem
            ' Uses the same term-0 fallback as GetListData. The report gets both the session rows
            ' and a separate Rooms data set for the same term.
            If objTerm Is Nothing Then
                ReportDataSource = ReportData.CampusFinalExamSessions(0)
                DirectCast(Report, rptFinalExamSessions).Rooms = ReportData.CampusFinalExamSessionRooms(0)
            Else
                ReportDataSource = ReportData.CampusFinalExamSessions(objTerm("DomainTermID"))
                DirectCast(Report, rptFinalExamSessions).Rooms = ReportData.CampusFinalExamSessionRooms(objTerm("DomainTermID"))
            End If
            RunReport()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ViewBookings()
        Dim objSprocParams As System.Data.SqlClient.SqlParameterCollection
        Dim objData As TELLERA.Common.DataAccessComponent
        Dim objView As DataView
        Dim objBookings As TELLERA.Reservations.frmViewBookings

        Try
            If Not ItemSelected() Then Exit Sub

            objData = New TELLERA.Common.DataAccessComponent
            objSprocParams = objData.ParameterCollection()
            ' The session ID comes from the same hidden-column cell that the publish wizard uses.
            objSprocParams.Add("@SessionID", SqlDbType.Int).Value = dgvBrowse.RowSelected.Cells(dgvBrowse.ColumnsVisible).Value
            ' The second argument passes the sort order for the returned bookings.
            objView = objData.Retrieve("tellera_CAM_FinalExamScheduleBookings", "Date, TimeBookingStart, Room", objSprocParams)

            objBookings = New TELLERA.Reservations.frmViewBookings(objView)
            objBookings.FinalExamBookings = True
            objBookings.ShowOverrideDescriptionOnly = True
            objBookings.MdiParent = MdiParent
            objBookings.Show()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
