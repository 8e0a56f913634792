' A Windows Forms dialog edits one Contact, handed to the base EditForm in the constructor and
' read back through TELLERAObject. FillForm copies the contact's properties into the controls, and
' GetFieldValues writes them back and captures the contact's ID for the ContactID property. The
' check box handlers keep the controls consistent with each other: group address versus own
' address, the international layout versus City/State/Zip, and the Inactive versus Default Contact
' flags. A Group is loaded only when the group address is first needed, and is then cached in
' objGroup.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmContactEdit : Inherits TELLERA.Common.BaseObjects.EditForm


    ''' <summary>
    ''' The contact goes to the base class before InitializeComponent runs.
    ''' </summary>
    Sub New(ByVal objContact As Contact)

        'This call is required by the Windows Form Designer.
        MyBase.New(objContact)

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub


    ''' <summary>
    ''' This is set only in GetFieldValues, so ContactID returns 0 until the field values have been
    ''' gathered at least once.
    ''' </summary>
    Private intContactID As Integer
    Public ReadOnly Property ContactID() As Integer
        Get
            Return intContactID
        End Get
    End Property

    ''' <summary>
    ''' This is loaded by the first call to SetAddressFields that has the group address checked.
    ''' Later calls reuse it and don't reload it.
    ''' </summary>
    Private objGroup As Group


    Private Sub chkUseGroupAddress_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseGroupAddress.CheckedChanged
        Call SetAddressFields()
    End Sub


    ''' <summary>
    ''' In international mode the State and Zip boxes are cleared and hidden, and City is widened to
    ''' Country's width. Otherwise City ends 8 pixels before State, so with State.Left 200 and
    ''' City.Left 100 the width is 92.
    ''' </summary>
    Private Sub chkInternational_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInternational.CheckedChanged
        Try
            If chkInternational.Checked Then
                lblCityStateZip.Text = "City:"
                txtState.Text = String.Empty
                txtZipCode.Text = String.Empty
                txtState.Visible = False
                txtZipCode.Visible = False
                txtCity.Width = txtCountry.Width
            Else
                lblCityStateZip.Text = "City ST Zip:"
                txtState.Visible = True
                txtZipCode.Visible = True
                txtCity.Width = txtState.Left - 8 - txtCity.Left
            End If
        Catch ex As System.Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Answering No sets chkInactive back to False. That raises this handler again, and the nested
    ''' call re-enables the default check box before this call exits.
    ''' </summary>
    Private Sub chkInActive_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInactive.CheckedChanged
        Try
            If chkInactive.Checked AndAlso chkDefaultContact.Checked Then
                If MessageBox.Show("By Inactivating this Contact it can no longer be the Default Contact. Is it OK to Inactivate this Contact?", "Inactivate Default Contact", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    chkInactive.Checked = False
                    Exit Sub
                End If
            End If
            ' An inactive contact can't be the default, so the default box is cleared and locked
            ' until Inactive is unchecked.
            If chkInactive.Checked = True Then
                chkDefaultContact.Checked = False
                chkDefaultContact.Enabled = False
            Else
                chkDefaultContact.Enabled = True
            End If
        Catch ex As System.Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtState_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtState.Leave
        Try
            txtState.Text = txtState.Text.ToUpper
        Catch ex As System.Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnEmailSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmailSearch.Click
        Try
            Dim f As New TELLERA.Common.BaseObjects.frmAttendeePicker

            f.GlobalAddressSingleSelect = True
            ' Only an OK result copies the picked email address. The picker is disposed either
            ' way.
            If f.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                txtEmailAddress.Text = f.EmailAddress
            End If

            f.Dispose()
            f = Nothing
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()

        Try
            Call MyBase.FillForm()
            lblExternalReference.Enabled = TELLERA.Common.Globals.Variables.TELLERASettings.AllowExternalReferenceChange
            txtExternalReference.Enabled = TELLERA.Common.Globals.Variables.TELLERASettings.AllowExternalReferenceChange
            txtContact.Text = CType(Me.TELLERAObject, Contact).Contact
            txtTitle.Text = CType(Me.TELLERAObject, Contact).Title
            ' If this value changes, CheckedChanged calls SetAddressFields, which may load the
            ' group and fill the address boxes from it. If the value stays False, no event fires
            ' and the address fields keep their designer state.
            chkUseGroupAddress.Checked = CType(Me.TELLERAObject, Contact).UseGroupAddress
            txtGroup.Text = CType(Me.TELLERAObject, Contact).GroupName
            ' This is set before the address text on purpose. Checking it runs the international
            ' handler, which clears State and Zip, and the lines below then refill them from the
            ' contact.
            chkInternational.Checked = CType(Me.TELLERAObject, Contact).InternationalFormat
            txtAddress1.Text = CType(Me.TELLERAObject, Contact).Address1
            txtAddress2.Text = CType(Me.TELLERAObject, Contact).Address2
            txtCity.Text = CType(Me.TELLERAObject, Contact).City
            txtState.Text = CType(Me.TELLERAObject, Contact).State
            txtZipCode.Text = CType(Me.TELLERAObject, Contact).ZipCode
            txtCountry.Text = CType(Me.TELLERAObject, Contact).Country
            txtPhone.Text = CType(Me.TELLERAObject, Contact).Phone
            txtFax.Text = CType(Me.TELLERAObject, Contact).Fax
            txtEmailAddress.Text = CType(Me.TELLERAObject, Contact).EmailAddress
            txtExternalReference.Text = CType(Me.TELLERAObject, Contact).ExternalReference
            txtNotes.Text = CType(Me.TELLERAObject, Contact).Notes
            chkDefaultContact.Checked = CType(Me.TELLERAObject, Contact).DefaultContact
            lcbPhoneLabel.LabelText = CType(Me.TELLERAObject, Contact).PhoneLabel
            lcbFaxLabel.LabelText = CType(Me.TELLERAObject, Contact).FaxLabel
            AddSpellCheckControls(txtNotes)

        Catch ex As System.Exception
            Call ErrorHandler(ex)
        End Try

    End Sub


    ''' <summary>
    ''' The Static flag is kept per form instance, so the base call runs on every activation but the
    ''' rest runs only on the first one.
    ''' </summary>
    Protected Overrides Sub FormActivated()
        Static blnFormActivated As Boolean
        MyBase.FormActivated()
        Try
            If blnFormActivated Then Exit Sub
            blnFormActivated = True
            ' A contact created from a group is marked as changed, so the form treats it as
            ' unsaved even before the user edits anything.
            If CType(Me.TELLERAObject, Contact).ContactFromGroup Then
                DataChanged = True
            End If
            If tabItem.SelectedIndex = 0 Then
                txtContact.Focus()
            End If

        Catch ex As System.Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try here, so a failing property setter passes its exception to the caller.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()

        CType(Me.TELLERAObject, Contact).Contact = txtContact.Text
        CType(Me.TELLERAObject, Contact).Title = txtTitle.Text
        CType(Me.TELLERAObject, Contact).UseGroupAddress = chkUseGroupAddress.Checked
        CType(Me.TELLERAObject, Contact).InternationalFormat = chkInternational.Checked
        CType(Me.TELLERAObject, Contact).Address1 = txtAddress1.Text
        CType(Me.TELLERAObject, Contact).Address2 = txtAddress2.Text
        CType(Me.TELLERAObject, Contact).City = txtCity.Text
        CType(Me.TELLERAObject, Contact).State = txtState.Text
        CType(Me.TELLERAObject, Contact).ZipCode = txtZipCode.Text
        CType(Me.TELLERAObject, Contact).Country = txtCountry.Text
        CType(Me.TELLERAObject, Contact).Phone = txtPhone.Text
        CType(Me.TELLERAObject, Contact).Fax = txtFax.Text
        CType(Me.TELLERAObject, Contact).EmailAddress = txtEmailAddress.Text
        CType(Me.TELLERAObject, Contact).ExternalReference = txtExternalReference.Text
        CType(Me.TELLERAObject, Contact).Notes = txtNotes.Text
        CType(Me.TELLERAObject, Contact).DefaultContact = chkDefaultContact.Checked
        ' The form shows "Inactive" while the object stores Active, so the check box value is
        ' inverted.
        CType(Me.TELLERAObject, Contact).Active = Not chkInactive.Checked
        CType(Me.TELLERAObject, Contact).PhoneLabel = lcbPhoneLabel.LabelText
        CType(Me.TELLERAObject, Contact).FaxLabel = lcbFaxLabel.LabelText
        ' The ID is read after every property has been assigned.
        intContactID = CType(Me.TELLERAObject, Contact).ID
    End Sub

    ''' <summary>
    ''' All address controls, the International box included, are disabled while the group address
    ''' is in use.
    ''' </summary>
    Private Sub SetAddressFields()
        Try
            lblAddress.Enabled = Not chkUseGroupAddress.Checked
            lblCityStateZip.Enabled = Not chkUseGroupAddress.Checked
            lblCountry.Enabled = Not chkUseGroupAddress.Checked
            txtAddress1.Enabled = Not chkUseGroupAddress.Checked
            txtAddress2.Enabled = Not chkUseGroupAddress.Checked
            txtCity.Enabled = Not chkUseGroupAddress.Checked
            txtState.Enabled = Not chkUseGroupAddress.Checked
            txtZipCode.Enabled = Not chkUseGroupAddress.Checked
            txtCountry.Enabled = Not chkUseGroupAddress.Checked
            chkInternational.Enabled = Not chkUseGroupAddress.Checked
            ' Unchecking only re-enables the boxes. Text already copied from the group stays until
            ' the user edits it.
            If chkUseGroupAddress.Checked Then
                If objGroup Is Nothing Then
                    objGroup = New Group
                    objGroup.Load(CType(Me.TELLERAObject, Contact).GroupID)
                End If

                txtAddress1.Text = objGroup.Address1
                txtAddress2.Text = objGroup.Address2
                txtCity.Text = objGroup.City
                txtState.Text = objGroup.State
                txtZipCode.Text = objGroup.ZipCode
                txtCountry.Text = objGroup.Country
                ' This can raise chkInternational.CheckedChanged, which then lays out
                ' City/State/Zip to match the group's format.
                chkInternational.Checked = objGroup.InternationalFormat
            End If
        Catch ex As System.Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetLabels()
        Call MyBase.SetLabels()
        lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
        lblExternalReference.Text = Variables.TELLERASettings.ExternalReferenceTitle & ":"
        chkUseGroupAddress.Text = "Use " & Variables.TELLERASettings.GroupTitleSingular & " Address:"

        ' Both label combos are bound to the same PhoneFaxLabels list.
        lcbPhoneLabel.DataSource = TELLERA.Common.LocalList.PhoneFaxLabels
        lcbFaxLabel.DataSource = TELLERA.Common.LocalList.PhoneFaxLabels

    End Sub

End Class
