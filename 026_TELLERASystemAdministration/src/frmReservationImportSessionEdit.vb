''' <summary>
''' Edit form for a reservation import session, moving its description, event type, setup type,
''' reservation source, status, conflict status and override settings between controls and the
''' session object held by the base edit form. SetFieldDataSources loads the lists, FillForm copies
''' the object's values into the controls, and GetFieldValues copies them back. Two enabling rules
''' keep the form consistent. The conflict status list is usable only when the chosen status has the
''' Proposed status type, and the override conflict status list only when override existing bookings
''' is checked; both rules are reapplied after loading and whenever the user changes those controls.
''' </summary>
Public Class frmReservationImportSessionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Public Sub New(objSession As ReservationImportSession)
        MyBase.New(objSession)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Handling both events reapplies the conflict status rule on a committed list pick and also
    ''' when the control raises SelectedValueValidated.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated
        SetStatus()
    End Sub

    Private Sub chkOverrideExistingBookings_CheckedChanged(sender As Object, e As EventArgs) Handles chkOverrideExistingBookings.CheckedChanged
        SetOverrideConflictStatus()
    End Sub

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            txtDescription.Text = CType(TELLERAObject, ReservationImportSession).Description
            cboEventType.SelectedValue = CType(TELLERAObject, ReservationImportSession).EventTypeID
            cboSetupType.SelectedValue = CType(TELLERAObject, ReservationImportSession).SetupTypeID
            cboReservationSource.SelectedValue = CType(TELLERAObject, ReservationImportSession).ReservationSourceID
            cboStatus.SelectedValue = CType(TELLERAObject, ReservationImportSession).StatusID
            cboConflictStatus.SelectedValue = CType(TELLERAObject, ReservationImportSession).ConflictStatusID
            chkOverrideExistingBookings.Checked = CType(TELLERAObject, ReservationImportSession).OverrideExistingBookings
            cboOverrideConflictStatus.SelectedValue = CType(TELLERAObject, ReservationImportSession).OverrideConflictStatusID
            ' Runs after the stored values are loaded, so a saved override status or conflict
            ' status that the rules do not allow is cleared on screen, and that cleared value is
            ' what GetFieldValues will later save.
            SetOverrideConflictStatus()
            SetStatus()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The Finally block restores the cursor even when ErrorHandler has dealt with a load
            ' failure.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(TELLERAObject, ReservationImportSession).Description = txtDescription.Text
        CType(TELLERAObject, ReservationImportSession).EventTypeID = CInt(cboEventType.CheckValueSelected())
        CType(TELLERAObject, ReservationImportSession).SetupTypeID = CInt(cboSetupType.CheckValueSelected())
        CType(TELLERAObject, ReservationImportSession).ReservationSourceID = CInt(cboReservationSource.CheckValueSelected())
        CType(TELLERAObject, ReservationImportSession).StatusID = CInt(cboStatus.CheckValueSelected())
        CType(TELLERAObject, ReservationImportSession).ConflictStatusID = CInt(cboConflictStatus.CheckValueSelected())
        CType(TELLERAObject, ReservationImportSession).OverrideExistingBookings = chkOverrideExistingBookings.Checked
        CType(TELLERAObject, ReservationImportSession).OverrideConflictStatusID = CInt(cboOverrideConflictStatus.CheckValueSelected())
        ' Derived from the enabled state rather than the value. A Proposed-type status gives True.
        ' Any other status, or none, gives False, and the conflict status saved on the line above
        ' then comes from the cleared combo.
        CType(TELLERAObject, ReservationImportSession).ConflictStatusRequired = cboConflictStatus.Enabled
    End Sub

    ''' <summary>
    ''' Guards the one-time setup below so that it runs only on the first call of FormActivated.
    ''' </summary>
    Dim mbFormActivated As Boolean
    Protected Overrides Sub FormActivated()
        Try
            If Not mbFormActivated Then
                mbFormActivated = True
                ' An object with ID 0 is flagged as changed before any edit is made.
                If TELLERAObject.ID = 0 Then
                    DataChanged = True
                End If
                ' An unset status is explicitly cleared in the combo, and the rule is reapplied so
                ' that conflict status starts disabled.
                If CType(TELLERAObject, ReservationImportSession).StatusID = TELLERA.Common.Constants.EMSIDNothing Then
                    cboStatus.SelectNothing()
                    SetStatus()
                End If
                If Not cboConflictStatus.Enabled Then
                    cboConflictStatus.SelectNothing()
                End If
                tabItem.TabStop = True
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetStatus()
        Dim pbDisableConflictStatus As Boolean
        Try
            ' The list is enabled only when the selected row's StatusTypeID equals Proposed. No
            ' selection and every other type both fall to the disabling branch.
            If Not cboStatus.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                If CType(cboStatus.SelectedItem, Data.DataRowView)("StatusTypeID") = TELLERA.Common.Constants.StatusType.Proposed Then
                    cboConflictStatus.Enabled = True
                    lblConflictStatus.Enabled = True
                Else
                    pbDisableConflictStatus = True
                End If
            Else
                pbDisableConflictStatus = True
            End If
            If pbDisableConflictStatus Then
                cboConflictStatus.Enabled = False
                lblConflictStatus.Enabled = False
                ' Clearing the selection as well as disabling the list stops a stale conflict
                ' status from being written back by GetFieldValues.
                cboConflictStatus.SelectNothing()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetOverrideConflictStatus()
        Try
            If chkOverrideExistingBookings.Checked Then
                lblOverrideConflictStatus.Enabled = True
                cboOverrideConflictStatus.Enabled = True
            Else
                ' Unchecking the box resets the override status to 0, so that 0 is the value saved
                ' for it.
                cboOverrideConflictStatus.SelectedValue = 0
                cboOverrideConflictStatus.Enabled = False
                lblOverrideConflictStatus.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        Me.cboEventType.DataSource = TELLERA.Common.List.EventTypes(True, CType(TELLERAObject, ReservationImportSession).EventTypeID)
        Me.cboSetupType.DataSource = TELLERA.Common.List.SetupTypes(True, False, False, CType(TELLERAObject, ReservationImportSession).SetupTypeID)
        Me.cboReservationSource.DataSource = TELLERA.Common.List.ReservationSources(True, CType(TELLERAObject, ReservationImportSession).ReservationSourceID)
        ' The three Statuses lists differ only in their first and fourth flags. Each is given the
        ' object's current ID and the current user's ID.
        Me.cboStatus.DataSource = TELLERA.Common.List.Statuses(False, True, False, True, True, True, True, CType(TELLERAObject, ReservationImportSession).StatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
        Me.cboConflictStatus.DataSource = TELLERA.Common.List.Statuses(False, True, False, False, True, True, True, CType(TELLERAObject, ReservationImportSession).ConflictStatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
        Me.cboOverrideConflictStatus.DataSource = TELLERA.Common.List.Statuses(True, True, False, False, True, True, True, CType(TELLERAObject, ReservationImportSession).OverrideConflictStatusID, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
    End Sub

End Class
