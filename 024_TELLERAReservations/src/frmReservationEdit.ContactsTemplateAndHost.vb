' Fills the group/contact section of the reservation edit form and its web template picker.
' Choosing a first or second contact copies that contact's phone, fax and email into read-only
' boxes, and uses the group's values held in form fields when the contact's value is blank.
' SetWebTemplate either loads a fixed template list at once or hands off to SetWebTemplatesAsync,
' which gets LDAP group names on a background task before filling the combo. The
' blnLoadingTemplates flag is shared between these two, so a synchronous load that runs while the
' async one is waiting makes the async one skip its list fill.
Imports TELLERA.Common
Imports DevExpress.XtraGrid
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.PermissionEnums
Imports TELLERA.Common.StatusEnums

Partial Public Class frmReservationEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

	''' <summary>
	''' Clears the three boxes first, so a contact with no values never shows data left over from
	''' the previous choice. A selected contact gets its own value, or the group's value when its
	''' own is null or empty. For example, a contact whose Phone is "" gets strGroupPhone and the
	''' saved group phone label.
	''' </summary>
	Private Sub SetFirstContact()
		Try
			txtFirstContactPhone.Text = String.Empty
			txtFirstContactFax.Text = String.Empty
			txtFirstContactEmail.Text = String.Empty
			If Not cboFirstContact.CheckValueSelected = Constants.EMSIDNothing Then
				Dim drv As DataRowView = cboFirstContact.SelectedItem
				' The label texts are captured once, on first use, before any contact overwrites
				' them, so later fallbacks can restore the group's labels.
				If strGroupPhoneLabel = Nothing Then strGroupPhoneLabel = lcbPhoneLabel.Text
				If strGroupFaxLabel = Nothing Then strGroupFaxLabel = lcbFaxLabel.Text
				If Not Nz(drv("Phone"), String.Empty).Length = 0 Then
					lcbPhoneLabel.LabelText = drv("PhoneLabel")
					txtFirstContactPhone.Text = drv("Phone")
				Else
					lcbPhoneLabel.LabelText = strGroupPhoneLabel
					txtFirstContactPhone.Text = strGroupPhone
				End If
				If Not Nz(drv("Fax"), String.Empty).Length = 0 Then
					lcbFaxLabel.LabelText = drv("FaxLabel")
					txtFirstContactFax.Text = drv("Fax")
				Else
					lcbFaxLabel.LabelText = strGroupFaxLabel
					txtFirstContactFax.Text = strGroupFax
				End If
				If Not Nz(drv("EmailAddress"), String.Empty).Length = 0 Then
					txtFirstContactEmail.Text = drv("EmailAddress")
				Else
					txtFirstContactEmail.Text = strGroupEmailAddress
				End If

				txtFirstContactTemp.Text = String.Empty
				' A selected value of 0 enables the temporary-name box and moves focus to it.
				' Every other contact disables that box.
				If cboFirstContact.SelectedValue = 0 Then
					txtFirstContactTemp.Enabled = True
					lblFirstContactTemp.Enabled = True
					txtFirstContactTemp.Focus()
				Else
					txtFirstContactTemp.Enabled = False
					lblFirstContactTemp.Enabled = False
				End If
			Else
				' No contact is selected, so the labels fall back to the default labels in the
				' settings. The info panel below is enabled in both branches.
				lcbPhoneLabel.LabelText = TELLERASettings.DefaultPhone1Label
				lcbFaxLabel.LabelText = TELLERASettings.DefaultPhone2Label
				txtFirstContactTemp.Text = String.Empty
				txtFirstContactPhone.Text = String.Empty
				txtFirstContactFax.Text = String.Empty
				txtFirstContactEmail.Text = String.Empty
				lblFirstContactTemp.Enabled = False
				txtFirstContactTemp.Enabled = False
			End If
			pnlFirstContactInfo.Enabled = True
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub


	Protected Overrides Sub SetLabels()
		gbGroup.Text = TELLERASettings.GroupTitleSingular & "/Contacts"

		lblGroup.Text = TELLERASettings.GroupTitleSingular & ":"
		lblFirstContact.Text = TELLERASettings.FirstContactTitle & ":"
		lblSecondContact.Text = TELLERASettings.SecondContactTitle & ":"
		lblBillingReference.Text = TELLERASettings.BillingReferenceTitleSingular & ":"
		lblPONumber.Text = TELLERASettings.PONumberTitle & ":"
		lblSalesCategory.Text = TELLERASettings.SalesCategoryTitleSingular & ":"
		lblBillToGroup.Text = TELLERASettings.GroupTitleSingular & ":"
		lblPaymentType.Text = TELLERASettings.PaymentTypeTitleSingular & ":"
		lblEventCoordinator.Text = TELLERASettings.EventCoordinatorTitle & ":"
		lblSalesperson.Text = TELLERASettings.SalespersonTitle & ":"
		lblReservationNumber.Text = "Reservation No. " & DirectCast(TELLERAObject, Reservation).ID
		Me.Text = "Reservation No. " & DirectCast(TELLERAObject, Reservation).ID

		lcbPhoneLabel.DataSource = LocalList.PhoneFaxLabels
		lcbFaxLabel.DataSource = LocalList.PhoneFaxLabels
		lcbAltPhoneLabel.DataSource = LocalList.PhoneFaxLabels
		lcbAltFaxLabel.DataSource = LocalList.PhoneFaxLabels


		lcbPhoneLabel.LabelText = DirectCast(TELLERAObject, Reservation).PhoneLabel
		lcbFaxLabel.LabelText = DirectCast(TELLERAObject, Reservation).FaxLabel
		lcbAltPhoneLabel.LabelText = DirectCast(TELLERAObject, Reservation).AltPhoneLabel
		lcbAltFaxLabel.LabelText = DirectCast(TELLERAObject, Reservation).AltFaxLabel
	End Sub


	Private Sub SetSecondContact()
		Try
			txtSecondContactPhone.Text = String.Empty
			txtSecondContactFax.Text = String.Empty
			txtSecondContactEmail.Text = String.Empty
			' Unlike the first contact, -1 also counts as no selection here. The labels always
			' come from the contact row, with no group-label fallback, and the panel is disabled
			' when nothing is chosen.
			If Not cboSecondContact.CheckValueSelected = Constants.EMSIDNothing AndAlso Not cboSecondContact.CheckValueSelected = -1 Then
				Dim drv As DataRowView = cboSecondContact.SelectedItem

				lcbAltPhoneLabel.LabelText = drv("PhoneLabel")
				lcbAltFaxLabel.LabelText = drv("FaxLabel")
				If Not Nz(drv("Phone"), "").Length = 0 Then
					txtSecondContactPhone.Text = drv("Phone")
				Else
					txtSecondContactPhone.Text = strGroupPhone
				End If

				If Not Nz(drv("Fax"), "").Length = 0 Then
					txtSecondContactFax.Text = drv("Fax")
				Else
					txtSecondContactFax.Text = strGroupFax
				End If

				If Not Nz(drv("EmailAddress"), "").Length = 0 Then
					txtSecondContactEmail.Text = drv("EmailAddress")
				Else
					txtSecondContactEmail.Text = strGroupEmailAddress
				End If

				txtSecondContactTemp.Text = String.Empty
				If cboSecondContact.SelectedValue = 0 Then
					txtSecondContactTemp.Enabled = True
					lblSecondContactTemp.Enabled = True
					txtSecondContactTemp.Focus()
				Else
					txtSecondContactTemp.Enabled = False
					lblSecondContactTemp.Enabled = False
				End If
				pnlSecondContactInfo.Enabled = True
			Else
				lcbAltPhoneLabel.LabelText = TELLERASettings.DefaultPhone1Label
				lcbAltFaxLabel.LabelText = TELLERASettings.DefaultPhone2Label
				txtSecondContactTemp.Text = String.Empty
				txtSecondContactPhone.Text = String.Empty
				txtSecondContactFax.Text = String.Empty
				txtSecondContactEmail.Text = String.Empty
				lblSecondContactTemp.Enabled = False
				txtSecondContactTemp.Enabled = False
				pnlSecondContactInfo.Enabled = False
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

    Private Sub SetWebTemplate()
        SetWebTemplate(False)
    End Sub

    Private Sub SetWebTemplate(blnInitialize As Boolean)
        Try
			' With no web user (ID 0) or with the multi-room-blocks license, the list loads
			' synchronously and the picker stays disabled at value 0. Clearing blnLoadingTemplates
			' first makes any pending async load skip its fill.
			If DirectCast(TELLERAObject, Reservation).WebUserID = 0 OrElse TELLERASettings.LicenseKeys.Contains(LicenseKey.WebReservationsMultiRoomBlocks) Then
				blnLoadingTemplates = False
				lblLoadingTemplates.Visible = False
				picLoadingTemplates.Visible = False
				cboWebTemplate.UseWaitCursor = False

				cboWebTemplate.DataSource = [List].WebTemplates(True, DirectCast(TELLERAObject, Reservation).WebUserID, Nothing, 0)
				cboWebTemplate.SelectNothingFlag = False
				cboWebTemplate.SelectedValue = 0
				lblWebTemplate.Enabled = False
                cboWebTemplate.Enabled = False
            Else
                SetWebTemplatesAsync(blnInitialize)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

	''' <summary>
	''' Returns the distinct, non-null Description values of the LDAP groups for the reservation's
	''' web user network ID. The list is empty when the settings report no LDAP templates or the
	''' network ID is null or empty. It runs on a Task.Run thread and touches no controls.
	''' </summary>
	Private Function GetLDAPGroupsForUser() As List(Of String)
		If Not TELLERASettings.LDAPTemplatesExist Then Return New List(Of String)
		Dim group As New List(Of String)
        If Not String.IsNullOrEmpty(DirectCast(TELLERAObject, Reservation).WebUserNetworkID) Then
            Dim RetDVw As DataView = LDAPGroupsForUser("", True, DirectCast(TELLERAObject, Reservation).WebUserNetworkID)
            For Each drw As DataRow In RetDVw.Table.Rows
                ' The Contains check drops duplicate descriptions, so each group name appears once
                ' however many rows repeat it.
                If Not IsNull(drw("Description")) AndAlso Not group.Contains(drw("Description")) Then group.Add(drw("Description"))
            Next
        End If
		Return group
    End Function

    Protected Overrides Sub SaveAndClose()
        Try
            ' Saves only when OK was clicked and something changed. Cancel, or OK with no changes,
            ' just closes the form.
            If OKClicked AndAlso DataChanged Then
                btnOK.Focus()
                SaveReservation()
            Else
                Me.Close()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


	Private Sub GetGroupInfo()
		Try
			' A zero group ID raises an exception that goes to ErrorHandler instead of opening the
			' dialog, and the message uses the configured group title.
			If intGroupID = 0 Then Throw New Exception(TELLERASettings.GroupTitleSingular & " is required.", TELLERAException)

			Dim frm As New frmGroupInfo(intGroupID)
			' The dialog is modal, so Dispose runs only after the user closes it.
			frm.ShowDialog(Me.MdiParent)
			frm.Dispose()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub


	''' <summary>
	''' Builds a view of video-conference host rooms, with ID set to RoomID and Description set to
	''' "BuildingCode - Room", sorted by Description. For example, BuildingCode "B1" and Room "101"
	''' give "B1 - 101".
	''' </summary>
	Private Function HostLocations() As System.Data.DataView
		Dim vcHosts As New List(Of HostLocation)
		Dim DtTb As New DataTable("Data")
		DtTb.Columns.Add("Description", Type.GetType("System.String"))
		DtTb.Columns.Add("ID", Type.GetType("System.Int32"))
		Dim NewDtRw As DataRow = DtTb.NewRow

		Dim RtnDVw As DataView = [List].VideoConferenceHosts(DirectCast(TELLERAObject, Reservation).ID)
		For Each drv As DataRowView In RtnDVw
			vcHosts.Add(New HostLocation With {.ID = drv("RoomID"), .Description = drv("BuildingCode") & " - " & drv("Room")})
			' multipleVC is overwritten on each row, so it ends holding the last row's value. It
			' stays unchanged when the query returns no rows or the patch number is below the
			' threshold.
			If PatchNumber >= 201610270 Then
				multipleVC = drv("MultipleVC")
			End If
		Next

		For Each vcHostLoc As HostLocation In vcHosts
			NewDtRw = DtTb.NewRow
			NewDtRw("Description") = vcHostLoc.Description
			NewDtRw("ID") = vcHostLoc.ID
			DtTb.Rows.Add(NewDtRw)
		Next
		Dim dvwHosts As New DataView(DtTb)
		dvwHosts.Sort = "Description"
		Return dvwHosts
	End Function

	Private Structure HostLocation
		Dim Description As String
		Dim ID As Integer
	End Structure


    ''' <summary>
    ''' Async Sub with no awaitable result, so callers continue before the templates arrive. The
    ''' picker is disabled and the loading indicator shown first.
    ''' </summary>
    Private Async Sub SetWebTemplatesAsync(blnInitialize As Boolean)
        blnLoadingTemplates = True
        lblWebTemplate.Enabled = False
        cboWebTemplate.Enabled = False
        lblLoadingTemplates.Visible = True
        picLoadingTemplates.Visible = True
        ' DoEvents lets the indicator paint before the LDAP lookup starts.
        Application.DoEvents()

        Try
            ' The LDAP lookup runs on a thread pool thread, and the code after Await resumes on
            ' the UI thread, where setting the combo is allowed.
            Dim ldapGroups As List(Of String) = Await Task.Run(Function() GetLDAPGroupsForUser())
            ' False here means a synchronous SetWebTemplate ran during the await, and its list is
            ' kept rather than replaced.
            If blnLoadingTemplates Then
                cboWebTemplate.DataSource = [List].WebTemplates(False, DirectCast(TELLERAObject, Reservation).WebUserID, DirectCast(TELLERAObject, Reservation).Rooms, DirectCast(TELLERAObject, Reservation).WebTemplateID, ldapGroups)
                lblWebTemplate.Enabled = True
                cboWebTemplate.Enabled = True
                ' On initialization the reservation's stored template is reselected. Otherwise a
                ' single available template is picked automatically, and with zero or several
                ' templates nothing is selected.
                If blnInitialize Then
                    cboWebTemplate.SelectNothingFlag = False
                    cboWebTemplate.SelectedValue = DirectCast(TELLERAObject, Reservation).WebTemplateID
                Else
                    If DirectCast(cboWebTemplate.DataSource, DataView).Count = 1 Then
                        cboWebTemplate.SelectNothingFlag = False
                        cboWebTemplate.SelectedIndex = 0
                    Else
                        cboWebTemplate.SelectNothing()
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
        ' Runs after success or a handled error, so the indicator never stays visible and the flag
        ' is always cleared.
        lblLoadingTemplates.Visible = False
        picLoadingTemplates.Visible = False
        blnLoadingTemplates = False
    End Sub
End Class
