' Collects publish settings for one term and domain, saves them to the domain record, and then
' runs the publish through frmOptimizeProgress. On load, FillForm reads the term's scenario and
' binds the status, reservation-source and notification lists. It then calls SetDomain, which
' copies the stored domain values into those controls. The unassigned-room ID is shared state:
' SetDomain sets it, GetRoom replaces it, and Publish will not continue while it is zero. Publish
' checks the scenario and the room, writes the controls back through SaveDomain, asks for
' confirmation, and closes the form with OK or Cancel depending on the progress form's flags.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmPublish
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Scenario of the term, filled by SetScenario. It stays zero if loading the term fails, and
    ''' then Publish skips the scenario checks.
    ''' </summary>
    Private intScenarioID As Integer
    ''' <summary>
    ''' Room for unassigned courses. It starts from the domain record and is replaced only when the
    ''' room picker returns OK.
    ''' </summary>
    Private intUnassignedRoomID As Integer
    Private intDomainTermID As Integer
    Private intDomainID As Integer
    ''' <summary>
    ''' Loaded by SetDomain, changed and saved by SaveDomain, and reloaded by Publish when the user
    ''' declines the final prompt.
    ''' </summary>
    Private objCurrentDomain As Domain
    Private strTerm As String
    Private strSISTermID As String
    ''' <summary>
    ''' Copied to the progress form when Publish runs, so it must be set before the user presses
    ''' Publish.
    ''' </summary>
    Public Property DoNotSync As Boolean

    ''' <summary>
    ''' Only stores the identifiers and the term name. All loading waits for the Load event.
    ''' </summary>
    Public Sub New(ByVal intDomainTerm As Integer, ByVal strSISTerm As String, ByVal intDomain As Integer, ByVal strTermName As String)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        intDomainTermID = intDomainTerm
        intDomainID = intDomain
        strSISTermID = strSISTerm
        strTerm = strTermName


    End Sub
    Private Sub frmPublish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnPublish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPublish.Click

        Publish()

    End Sub

    Private Sub btnSearchRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchRoom.Click

        GetRoom()

    End Sub
    ''' <summary>
    ''' Labels use the configured singular titles, so a room title of "Room" gives "Room for
    ''' Unassigned Courses:". SetDomain runs last because assigning SelectedValue only selects an
    ''' item that is already in the bound DataSource.
    ''' </summary>
    Private Sub FillForm()

        Try

            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & " for Unassigned Courses:"
            lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            gbDomain.Text = Variables.TELLERASettings.DomainTitleSingular & " Settings"

            txtTerm.Text = strTerm
            Me.SetScenario()
            cboStatus.DataSource = List.Statuses(False, True, False, True, True, True, True, -9999, Variables.TELLERAUser.ID, False, True)
            cboConflictStatus.DataSource = List.Statuses(False, True, False, False, True, True, True, -9999, Variables.TELLERAUser.ID, False, True)
            cboCrossListConflictStatus.DataSource = List.Statuses(False, True, False, False, True, True, False, -9999, Variables.TELLERAUser.ID, False, True)
            cboOverrideConflictStatus.DataSource = List.Statuses(True, True, False, False, True, True, True, -9999, Variables.TELLERAUser.ID, False, True)
            cboReservationSource.DataSource = TELLERA.Common.List.ReservationSources(True, -9999)
            cboNotificationMode.DataSource = TELLERA.Common.LocalList.CampusNotificationModes
            Me.SetDomain()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Loads the Term by the domain term ID and keeps its scenario ID and description.
    ''' </summary>
    Private Sub SetScenario()

        Try

            Dim objTerm As New Term
            objTerm.Load(intDomainTermID)
            intScenarioID = objTerm.ScenarioID
            txtActiveScenario.Text = objTerm.ScenarioDescription

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub Publish()

        Try

            ' VB converts the Integer to Boolean, so any nonzero scenario ID is True and zero
            ' skips both scenario checks.
            If intScenarioID Then

                Dim objScenario As New Scenario
                objScenario.Load(intScenarioID)

                ' Each failed check throws. The Catch at the end passes the exception to
                ' ErrorHandler, and the form stays open with nothing saved.
                If objScenario.Invalidated Then

                    Throw New Exception("Scenario has been invalidated by a previously Published Scenario on a different Term. This Scenario must be re-run. Publishing cannot continue.", Variables.TELLERAException)

                ElseIf Functions.ScenarioConflictsExist(intScenarioID) Then

                    Throw New Exception("Scenario is invalid due to conflicts and cannot be published." & vbCrLf & _
                                        "For more information, please search the Knowledge Base on www.helpdesk.example for 'Scenario conflicts' or contact our Customer Support Department at 800-555-0100 or email support@helpdesk.example.", Variables.TELLERAException)

                End If

            End If

            If intUnassignedRoomID = 0 Then

                ' Focus is moved before the throw so that the user lands on the room search button
                ' after the error is shown.
                btnSearchRoom.Focus()

                Throw New Exception(Variables.TELLERASettings.RoomTitleSingular & " for Unassigned Courses is required.", Variables.TELLERAException)

            End If

            ' Warns only when the combo is enabled and CreateAndBump is selected. Answering No
            ' returns before the domain is saved.
            If cboNotificationMode.Enabled AndAlso cboNotificationMode.CheckValueSelected = Constants.CampusNotificationMode.CreateAndBump Then

                Dim strMessage As String
                strMessage = "Please be advised that publishing with Notification Mode as 'New Bookings and Bumped Bookings' will result in slow processing time. You may wish to perform this action at the end of your day or when TELLERA activity can be suspended for an extended period of time." & vbCrLf & _
                "Do you wish to continue?"
                If MessageBox.Show(strMessage, "Notifications", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                    Return

                End If

            End If

            ' The domain is saved before the final prompt, so the chosen settings are kept even if
            ' the user then declines to publish.
            If Not SaveDomain() Then

                Return

            End If

            If MessageBox.Show("You are about to Publish the term. Is it OK to continue?", "Publish", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                ' Declining replaces the in-memory domain with a fresh load of the same ID, so the
                ' object again matches the stored record.
                objCurrentDomain = New Domain
                objCurrentDomain.Load(intDomainID)
                Return

            End If

            ' The progress form does the work modally, using the scenario, the domain term and the
            ' SIS term.
            Dim frmOptimizeProgress As New frmOptimizeProgress(intScenarioID, intDomainTermID, strSISTermID, False, True, False)
            frmOptimizeProgress.DoNotSync = Me.DoNotSync
            frmOptimizeProgress.ShowDialog(Me.MdiParent)

            ' Flags are checked in order: general errors first, then course sync. SISErrors only
            ' decides whether the success message appears; with SIS errors the form still closes
            ' with OK, just without the message.
            If frmOptimizeProgress.Errors Then

                frmOptimizeProgress.Dispose()
                frmOptimizeProgress = Nothing

                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()

                Return

            ElseIf Not frmOptimizeProgress.CourseSyncSuccessful Then

                ' The sync-in-progress message is skipped when CoursesWithRecordStateAbort is set,
                ' but the form still closes with Cancel.
                If Not frmOptimizeProgress.CoursesWithRecordStateAbort Then MessageBox.Show("Another User is in the process of synching Courses for this Term. Try again after a few minutes.", "Optimize", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmOptimizeProgress.Dispose()
                frmOptimizeProgress = Nothing
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Return

            ElseIf Not frmOptimizeProgress.SISErrors Then

                MessageBox.Show("Term Published successfully.", "Publish", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            frmOptimizeProgress.Dispose()
            frmOptimizeProgress = Nothing

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub SetDomain()

        Try

            objCurrentDomain = New Domain
            objCurrentDomain.Load(intDomainID)

            'Summary
            txtDomain.Text = objCurrentDomain.Description

            'Defaults
            cboStatus.SelectedValue = objCurrentDomain.StatusID
            cboConflictStatus.SelectedValue = objCurrentDomain.ConflictStatusID
            cboCrossListConflictStatus.SelectedValue = objCurrentDomain.CrossListStatusID
            chkOverrideExistingBookings.Checked = objCurrentDomain.OverrideExistingBookings
            cboOverrideConflictStatus.SelectedValue = objCurrentDomain.OverrideConflictStatusID
            cboReservationSource.SelectedValue = objCurrentDomain.ReservationSourceID
            intUnassignedRoomID = objCurrentDomain.UnassignedRoomID
            ' With no campus default group, any campus unit that has GroupID 0 blocks publishing.
            ' Read returns True as soon as one such row exists.
            If Variables.TELLERASettings.CampusDefaultGroupID = 0 Then

                Dim oRow As Data.DataTableReader
                oRow = (New Common.DataAccessComponent).ExecuteReader("SELECT ID FROM dbo.tblCampusUnit WHERE GroupID = 0")
                Dim blnUnitsWithoutGroup As Boolean = oRow.Read
                oRow.Close()
                If blnUnitsWithoutGroup Then

                    Throw New Exception("The Campus parameter 'Default Group' is set to '(none)' and " & Variables.TELLERASettings.AcademicUnitTitlePlural & " exist without a " & Variables.TELLERASettings.GroupTitleSingular & ". " & Variables.TELLERASettings.GroupTitlePlural & " must be specified in order to Publish.", Variables.TELLERAException)

                End If

            End If
            ' Shows the stored room description. GetRoom later replaces it with the building name
            ' and room code.
            txtRoomDescription.Text = objCurrentDomain.UnassignedRoom

            'Notifications
            cboNotificationMode.Enabled = True
            cboNotificationMode.SelectedValue = objCurrentDomain.NotificationMode

        Catch ex As Exception

            ' Any load failure, including the group check above, closes the form, so Publish never
            ' runs on a partly filled form.
            ErrorHandler(ex)
            Me.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Copies the controls back into the domain. GroupID and EventTypeID come from the campus
    ''' settings, not from controls. If an exception occurs, the function ends without a Return and
    ''' yields the default False, so Publish stops.
    ''' </summary>
    Private Function SaveDomain() As Boolean

        Try

            'Defaults
            objCurrentDomain.StatusID = cboStatus.CheckValueSelected
            objCurrentDomain.ConflictStatusID = cboConflictStatus.CheckValueSelected
            objCurrentDomain.CrossListStatusID = cboCrossListConflictStatus.CheckValueSelected
            objCurrentDomain.OverrideExistingBookings = chkOverrideExistingBookings.Checked
            objCurrentDomain.OverrideConflictStatusID = cboOverrideConflictStatus.CheckValueSelected
            objCurrentDomain.GroupID = Variables.TELLERASettings.CampusDefaultGroupID
            objCurrentDomain.EventTypeID = Variables.TELLERASettings.CampusDefaultEventTypeID
            objCurrentDomain.ReservationSourceID = cboReservationSource.CheckValueSelected
            objCurrentDomain.UnassignedRoomID = intUnassignedRoomID

            'Notifications
            objCurrentDomain.NotificationMode = cboNotificationMode.CheckValueSelected

            ' When Save fails and the domain is not marked Invalid, focus moves to the field the
            ' domain reports and False is returned.
            If Not objCurrentDomain.Save AndAlso Not objCurrentDomain.Invalid Then

                BaseObjects.Functions.SelectField(Me, objCurrentDomain.SelectedFieldName)
                Return False

            End If

            Return True

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Function
    ''' <summary>
    ''' Opens the room picker limited to OverrideDescriptionRoomsOnly rooms. Only an OK result
    ''' changes the room. For example, building "Hall" with code "101" shows "Hall 101".
    ''' </summary>
    Private Sub GetRoom()

        Try

            Dim frmPickRoom As New Reservations.frmRoomPicker
            frmPickRoom.OverrideDescriptionRoomsOnly = True
            If frmPickRoom.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                intUnassignedRoomID = frmPickRoom.RoomID
                txtRoomDescription.Text = frmPickRoom.BuildingName & " " & frmPickRoom.RoomCode

            End If

            ' The picker is disposed whatever result it returned.
            frmPickRoom.Dispose()
            frmPickRoom = Nothing

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

End Class
