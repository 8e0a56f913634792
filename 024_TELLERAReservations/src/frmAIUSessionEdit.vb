''' <summary>
''' Edit form for an AIUSession: FillForm copies the session's properties into the controls, and
''' GetFieldValues writes them back. Between those two steps, the check box and status handlers
''' enable, disable or clear the dependent conflict-status combos. The group is kept in one of two
''' places, chosen by the AutoFillGroupFields setting. When it is on, a bound group combo holds it.
''' When it is off, a read-only text box shows it and intGroupID holds its ID. FillForm, GetGroup
''' and GetFieldValues all follow the same choice.
''' </summary>
Public Class frmAIUSessionEdit
    Inherits Common.BaseObjects.EditForm

    Public Sub New(ByVal objAIUSession As AIUSession)
        MyBase.New(objAIUSession)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Holds the group ID for the text box path; it is loaded in FillForm, replaced by GetGroup,
    ''' and saved by GetFieldValues only when AutoFillGroupFields is off.
    ''' </summary>
    Private intGroupID As Integer

    Private Sub btnGroupSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGroupSearch.Click
        Me.GetGroup()
    End Sub

    ''' <summary>
    ''' Wired to both events so that SetStatus reruns after a status is committed either way.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated
        Me.SetStatus()
    End Sub

    Private Sub chkOverrideExistingBookings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOverrideExistingBookings.CheckedChanged
        Me.SetOverrideConflictStatus()
    End Sub

    Private Sub chkUseCrossListStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseCrossListStatus.CheckedChanged
        Me.SetCrossListStatus()
    End Sub

    Protected Overrides Sub FillForm()

        Try
            ' The wait cursor is restored in Finally, even when an exception is passed to
            ' ErrorHandler.
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            Me.calStartDate.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            Me.calEndDate.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

            ' Every property read casts TELLERAObject to AIUSession, so a form built on another
            ' object type fails here and goes to ErrorHandler.
            Me.txtSessionCode.Text = CType(Me.TELLERAObject, AIUSession).SessionCode
            Me.txtDescription.Text = CType(Me.TELLERAObject, AIUSession).Description

            Me.calStartDate.DateSelected = CType(Me.TELLERAObject, AIUSession).StartDate
            Me.calEndDate.DateSelected = CType(Me.TELLERAObject, AIUSession).EndDate

            Me.intGroupID = CType(Me.TELLERAObject, AIUSession).GroupID
            Me.txtGroup.Text = CType(Me.TELLERAObject, AIUSession).GroupName

            Me.cboEventType.SelectedValue = CType(Me.TELLERAObject, AIUSession).EventTypeID
            Me.cboSetupType.SelectedValue = CType(Me.TELLERAObject, AIUSession).SetupTypeID
            Me.cboReservationSource.SelectedValue = CType(Me.TELLERAObject, AIUSession).ReservationSourceID
            Me.cboStatus.SelectedValue = CType(Me.TELLERAObject, AIUSession).StatusID
            Me.cboConflictStatus.SelectedValue = CType(Me.TELLERAObject, AIUSession).ConflictStatusID
            Me.chkUseCrossListStatus.Checked = CType(Me.TELLERAObject, AIUSession).UseCrossListStatus
            Me.cboCrossListConflictStatus.SelectedValue = CType(Me.TELLERAObject, AIUSession).CrossListStatusID
            Me.chkOverrideExistingBookings.Checked = CType(Me.TELLERAObject, AIUSession).OverrideExistingBookings
            Me.cboOverrideConflictStatus.SelectedValue = CType(Me.TELLERAObject, AIUSession).OverrideConflictStatusID

            ' With AutoFillGroupFields on, the bound combo shows the group and the text box is
            ' hidden; otherwise the combo is hidden. GetGroup later tests txtGroup.Visible to tell
            ' which mode is active.
            If TELLERA.Common.Globals.Variables.TELLERASettings.AutoFillGroupFields Then
                Me.cboGroup.DataSource = TELLERA.Common.List.Groups(False)
                Me.cboGroup.DisplayMember = "Description"
                Me.cboGroup.ValueMember = "ID"

                ' Only a saved session (SessionID not 0) gets its group preselected; a new session
                ' leaves the combo at its default.
                If CType(Me.TELLERAObject, AIUSession).SessionID <> 0 Then
                    Me.cboGroup.SelectNothingFlag = False
                    Me.cboGroup.SelectedValue = CType(Me.TELLERAObject, AIUSession).GroupID
                End If

                Me.txtGroup.Visible = False
            Else
				Me.cboGroup.Visible = False
            End If

            ' These calls run after all values are loaded so that control enabling matches the
            ' loaded state. An unchecked box also resets its combo to 0, so a stored ID without
            ' its flag is cleared on screen.
            Me.SetCrossListStatus()

            Me.SetOverrideConflictStatus()

            Me.SetStatus()

		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Set on first activation so that the block below runs once per form instance, while the audit
    ''' tab check runs on every activation.
    ''' </summary>
    Private _bln As Boolean

    Protected Overrides Sub FormActivated()

        Try
            If Not _bln Then
                _bln = True

                ' A new session (SessionID 0) is marked as changed as soon as the form first
                ' shows.
                If CType(Me.TELLERAObject, AIUSession).SessionID = 0 Then
                    Me.DataChanged = True
                End If

                ' When StatusID equals -9999, the status combo is emptied and SetStatus reruns,
                ' which also disables and clears the conflict status.
                If CType(Me.TELLERAObject, AIUSession).StatusID = -9999 Then
                    Me.cboStatus.SelectNothing()
                    Me.SetStatus()
                End If

				' Clears any conflict status loaded in FillForm if SetStatus left the combo
				' disabled.
				If (Not Me.cboConflictStatus.Enabled) Then
					Me.cboConflictStatus.SelectNothing()
				End If

                Me.tabItem.TabStop = True
            End If

            If Me.tabItem.Contains(Me.tabAudit) Then
                Me.tabItem.TabPages.Remove(Me.tabAudit)
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub SetOverrideConflictStatus()

        Try
            ' When the box is unchecked, the combo is set to 0 before being disabled, so
            ' GetFieldValues saves the reset value rather than the old one.
            If Me.chkOverrideExistingBookings.Checked = True Then
                Me.lblOverrideConflictStatus.Enabled = True
                Me.cboOverrideConflictStatus.Enabled = True
            Else
                Me.cboOverrideConflictStatus.SelectedValue = 0
                Me.cboOverrideConflictStatus.Enabled = False
                Me.lblOverrideConflictStatus.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetCrossListStatus()

        Try
            If Me.chkUseCrossListStatus.Checked = True Then
                Me.lblCrossListConflictStatus.Enabled = True
                Me.cboCrossListConflictStatus.Enabled = True
            Else
                ' This is the same reset-then-disable pattern, applied to the cross-list conflict
                ' status.
                Me.cboCrossListConflictStatus.SelectedValue = 0
                Me.cboCrossListConflictStatus.Enabled = False
                Me.lblCrossListConflictStatus.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub GetGroup()

        Try

            Dim GroupBrowse As New frmGroupBrowse
            ' Any dialog result other than Cancel is taken as a selection; the dialog is disposed
            ' after either outcome.
            If GroupBrowse.ShowDialog(Me) <> DialogResult.Cancel Then
                Me.intGroupID = GroupBrowse.GroupID

                If Me.txtGroup.Visible Then
                    Me.txtGroup.Text = GroupBrowse.GroupName
                Else
                    ' In combo mode the list is reloaded before the new ID is selected, so the
                    ' combo is rebuilt with fresh group data.
                    Me.cboGroup.DataSource = TELLERA.Common.List.Groups(False)
                    Me.cboGroup.DisplayMember = "Description"
                    Me.cboGroup.ValueMember = "ID"

                    Me.cboGroup.SelectNothingFlag = False
                    Me.cboGroup.SelectedValue = Me.intGroupID
                End If
            End If

            GroupBrowse.Dispose()
            GroupBrowse = Nothing

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub SetStatus()
        Try
            ' Conflict status is enabled only when a status is selected and its row's StatusTypeID
            ' is Tentative. The no-selection case and the non-Tentative case both jump to the same
            ' label, which disables and clears it. For example, picking a Tentative status enables
            ' the combo, and then picking any other type clears it.
            If Not Me.cboStatus.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then
                ' SelectedItem is cast to DataRowView, so this depends on cboStatus being bound to
                ' rows that have a StatusTypeID column.
                If CType(Me.cboStatus.SelectedItem, DataRowView)("StatusTypeID") = TELLERA.Common.Constants.StatusType.Tentative Then
                    Me.cboConflictStatus.Enabled = True
                    Me.lblConflictStatus.Enabled = True
                Else
                    GoTo DisableConflictStatus
                End If
            Else
DisableConflictStatus:
                Me.cboConflictStatus.Enabled = False
                Me.lblConflictStatus.Enabled = False
                Me.cboConflictStatus.SelectNothing()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        CType(Me.TELLERAObject, AIUSession).SessionCode = Me.txtSessionCode.Text
        CType(Me.TELLERAObject, AIUSession).Description = Me.txtDescription.Text

        CType(Me.TELLERAObject, AIUSession).StartDate = Me.calStartDate.DateSelected
        CType(Me.TELLERAObject, AIUSession).EndDate = Me.calEndDate.DateSelected

        ' The group is read from the same source FillForm chose, either the combo or intGroupID,
        ' according to the setting.
        If TELLERA.Common.Globals.Variables.TELLERASettings.AutoFillGroupFields Then
            CType(Me.TELLERAObject, AIUSession).GroupID = Me.cboGroup.CheckValueSelected
        Else
            CType(Me.TELLERAObject, AIUSession).GroupID = Me.intGroupID
        End If

        CType(Me.TELLERAObject, AIUSession).EventTypeID = Me.cboEventType.CheckValueSelected
        CType(Me.TELLERAObject, AIUSession).SetupTypeID = Me.cboSetupType.CheckValueSelected
        CType(Me.TELLERAObject, AIUSession).ReservationSourceID = Me.cboReservationSource.CheckValueSelected
        CType(Me.TELLERAObject, AIUSession).StatusID = Me.cboStatus.CheckValueSelected
        CType(Me.TELLERAObject, AIUSession).ConflictStatusID = Me.cboConflictStatus.CheckValueSelected
        CType(Me.TELLERAObject, AIUSession).UseCrossListStatus = Me.chkUseCrossListStatus.Checked
        CType(Me.TELLERAObject, AIUSession).CrossListStatusID = Me.cboCrossListConflictStatus.CheckValueSelected
        CType(Me.TELLERAObject, AIUSession).OverrideExistingBookings = Me.chkOverrideExistingBookings.Checked
        CType(Me.TELLERAObject, AIUSession).OverrideConflictStatusID = Me.cboOverrideConflictStatus.CheckValueSelected
        ' Records whether a conflict status was required, which is true only while SetStatus has
        ' the combo enabled (a Tentative status is selected).
        CType(Me.TELLERAObject, AIUSession).ConflictStatusRequired = cboConflictStatus.Enabled

    End Sub
    Protected Overrides Sub SetLabels()

        MyBase.SetLabels()

        ' The label uses the configured singular group title with a colon appended.
        Me.lblGroup.Text = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & ":"

    End Sub

    Protected Overrides Sub SetFieldDataSources()

        MyBase.SetFieldDataSources()

        ' Each list receives the session's current ID for its field.
        Me.cboEventType.DataSource = TELLERA.Common.List.EventTypes(True, CType(Me.TELLERAObject, AIUSession).EventTypeID)
        Me.cboSetupType.DataSource = TELLERA.Common.List.SetupTypes(True, False, False, CType(Me.TELLERAObject, AIUSession).SetupTypeID)
        Me.cboReservationSource.DataSource = TELLERA.Common.List.ReservationSources(True, CType(Me.TELLERAObject, AIUSession).ReservationSourceID)
        ' The four status lists share the same current user ID. The main status list differs from
        ' the conflict list only in its fourth argument, and the cross-list and override lists
        ' differ from the conflict list only in their first argument.
        Me.cboStatus.DataSource = TELLERA.Common.List.Statuses(False, True, False, True, True, True, True, CType(Me.TELLERAObject, AIUSession).StatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
        Me.cboConflictStatus.DataSource = TELLERA.Common.List.Statuses(False, True, False, False, True, True, True, CType(Me.TELLERAObject, AIUSession).ConflictStatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
        Me.cboCrossListConflictStatus.DataSource = TELLERA.Common.List.Statuses(True, True, False, False, True, True, True, CType(Me.TELLERAObject, AIUSession).CrossListStatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
        Me.cboOverrideConflictStatus.DataSource = TELLERA.Common.List.Statuses(True, True, False, False, True, True, True, CType(Me.TELLERAObject, AIUSession).OverrideConflictStatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)

    End Sub

End Class
