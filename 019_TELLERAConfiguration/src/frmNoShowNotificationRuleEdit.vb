' Loads a no-show (check-in) notification rule into a tabbed Windows form, keeps related controls
' consistent while the user edits, and writes the control values back to the same rule. The base
' form holds the rule; FillForm, GetFieldValues, SetLabels and SetFieldDataSources override its
' hooks, and each casts the held object to NoShowNotificationRule. FillForm assigns SelectedValue
' on combos whose items come from SetFieldDataSources, so the data sources must be bound first.
' Three helpers enforce the rules between controls: status changes, cancel reasons, and email
' options. Event handlers call these helpers, and FillForm calls them again once all values are
' loaded.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Edit form for a no-show (check-in) notification rule. The base EditForm holds the rule as
''' TELLERAObject, and every access casts it to NoShowNotificationRule.
''' </summary>
Public Class frmNoShowNotificationRuleEdit

#Region " Constructors "

    ' Class Constructor
    Public Sub New(ByVal objNoShowNotificationRule As NoShowNotificationRule)
        ' The rule passed in becomes the base form's TELLERAObject, which every override below
        ' reads and writes.
        MyBase.New(objNoShowNotificationRule)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Event Handlers "

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            ' The window caption follows the description as it is typed.
            Me.Text = txtDescription.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to both the commit and the validated events of cboStatus, so the cancel-reason state
    ''' is re-evaluated whether the user picks from the list or a typed value is validated.
    ''' </summary>
    Private Sub cboNoShowNewStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted, cboStatus.SelectedValueValidated
        Me.SetNoShowStatus()
    End Sub

    Private Sub cboPriorToAfter_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPriorToAfter.Leave
        ' The combo accepts free text, so on leaving it any text other than the two known options
        ' is reset to "Prior To". GetFieldValues treats only the exact text "After" as True.
        If cboPriorToAfter.Text <> "Prior To" AndAlso cboPriorToAfter.Text <> "After" Then
            cboPriorToAfter.Text = "Prior To"
        End If
    End Sub

    Private Sub chkNoShowChangeStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChangeStatus.CheckedChanged
        Me.SetNoShowChangeStatus()
    End Sub

    Private Sub chkSendEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendEmail.CheckedChanged
        Me.SetEmail()
    End Sub

#End Region

#Region " Message Handlers "

    ' Sets the form's properties and fills the fields.
    Protected Overrides Sub FillForm()

        ' Any failure while loading is reported through ErrorHandler, and the Finally block
        ' restores the cursor either way.
        Try

            ' Show wait cursor
            Me.Cursor = Cursors.WaitCursor

            ' Call MyBase.FillForm to enable base class functionality.
            MyBase.FillForm()

            ' The virtual-link option is shown only when web users are linked to groups, but its
            ' checked state is still loaded and saved when it is hidden.
            chkIncludeVirtualLink.Visible = Variables.TELLERASettings.LinkWebUsersToGroups
            txtDescription.Text = CType(MyBase.TELLERAObject, NoShowNotificationRule).Description
            cboHeaderMessage.SelectedValue = CType(MyBase.TELLERAObject, NoShowNotificationRule).HeaderID
            cboFooterMessage.SelectedValue = CType(MyBase.TELLERAObject, NoShowNotificationRule).FooterID
            numMinutes.Value = CType(MyBase.TELLERAObject, NoShowNotificationRule).Minutes
            ' Changing Checked here can raise CheckedChanged and run SetNoShowChangeStatus before
            ' StatusID is applied. SetNoShowChangeStatus is therefore called again at the end,
            ' after every value is in place.
            chkChangeStatus.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).ChangeStatus
            ' A stored status is restored only when status changing is on and the ID is positive.
            ' SelectNothingFlag is cleared before the stored value is assigned.
            If CType(MyBase.TELLERAObject, NoShowNotificationRule).ChangeStatus AndAlso CType(MyBase.TELLERAObject, NoShowNotificationRule).StatusID > 0 Then
                Me.cboStatus.SelectNothingFlag = False
                Me.cboStatus.SelectedValue = CType(MyBase.TELLERAObject, NoShowNotificationRule).StatusID
            End If
            cboCancelReason.SelectedValue = CType(MyBase.TELLERAObject, NoShowNotificationRule).CancelReasonID
            ' SendEmail is set before the email fields, so any clearing done by its change handler
            ' happens before the stored values are written.
            chkSendEmail.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).SendEmail
            chkIncludeVirtualLink.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).IncludeVirtualLink
            chkIncludeCancelLink.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).IncludeCancelLink
            chkIncludeCheckInLink.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).IncludeCheckInLink
            chkEmailGroup.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailGroup
            chkEmailContact.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailContact
            chkEmailAltContact.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailAltContact
            chkEmailWebUser.Checked = CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailWebUser
            txtEmailFrom.Text = CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailFrom
            txtEmailSubjectLine.Text = CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailSubjectLine
            ' The boolean timing flag is shown as one of the two combo texts, the reverse of the
            ' mapping in GetFieldValues.
            If CType(MyBase.TELLERAObject, NoShowNotificationRule).ProcessAfterBookingStarts Then
                cboPriorToAfter.Text = "After"
            Else
                cboPriorToAfter.Text = "Prior To"
            End If

            ' The room picker gets the rule ID as its parent before any rooms are assigned and
            ' before LoadRooms runs.
            rpRooms.ParentID = CType(MyBase.TELLERAObject, NoShowNotificationRule).ID
            If CType(MyBase.TELLERAObject, NoShowNotificationRule).Rooms IsNot Nothing Then
                rpRooms.Rooms = CType(MyBase.TELLERAObject, NoShowNotificationRule).Rooms
            End If
            ' Each picker uses the rule's own list when one is already held, for example after an
            ' earlier GetFieldValues. Otherwise it fetches the list by parent type and rule ID.
            If CType(MyBase.TELLERAObject, NoShowNotificationRule).Statuses IsNot Nothing Then
                pikStatuses.Items = CType(MyBase.TELLERAObject, NoShowNotificationRule).Statuses
            Else
                pikStatuses.Items = List.Statuses(Constants.StatusParentType.NoShowNotification, CType(MyBase.TELLERAObject, NoShowNotificationRule).ID)
            End If
            If CType(MyBase.TELLERAObject, NoShowNotificationRule).EventTypes IsNot Nothing Then
                pikEventTypes.Items = CType(MyBase.TELLERAObject, NoShowNotificationRule).EventTypes
            Else
                pikEventTypes.Items = List.EventTypes(Constants.EventTypeParentType.NoShowNotification, CType(MyBase.TELLERAObject, NoShowNotificationRule).ID)
            End If
            If CType(MyBase.TELLERAObject, NoShowNotificationRule).GroupTypes IsNot Nothing Then
                pikGroupTypes.Items = CType(MyBase.TELLERAObject, NoShowNotificationRule).GroupTypes
            Else
                pikGroupTypes.Items = List.GroupTypes(Constants.GroupTypeParentType.NoShowNotification, CType(MyBase.TELLERAObject, NoShowNotificationRule).ID)
            End If
            tabItem.SelectedTab = tabDescription

            ' Runs after ParentID and any held Rooms are assigned.
            rpRooms.LoadRooms()

            ' The order matters. SetNoShowChangeStatus may force "After", adjust minutes and reset
            ' the status combo, and SetNoShowStatus then decides the cancel-reason state from the
            ' resulting status.
            SetNoShowChangeStatus()
            SetNoShowStatus()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Restore cursor
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ' Gets field values from form and places them in the generic object
    Protected Overrides Sub GetFieldValues()

        ' Call MyBase.GetFieldValues to enable base class functionality
        MyBase.GetFieldValues()

        ' Every control is copied back onto the rule. The combo IDs are read through
        ' CheckValueSelected and converted with CInt.
        CType(MyBase.TELLERAObject, NoShowNotificationRule).Description = Me.txtDescription.Text
        CType(MyBase.TELLERAObject, NoShowNotificationRule).HeaderID = CInt(Me.cboHeaderMessage.CheckValueSelected())
        CType(MyBase.TELLERAObject, NoShowNotificationRule).FooterID = CInt(Me.cboFooterMessage.CheckValueSelected())
        CType(MyBase.TELLERAObject, NoShowNotificationRule).Minutes = CInt(numMinutes.Value)
        ' Only the exact text "After" saves True. Any other text saves False.
        CType(MyBase.TELLERAObject, NoShowNotificationRule).ProcessAfterBookingStarts = (Me.cboPriorToAfter.Text = "After")
        CType(MyBase.TELLERAObject, NoShowNotificationRule).ChangeStatus = chkChangeStatus.Checked
        ' StatusID is saved even when ChangeStatus is off. In that case SetNoShowChangeStatus has
        ' already set the combo's value to 0.
        CType(MyBase.TELLERAObject, NoShowNotificationRule).StatusID = CInt(Me.cboStatus.CheckValueSelected())
        CType(MyBase.TELLERAObject, NoShowNotificationRule).CancelReasonID = CInt(Me.cboCancelReason.CheckValueSelected())
        CType(MyBase.TELLERAObject, NoShowNotificationRule).SendEmail = chkSendEmail.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).IncludeVirtualLink = chkIncludeVirtualLink.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).IncludeCancelLink = chkIncludeCancelLink.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).IncludeCheckInLink = chkIncludeCheckInLink.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailGroup = chkEmailGroup.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailContact = chkEmailContact.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailAltContact = chkEmailAltContact.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailWebUser = chkEmailWebUser.Checked
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailFrom = txtEmailFrom.Text
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EmailSubjectLine = txtEmailSubjectLine.Text

        ' The picker contents replace the rule's collections, so a later FillForm reuses these
        ' lists instead of fetching them again.
        CType(MyBase.TELLERAObject, NoShowNotificationRule).EventTypes = pikEventTypes.Items
        CType(MyBase.TELLERAObject, NoShowNotificationRule).GroupTypes = pikGroupTypes.Items
        CType(MyBase.TELLERAObject, NoShowNotificationRule).Statuses = pikStatuses.Items
        CType(MyBase.TELLERAObject, NoShowNotificationRule).Rooms = rpRooms.Rooms

    End Sub

    ' Sets form controls' properties.
    Protected Overrides Sub SetLabels()

        ' Call MyBase.SetLabels to enable base class functionality.
        MyBase.SetLabels()

        Me.Text = "Check-in Notification Rule"

        ' Form's tabs
        tabDescription.Text = "Check-in Notification Rule"

        ' The labels use terminology from the settings, so group, contact, room and building names
        ' follow the configured titles.
        chkEmailGroup.Text = "Email " & Variables.TELLERASettings.GroupTitleSingular & ":"
        chkEmailContact.Text = "Email " & Variables.TELLERASettings.FirstContactTitle & ":"
        chkEmailAltContact.Text = "Email " & Variables.TELLERASettings.SecondContactTitle & ":"
        tabRooms.Text = Variables.TELLERASettings.RoomTitlePlural
        tabGroupTypes.Text = Variables.TELLERASettings.GroupTitleSingular & " Types"

        ' Builds the on-screen legend of the numbered placeholder tokens %1% to %7%, with entity
        ' names taken from the settings.
        Dim strLegend As String = "%1% = Reservation ID" & vbCrLf
        strLegend &= "%2% = " & Variables.TELLERASettings.GroupTitleSingular & " Name" & vbCrLf
        strLegend &= "%3% = Event Name" & vbCrLf
        strLegend &= "%4% = Date of First Booking" & vbCrLf
        strLegend &= "%5% = " & Variables.TELLERASettings.BuildingTitleSingular & " Code" & vbCrLf
        strLegend &= "%6% = " & Variables.TELLERASettings.RoomTitleSingular & " Code" & vbCrLf
        strLegend &= "%7% = Location"
        lblLegend.Text = strLegend
    End Sub

    ' Sets the data source for the form's combo boxes.
    Protected Overrides Sub SetFieldDataSources()

        ' Call MyBase.SetFieldDataSources to enable base class functionality
        MyBase.SetFieldDataSources()

        ' The header and footer combos each get their own call to List.Messages.
        cboHeaderMessage.DataSource = List.Messages(True)
        cboFooterMessage.DataSource = List.Messages(True)
        cboStatus.DataSource = List.Statuses(True, False, True, True, True)
        ' The rule's current cancel-reason ID is passed to the list call, so the rule must already
        ' be held here, as the constructor ensures.
        cboCancelReason.DataSource = List.CancelReasons(True, CType(MyBase.TELLERAObject, NoShowNotificationRule).CancelReasonID)

    End Sub

#End Region

#Region " Methods "

    Private Sub SetNoShowStatus()
        Try
            ' When no status is chosen, the first item is selected, so SelectedItem is set for the
            ' cast below.
            If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                cboStatus.SelectedIndex = 0
            End If

            ' The decision uses the StatusTypeID column of the bound row. A status whose type is
            ' Cancelled enables the cancel reason. Any other status resets the reason to 0 and
            ' disables it. Errors, such as an empty list, go to ErrorHandler.
            If CType(cboStatus.SelectedItem, System.Data.DataRowView).Item("StatusTypeID") = Constants.StatusType.Cancelled Then
                cboCancelReason.Enabled = True
            Else
                cboCancelReason.SelectedValue = 0
                cboCancelReason.Enabled = False
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetNoShowChangeStatus()
        Try
            ' Turning status change on unchecks and locks the cancel and check-in link options,
            ' opens the status panel, and forces the rule to run after the booking starts. For
            ' example, "Prior To" with 0 minutes becomes "After" with 15 minutes and a minimum of
            ' 1. If the text is already "After", the minutes and the minimum are left as they are.
            If chkChangeStatus.Checked Then
                chkIncludeCancelLink.Checked = False
                chkIncludeCheckInLink.Checked = False
                chkIncludeCancelLink.Enabled = False
                chkIncludeCheckInLink.Enabled = False
                pnlStatus.Enabled = True
                ' When no status is chosen, SelectNothing is called on the combo.
                If cboStatus.CheckValueSelected = 0 Then
                    cboStatus.SelectNothing()
                End If
                If cboPriorToAfter.Text <> "After" Then
                    cboPriorToAfter.Text = "After"
                    If numMinutes.Value = 0 Then
                        numMinutes.Value = 15
                    End If
                    numMinutes.MinimumValue = 1
                End If
                cboPriorToAfter.Enabled = False
            Else
                ' Turning status change off resets the status and cancel reason to 0 and
                ' re-enables the link options without checking them. It also unlocks the timing
                ' combo and allows 0 minutes again.
                cboStatus.SelectedValue = 0
                cboCancelReason.SelectedValue = 0
                chkIncludeCancelLink.Enabled = True
                chkIncludeCheckInLink.Enabled = True
                pnlStatus.Enabled = False
                cboPriorToAfter.Enabled = True
                numMinutes.MinimumValue = 0
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetEmail()
        Try
            ' Unchecking SendEmail clears every email setting, including both link options, and
            ' disables the panel. Checking it again only re-enables the panel and does not restore
            ' the cleared values.
            If chkSendEmail.Checked = False Then
                cboHeaderMessage.SelectedValue = 0
                cboFooterMessage.SelectedValue = 0
                chkIncludeVirtualLink.Checked = False
                chkIncludeCancelLink.Checked = False
                chkIncludeCheckInLink.Checked = False
                chkEmailGroup.Checked = False
                chkEmailContact.Checked = False
                chkEmailAltContact.Checked = False
                chkEmailWebUser.Checked = False
                txtEmailFrom.Text = String.Empty
                txtEmailSubjectLine.Text = String.Empty
                pnlEmail.Enabled = False
            Else
                pnlEmail.Enabled = True
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
