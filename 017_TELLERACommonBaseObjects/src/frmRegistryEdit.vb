' Edits one registry setting in a dialog. The setting arrives as the Registry object that EditForm
' exposes through TELLERAObject. FillForm reads the object's Type and KeyValue to pick which tab
' and panel to show, fills the controls and sets per-key limits. SaveAndClose checks the controls
' by the same Type and KeyValue and writes Number, Text, Memo, Date, DoubleValue and DisplayValue
' back. It then calls Save and closes. The event handlers keep dependent panels, the group id and
' the image state in step between those two calls, mostly through the shared intGroupID field and
' the Memo and DisplayValue properties.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmRegistryEdit : Inherits EditForm

#Region "enum, var, property"
    ''' <summary>
    ''' Holds the Text value as loaded for a Text-type setting, so callers can read it back through
    ''' OldTextValue after the dialog closes and compare it with the saved value.
    ''' </summary>
    Private strOldTextValue As String
    ''' <summary>
    ''' Selected group id for GroupSearch settings. FillForm, the group combo handler, the search
    ''' and reset buttons all write it, and SaveAndClose stores it in Number. Zero means no group
    ''' and is shown as "(none)".
    ''' </summary>
    Private intGroupID As Integer

    Public ReadOnly Property OldTextValue() As String
        Get
            Return strOldTextValue
        End Get
    End Property
#End Region

#Region " Initialization "

    ''' <summary>
    ''' The Registry is handed to EditForm; the form reads it back through TELLERAObject.
    ''' </summary>
    Public Sub New(ByVal objRegistry As Registry)
        MyBase.New(objRegistry)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "event handlers"
    ''' <summary>
    ''' Runs on both a committed selection and validation, so the positional and specific-text
    ''' panels follow the representation however the value was set.
    ''' </summary>
    Private Sub cboRepresentation_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboRepresentation.SelectionChangeCommitted, cboRepresentation.SelectedValueValidated
        SetAIUPanels()
    End Sub

    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click
        Try
            ' The label's BackColor is the only place the chosen color is kept. SaveAndClose
            ' converts it to an ARGB integer.
            If clrColor.ShowDialog(Me) = DialogResult.OK Then
                lblColor.BackColor = clrColor.Color
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or clears the SMTP credential panel whenever the combo value changes. SetSMTPPanel
    ''' does nothing unless that panel was made visible for the SMTPMode key.
    ''' </summary>
    Private Sub cboComboBox_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboComboBox.SelectionChangeCommitted, cboComboBox.SelectedValueValidated
        SetSMTPPanel()
    End Sub

    Private Sub btnGroupSearch_Click(sender As Object, e As EventArgs) Handles btnGroupSearch.Click
        GetGroup()
    End Sub

    Private Sub cboGroup_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboGroup.SelectionChangeCommitted, cboGroup.SelectedValueValidated
        ' Only used when group fields auto-fill. The combo value becomes the id that SaveAndClose
        ' writes to Number.
        intGroupID = CInt(cboGroup.CheckValueSelected)
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Try
            ' Zero is the no-group value. SaveAndClose stores it in Number, and the text matches
            ' what FillForm shows for a zero id.
            intGroupID = 0
            txtGroup.Text = "(none)"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so it fires twice per switch, once for the button
    ''' being unchecked and once for the one being checked.
    ''' </summary>
    Private Sub rdoHTML_CheckedChanged(sender As Object, e As EventArgs) Handles rdoHTML.CheckedChanged, rdoPlainText.CheckedChanged
        Try
            ' Any change to the plain-text button copies the HTML body into the plain-text box
            ' first, so the plain editor starts from the current HTML.
            If sender Is rdoPlainText Then SetHTMLText()
            ' Only the event from the newly checked button switches which editor is visible, which
            ' avoids toggling twice.
            If CType(sender, TELLERA.Common.Controls.RadioButton).Checked Then SetHTMLControl()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtHTML_Leave(sender As Object, e As EventArgs) Handles txtHTML.Leave
        SetHTMLText()
    End Sub

    Private Sub txtPlainText_Leave(sender As Object, e As EventArgs) Handles txtPlainText.Leave
        Try
            ' DataChanged comes from EditForm. The plain text replaces the HTML body only after an
            ' edit, so leaving an untouched box keeps the existing HTML.
            If DataChanged Then
                txtHTML.BodyHtml = txtPlainText.Text
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnImageBrowse_Click(sender As Object, e As EventArgs) Handles btnImageBrowse.Click
        GetImageFromFile()
    End Sub

    Private Sub btnImageClear_Click(sender As Object, e As EventArgs) Handles btnImageClear.Click
        Try
            ' Clearing empties the Base64 Memo and the file-name DisplayValue on the object
            ' directly. The Image case in SaveAndClose therefore has nothing left to write.
            DirectCast(TELLERAObject, Registry).Memo = String.Empty
            DirectCast(TELLERAObject, Registry).DisplayValue = String.Empty
            ' Passing Nothing lets DisplayImage dispose the image currently shown.
            DisplayImage(String.Empty, Nothing)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "functions and subs"
    Protected Overrides Sub FillForm()
        Try
            ' The base fill runs first, then this method adds the type-specific layout on top of
            ' it.
            MyBase.FillForm()
            lblDescription.Text = DirectCast(TELLERAObject, Registry).Description
            timTime.TimeFormat = Variables.TELLERAUser.FormatTime
            ' Days-of-week settings use their own tab and drop the description tab. Every other
            ' type drops the academic-import tab and shows one panel chosen by Type.
            Select Case DirectCast(TELLERAObject, Registry).Type
                Case Registry.RegistryType.AIUDaysOfWeek
                    tabItem.TabPages.Remove(tabDescription)
                    cboRepresentation.DataSource = LocalList.AIUDayRepresentions
                    cboRepresentation.DisplayMember = "Description"
                    cboRepresentation.ValueMember = "ID"
                    cboRepresentation.SelectedValue = DirectCast(TELLERAObject, Registry).Number
                    SetAIUPanels()
                    ' Only when the stored Number is 2 is Text split into the seven day boxes. For
                    ' example, "Su,Mo,Tu,We,Th,Fr,Sa" fills Sunday through Saturday in that order.
                    If CType(TELLERAObject, Registry).Number = 2 Then
                        Dim intElement As Integer
                        Dim strValue As String
                        For Each strValue In CType(TELLERAObject, Registry).Text.Split(CChar(","))
                            ' intElement starts at zero, and values past the seventh match no case
                            ' and are dropped. A shorter list leaves the remaining day boxes as
                            ' they were.
                            Select Case intElement
                                Case 0 : txtSunday.Text = strValue
                                Case 1 : txtMonday.Text = strValue
                                Case 2 : txtTuesday.Text = strValue
                                Case 3 : txtWednesday.Text = strValue
                                Case 4 : txtThursday.Text = strValue
                                Case 5 : txtFriday.Text = strValue
                                Case 6 : txtSaturday.Text = strValue
                            End Select
                            intElement += 1
                        Next
                    End If

                Case Else
                    tabItem.TabPages.Remove(tabAcademicImport)

                    Select Case DirectCast(TELLERAObject, Registry).Type
                        Case Registry.RegistryType.YesNo, Registry.RegistryType.ComboBox, Registry.RegistryType.ComboBoxFromString
                            pnlComboBox.Visible = True
                            cboComboBox.DataSource = DirectCast(TELLERAObject, Registry).ComboBoxData
                            cboComboBox.DisplayMember = "Description"
                            cboComboBox.ValueMember = "ID"
                            cboComboBox.SelectedValue = DirectCast(TELLERAObject, Registry).Number
                            ' A stored Number that matches no list entry leaves the combo with no
                            ' selection, so the required check in SaveAndClose catches it.
                            If cboComboBox.CheckValueSelected = Constants.EMSIDNothing Then cboComboBox.SelectNothing()

                            Select Case DirectCast(TELLERAObject, Registry).KeyValue
                                Case "SMTPMode"
                                    ' Credentials are loaded only when Number is 1 and Memo is not
                                    ' empty. Memo has the form "username;encryptedpassword", which
                                    ' SaveAndClose also writes.
                                    If DirectCast(TELLERAObject, Registry).Number = 1 AndAlso DirectCast(TELLERAObject, Registry).Memo <> String.Empty Then
                                        ' The test is greater than zero, not zero or more. A Memo
                                        ' that starts with ";" goes to the else branch and becomes
                                        ' the user name as a whole.
                                        If DirectCast(TELLERAObject, Registry).Memo.IndexOf(";") > 0 Then
                                            txtSMTPUserName.Text = DirectCast(TELLERAObject, Registry).Memo.Substring(0, DirectCast(TELLERAObject, Registry).Memo.IndexOf(";"))
                                            txtSMTPPassword.Text = Common.Functions.Decrypt(DirectCast(TELLERAObject, Registry).Memo.Substring(DirectCast(TELLERAObject, Registry).Memo.IndexOf(";") + 1))
                                        Else
                                            txtSMTPUserName.Text = DirectCast(TELLERAObject, Registry).Memo
                                        End If
                                        pnlSMTPAuthentication.Enabled = True
                                    End If
                                    ' Making the panel visible is what lets SetSMTPPanel act. For
                                    ' every other key it stays hidden and SetSMTPPanel skips it.
                                    pnlSMTPAuthentication.Visible = True
                                    SetSMTPPanel()
                            End Select

                        Case Registry.RegistryType.Date
                            Select Case DirectCast(TELLERAObject, Registry).KeyValue
                                Case "VEMS_ReservationBook_StartTime", "VEMS_ReservationBook_EndTime"
                                    ' These two keys get no minute stepping. This matches the
                                    ' on-the-hour check that SaveAndClose enforces for the same
                                    ' keys.
                                    timTime.TimeInterval = Constants.IntervalMinutes.None
                            End Select
                            pnlDate.Visible = True
                            timTime.TimeSelected = DirectCast(TELLERAObject, Registry).Date

                        Case Registry.RegistryType.Number
                            pnlNumber.Visible = True
                            Select Case DirectCast(TELLERAObject, Registry).KeyValue
                                Case "MaxEventNameLength"
                                    ' Per-key bounds on the numeric box. Keys not listed keep the
                                    ' control's default bounds. CampusSmallClassSizeWeight only
                                    ' accepts values from -9999 to 0.
                                    txtNumber.MinimumValue = 1
                                    txtNumber.MaximumValue = 255
                                Case "CampusDefaultSeatFillPercentage"
                                    txtNumber.MaximumValue = 100
                                Case "BookingLock"
                                    txtNumber.MaximumValue = 9999
                                Case "CampusSmallClassSizeWeight"
                                    txtNumber.MinimumValue = -9999
                                    txtNumber.MaximumValue = 0
                            End Select
                            ' Number is stored as an integer and shown as a double. SaveAndClose
                            ' converts it back with CInt.
                            txtNumber.Value = CDbl(DirectCast(TELLERAObject, Registry).Number)

                        Case Registry.RegistryType.DoubleValue
                            pnlNumber.Visible = True
                            txtNumber.DecimalPlaces = 4
                            txtNumber.Value = DirectCast(TELLERAObject, Registry).DoubleValue

                        Case Registry.RegistryType.Text
                            pnlText.Visible = True
                            txtText.Text = DirectCast(TELLERAObject, Registry).Text
                            strOldTextValue = DirectCast(TELLERAObject, Registry).Text
                            If DirectCast(TELLERAObject, Registry).KeyValue = "VEMS_EmailAccountPassword" Then
                                ' The password key is masked in the box but kept as plain Text on
                                ' the object.
                                txtText.PasswordChar = "*"c
                            End If

                        Case Registry.RegistryType.Color
                            pnlColor.Visible = True
                            ' Number holds a packed ARGB integer. The color round-trips through
                            ' FromArgb here and ToArgb in SaveAndClose.
                            lblColor.BackColor = Color.FromArgb(DirectCast(TELLERAObject, Registry).Number)

                        Case Registry.RegistryType.Memo
                            pnlMemo.Visible = True
                            Select Case DirectCast(TELLERAObject, Registry).KeyValue
                                Case "ValidateMACAddressPassword"
                                    txtMemo.PasswordChar = "*"c
                                    ' This key's Memo is stored encrypted, so it is decrypted for
                                    ' editing. SaveAndClose encrypts it again.
                                    txtMemo.Text = Common.Functions.Decrypt(DirectCast(TELLERAObject, Registry).Memo)
                                Case Else
                                    txtMemo.Text = DirectCast(TELLERAObject, Registry).Memo
                            End Select

                        Case Registry.RegistryType.GroupSearch
                            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
                            ' The group id is kept in Number. Text holds only the title shown when
                            ' group fields do not auto-fill.
                            intGroupID = CType(DirectCast(TELLERAObject, Registry).Number, Integer)

                            ' With auto-fill, a combo lists groups and selects the current id.
                            ' Without it, a read-only title box and the search button are used.
                            ' Only the campus default key gets the reset button.
                            If Variables.TELLERASettings.AutoFillGroupFields Then
                                If DirectCast(TELLERAObject, Registry).KeyValue = "CampusDefaultGroupID" Then
                                    ' The current id is passed to the group list along with two
                                    ' flags. The first flag differs between the campus default key
                                    ' and the others.
                                    cboGroup.DataSource = List.Groups(True, False, intGroupID)
                                Else
                                    cboGroup.DataSource = List.Groups(False, False, intGroupID)
                                End If
                                cboGroup.SelectedValue = intGroupID
                                txtGroup.Visible = False
                            Else
                                If DirectCast(TELLERAObject, Registry).KeyValue = "CampusDefaultGroupID" Then
                                    btnReset.Visible = True
                                End If
                                txtGroup.Text = DirectCast(TELLERAObject, Registry).Text
                                cboGroup.Visible = False
                                If intGroupID = 0 Then txtGroup.Text = "(none)"
                            End If
                            pnlGroupSearch.Visible = True

                        Case Registry.RegistryType.Email
                            pnlEmail.Visible = True
                            gboLegend.Visible = True
                            SetHTMLEditorControl(txtHTML)
                            txtSubject.Text = DirectCast(TELLERAObject, Registry).Text
                            ' Memo holds the body and fills both editors, so either mode starts
                            ' from the same stored text.
                            txtHTML.BodyHtml = DirectCast(TELLERAObject, Registry).Memo
                            txtPlainText.Text = DirectCast(TELLERAObject, Registry).Memo
                            txtSubject.Focus()
                            ' The legend box is shown only for the two account-creation email keys
                            ' and hidden for every other email setting.
                            If DirectCast(TELLERAObject, Registry).KeyValue = "VEMS_ManualAccountCreation_ConfirmationEmail" _
                                Or DirectCast(TELLERAObject, Registry).KeyValue = "VEMS_ManualAccountCreation_PasswordResetEmail" Then
                                Dim strLegend As String = "%1% = Web Link"

                                lblLegend.Text = strLegend
                            Else
                                gboLegend.Visible = False
                            End If

                        Case Registry.RegistryType.Image
                            pnlImage.Visible = True
                            ' Memo holds the image as Base64 and DisplayValue holds its file name.
                            ' An empty or null Memo clears the picture instead.
                            If Nz(DirectCast(TELLERAObject, Registry).Memo, String.Empty) <> String.Empty Then
                                Dim byteArray As Byte() = Convert.FromBase64String(DirectCast(TELLERAObject, Registry).Memo)
                                ' The stream is left open because an Image created by
                                ' Image.FromStream needs its stream for as long as the image is in
                                ' use.
                                Dim memStream As IO.MemoryStream = New IO.MemoryStream(byteArray)
                                DisplayImage(DirectCast(TELLERAObject, Registry).DisplayValue, Image.FromStream(memStream))
                            Else
                                ClearImage()
                            End If
                    End Select

            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetSMTPPanel()
        Try
            ' Acts only for the SMTPMode setting, since only FillForm makes this panel visible.
            If pnlSMTPAuthentication.Visible Then
                If cboComboBox.CheckValueSelected = Constants.SMTPMode.UserName Then
                    pnlSMTPAuthentication.Enabled = True
                Else
                    ' Choosing any mode other than user name wipes the credentials. SaveAndClose
                    ' then writes an empty Memo because the panel is disabled.
                    txtSMTPUserName.Text = String.Empty
                    txtSMTPPassword.Text = String.Empty
                    pnlSMTPAuthentication.Enabled = False
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetAIUPanels()
        Try
            ' A missing or unknown value falls to Case Else, which leaves both panels as they are.
            Select Case CType(cboRepresentation.SelectedValue, Constants.AIUDayRepresention)
                Case Constants.AIUDayRepresention.Monday
                    pnlAIUPositional.Visible = True
                    pnlAIUSpecificText.Visible = False
                    lblExample.Text = "MTWTFSS"
                    lblCharacterPositionDescription.Text = "Any character in this position represents Monday"
                Case Constants.AIUDayRepresention.Sunday
                    pnlAIUPositional.Visible = True
                    pnlAIUSpecificText.Visible = False
                    lblExample.Text = "SMTWTFS"
                    lblCharacterPositionDescription.Text = "Any character in this position represents Sunday"
                Case Constants.AIUDayRepresention.Specific
                    pnlAIUPositional.Visible = False
                    pnlAIUSpecificText.Visible = True
                Case Else
            End Select

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GetGroup()
        Try
            Dim strTitle As String = String.Empty
            ' The search dialog belongs to the shared base form. Only when it returns True is the
            ' display refreshed, using intGroupID and strTitle as they stand after the call.
            If DirectCast(DataAccessComponent.BaseForm, BaseForm).GetGroup(intGroupID, strTitle) Then
                If Variables.TELLERASettings.AutoFillGroupFields Then
                    cboGroup.DataSource = List.Groups(False, False, intGroupID)
                    cboGroup.SelectedValue = intGroupID
                Else
                    txtGroup.Text = strTitle
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SaveAndClose()
        Try
            ' If OK was not clicked or nothing changed, the method goes straight to Close. Each
            ' validation failure either returns or throws before Close, which keeps the dialog
            ' open for correction.
            If OKClicked AndAlso DataChanged Then
                ' Moving focus to OK first makes any pending control validation and Leave handlers
                ' run before values are read.
                btnOK.Focus()
                Select Case DirectCast(TELLERAObject, Registry).Type
                    Case Registry.RegistryType.AIUDaysOfWeek
                        ' This branch shows a message and returns rather than throwing. Either
                        ' way, Save and Close are skipped.
                        If cboRepresentation.CheckValueSelected = Constants.EMSIDNothing Then
                            cboRepresentation.Focus()
                            MessageBox.Show(Messages.ValueIsRequired, "Error",
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return
                        Else
                            DirectCast(TELLERAObject, Registry).Number = CInt(cboRepresentation.SelectedValue)
                        End If

                        Select Case CType(cboRepresentation.SelectedValue, Constants.AIUDayRepresention)
                            Case Constants.AIUDayRepresention.Monday, Constants.AIUDayRepresention.Sunday
                                ' Positional representations store no Text. Only the combo's
                                ' caption becomes DisplayValue.
                                DirectCast(TELLERAObject, Registry).Text = String.Empty
                                DirectCast(TELLERAObject, Registry).DisplayValue = cboRepresentation.Text
                            Case Constants.AIUDayRepresention.Specific
                                Dim ctlError As Control = Nothing
                                ' Each empty box overwrites ctlError, so focus goes to the last
                                ' empty day in Sunday-to-Saturday order. If only Monday and Friday
                                ' are empty, Friday gets focus.
                                If txtSunday.Text = String.Empty Then ctlError = txtSunday
                                If txtMonday.Text = String.Empty Then ctlError = txtMonday
                                If txtTuesday.Text = String.Empty Then ctlError = txtTuesday
                                If txtWednesday.Text = String.Empty Then ctlError = txtWednesday
                                If txtThursday.Text = String.Empty Then ctlError = txtThursday
                                If txtFriday.Text = String.Empty Then ctlError = txtFriday
                                If txtSaturday.Text = String.Empty Then ctlError = txtSaturday
                                If ctlError IsNot Nothing Then
                                    ctlError.Focus()
                                    MessageBox.Show(Messages.ValueIsRequired, "Error",
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return
                                End If
                                ' Joined Sunday first with commas, the same order FillForm splits
                                ' on. For example, DisplayValue becomes "<caption> -
                                ' Su,Mo,Tu,We,Th,Fr,Sa".
                                Dim strText As String = txtSunday.Text & "," & txtMonday.Text & "," &
                                    txtTuesday.Text & "," & txtWednesday.Text & "," & txtThursday.Text & "," & txtFriday.Text & "," & txtSaturday.Text
                                DirectCast(TELLERAObject, Registry).Text = strText
                                DirectCast(TELLERAObject, Registry).DisplayValue = cboRepresentation.Text & " - " & strText
                            Case Else
                        End Select

                    Case Registry.RegistryType.YesNo, Registry.RegistryType.ComboBox, Registry.RegistryType.ComboBoxFromString
                        If cboComboBox.CheckValueSelected = Constants.EMSIDNothing Then
                            cboComboBox.Focus()
                            ' The exception carries the message to ErrorHandler through the Catch
                            ' at the end. Throwing skips Save and Close, so the dialog stays open.
                            Throw New Exception(Messages.ValueIsRequired, Variables.TELLERAException)
                        Else
                            If DirectCast(TELLERAObject, Registry).KeyValue = "SMTPSaveEmailAttachments" Then
                                If cboComboBox.Text = "Yes" Then
                                    ' Asks before enabling attachment saving, with No as the
                                    ' default button. Answering No returns without saving and
                                    ' leaves the dialog open.
                                    If MessageBox.Show("Setting this Parameter to 'Yes' has the potential to greatly increase the size of your TELLERA database. Are you sure you wish to continue?",
                                                       "Save Email Attachments", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then Return
                                End If
                            End If
                            ' Credentials are required only while the panel is visible and
                            ' enabled, that is, for the SMTPMode key in user-name mode.
                            If pnlSMTPAuthentication.Visible AndAlso pnlSMTPAuthentication.Enabled Then
                                If txtSMTPUserName.Text = String.Empty Then
                                    txtSMTPUserName.Focus()
                                    Throw New Exception("SMTP User Name is required.", Variables.TELLERAException)
                                End If
                                If txtSMTPPassword.Text = String.Empty Then
                                    txtSMTPPassword.Focus()
                                    Throw New Exception("SMTP Password is required.", Variables.TELLERAException)
                                End If
                            End If
                            DirectCast(TELLERAObject, Registry).Number = CInt(cboComboBox.SelectedValue)
                            DirectCast(TELLERAObject, Registry).DisplayValue = cboComboBox.Text
                            If pnlSMTPAuthentication.Visible AndAlso pnlSMTPAuthentication.Enabled Then
                                ' Stored as the user name, a semicolon, then the encrypted
                                ' password. This is the layout FillForm splits on the first
                                ' semicolon.
                                DirectCast(TELLERAObject, Registry).Memo = txtSMTPUserName.Text & ";" & Common.Functions.Encrypt(txtSMTPPassword.Text)
                            Else
                                DirectCast(TELLERAObject, Registry).Memo = String.Empty
                            End If
                        End If

                    Case Registry.RegistryType.Date
                        ' An unset time equals the default Date value, which counts as missing.
                        If timTime.TimeSelected = Nothing Then
                            timTime.Focus()
                            Throw New Exception(Messages.ValueIsRequired, Variables.TELLERAException)
                        End If
                        Select Case DirectCast(TELLERAObject, Registry).KeyValue
                            Case "VEMS_ReservationBook_StartTime", "VEMS_ReservationBook_EndTime"
                                ' For the two reservation-book keys, 9:30 is rejected and 9:00 is
                                ' accepted. Seconds are not checked.
                                If timTime.TimeSelected.Minute > 0 Then
                                    timTime.Focus()
                                    Throw New Exception("Time must be on the hour and cannot include minutes.", Variables.TELLERAException)
                                End If
                        End Select
                        DirectCast(TELLERAObject, Registry).Date = timTime.TimeSelected
                        ' DisplayValue is formatted with the current user's time format, the same
                        ' one FillForm gives the time control.
                        DirectCast(TELLERAObject, Registry).DisplayValue = Format(timTime.TimeSelected, Variables.TELLERAUser.FormatTime)

                    Case Registry.RegistryType.Number
                        ' CInt rounds to the nearest integer, with halves going to the even
                        ' number, so 2.5 becomes 2. This keyed panel has no decimal places set, so
                        ' values are normally whole.
                        DirectCast(TELLERAObject, Registry).Number = CInt(txtNumber.Value)
                        DirectCast(TELLERAObject, Registry).DisplayValue = CStr(txtNumber.Value)

                    ' Shares the numeric panel with Number but keeps the four decimal places set
                    ' in FillForm.
                    Case Registry.RegistryType.DoubleValue
                        DirectCast(TELLERAObject, Registry).DoubleValue = txtNumber.Value
                        DirectCast(TELLERAObject, Registry).DisplayValue = CStr(txtNumber.Value)

                    Case Registry.RegistryType.Text
                        Dim intLength As Integer = txtText.Text.Length
                        Select Case DirectCast(TELLERAObject, Registry).KeyValue
                            ' Hard limits: phone labels allow 10 characters and every other Text
                            ' key allows 50. Exceeding them throws and keeps the dialog open.
                            Case "DefaultPhone1Label", "DefaultPhone2Label"
                                If txtText.Text.Length > 10 Then
                                    txtText.Focus()
                                    Throw New Exception("Value must be 10 characters or less.", Variables.TELLERAException)
                                End If
                            Case Else
                                If txtText.Text.Length > 50 Then
                                    txtText.Focus()
                                    Throw New Exception("Value must be 50 characters or less.", Variables.TELLERAException)
                                End If
                        End Select

                        '*** some parameter warnings to keep the text values within a reasonable size ***
                        Dim intMax As Integer = 0
                        ' Soft limits only warn. A zero intMax means the key has no
                        ' recommendation. For example, a 12-character RoomTitleSingular exceeds 10
                        ' and prompts, and answering No returns without saving.
                        Select Case DirectCast(TELLERAObject, Registry).KeyValue
                            Case "RoomTitleSingular" : intMax = 10
                            Case "BillingReferenceTitle" : intMax = 20
                            Case "GroupTitleSingular" : intMax = 15
                            Case "CheckNumberTitle" : intMax = 15
                            Case "RoomTitlePlural", "BuildingTitleSingular", "BuildingTitlePlural", "BillingReferenceTitlePlural", "GroupTitlePlural",
                                "SalesCategoryTitle", "SalesCategoryTitlePlural", "ExternalReferenceTitle", "PONumberTitle", "AreaTitleSingular", "AreaTitlePlural",
                                "FirstContactTitle", "SecondContactTitle" : intMax = 25
                        End Select
                        If intMax <> 0 AndAlso txtText.Text.Length > intMax Then
                            If MessageBox.Show("It is recommended that you keep this value at " & intMax & " characters or less for optimum display quality." & vbCrLf & vbCrLf & _
                                   "Do you wish to continue?", "Paramenter Value", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                                txtText.Focus()
                                Return
                            End If
                        End If

                        DirectCast(TELLERAObject, Registry).Text = txtText.Text
                        DirectCast(TELLERAObject, Registry).DisplayValue = txtText.Text
                        ' A newly saved SMTP server is also copied to the current user, but only
                        ' when that user has none set.
                        If DirectCast(TELLERAObject, Registry).KeyValue = "SMTPServer" AndAlso Variables.TELLERAUser.SMTPServer = String.Empty Then
                            Variables.TELLERAUser.SMTPServer = DirectCast(TELLERAObject, Registry).Text
                        End If

                    Case Registry.RegistryType.Color
                        DirectCast(TELLERAObject, Registry).Number = lblColor.BackColor.ToArgb
                        DirectCast(TELLERAObject, Registry).DisplayValue = lblColor.BackColor.ToArgb.ToString

                    Case Registry.RegistryType.Memo
                        Select Case DirectCast(TELLERAObject, Registry).KeyValue
                            Case "PhoneFaxLabels"
                                Dim blnFail As Boolean
                                ' Each semicolon-separated label is checked. One longer than 10
                                ' characters fails the whole value.
                                For Each s As String In txtMemo.Text.Split(CChar(";"))
                                    If s.Length > 10 Then blnFail = True : Exit For
                                Next
                                If blnFail Then
                                    txtMemo.Focus()
                                    Throw New Exception("Values must each be 10 characters or less.", Variables.TELLERAException)
                                End If
                                ' Trims spaces, then outer semicolons, then collapses doubled
                                ' separators. For example, " a;;b; " becomes "a;b".
                                DirectCast(TELLERAObject, Registry).Memo = txtMemo.Text.Trim.Trim(CChar(";")).Replace(";;", ";")
                                DirectCast(TELLERAObject, Registry).DisplayValue = txtMemo.Text.Trim.Trim(CChar(";")).Replace(";;", ";")
                            Case "ValidateMACAddressPassword"
                                ' This key's Memo is saved encrypted. Its DisplayValue shows one
                                ' asterisk per character, so the length is visible but the text is
                                ' not.
                                DirectCast(TELLERAObject, Registry).Memo = Common.Functions.Encrypt(txtMemo.Text)
                                DirectCast(TELLERAObject, Registry).DisplayValue = Space(txtMemo.Text.Length).Replace(" ", "*")
                            Case Else
                                ' Any other memo key gets the same semicolon clean-up as the phone
                                ' and fax labels, but without the length check.
                                DirectCast(TELLERAObject, Registry).Memo = txtMemo.Text.Trim.Trim(CChar(";")).Replace(";;", ";")
                                DirectCast(TELLERAObject, Registry).DisplayValue = txtMemo.Text.Trim.Trim(CChar(";")).Replace(";;", ";")
                        End Select

                    Case Registry.RegistryType.GroupSearch
                        ' The combo must have a selection only in auto-fill mode. In search mode a
                        ' zero id is accepted and saved as no group.
                        If Variables.TELLERASettings.AutoFillGroupFields Then
                            If cboGroup.CheckValueSelected = Constants.EMSIDNothing Then
                                Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " is required.", Variables.TELLERAException)
                            End If
                            DirectCast(TELLERAObject, Registry).DisplayValue = cboGroup.Text
                        Else
                            DirectCast(TELLERAObject, Registry).DisplayValue = txtGroup.Text
                        End If
                        DirectCast(TELLERAObject, Registry).Number = intGroupID

                    Case Registry.RegistryType.Email
                        DirectCast(TELLERAObject, Registry).Text = txtSubject.Text
                        DirectCast(TELLERAObject, Registry).DisplayValue = txtSubject.Text
                        ' The body is taken only from the editor that is active, so edits in the
                        ' hidden one are not saved.
                        If rdoHTML.Checked Then
                            DirectCast(TELLERAObject, Registry).Memo = txtHTML.BodyHtml
                        Else
                            DirectCast(TELLERAObject, Registry).Memo = txtPlainText.Text
                        End If
                        ' This check runs after the subject is copied to the object. Throwing
                        ' still skips Save, so nothing is stored.
                        If txtSubject.Text.Length > 50 Then
                            Throw New Exception("Value must be 50 characters or less.", Variables.TELLERAException)
                        End If

                    ' Nothing is written here because the browse and clear buttons already set
                    ' Memo and DisplayValue on the object.
                    Case Registry.RegistryType.Image
                End Select

                ' A failed Save returns before Close, which leaves the dialog open. DialogResult
                ' is set only after a successful save.
                If Not DirectCast(TELLERAObject, Registry).Save() Then Return
                DialogResult = DialogResult.OK
            End If

            Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetHTMLControl()
        Try
            If (rdoHTML.Checked) Then
                txtHTML.Visible = True
                txtPlainText.Visible = False
            Else
                txtPlainText.Visible = True
                txtHTML.Visible = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetHTMLText()
        Try
            ' The HTML editor's empty paragraph counts as empty, so switching to plain text does
            ' not show that markup.
            If txtHTML.BodyHtml = "<P>" & "&nbsp;" & "</P>" Then txtHTML.BodyHtml = String.Empty
            txtPlainText.Text = txtHTML.BodyHtml

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GetImageFromFile()
        Try
            Cursor.Current = Cursors.WaitCursor
            If opnImage.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' The bytes are read once and used both to build the displayed image and as the Base64
            ' string stored in Memo.
            Dim byteArray As Byte() = My.Computer.FileSystem.ReadAllBytes(opnImage.FileName)
            ' The image is built from a copy of the bytes so the file itself is not held open.
            DisplayImage(opnImage.FileName, Image.FromStream(New IO.MemoryStream(byteArray)))
            ' Must follow DisplayImage, which has just put the file name without its folder into
            ' the label.
            DirectCast(TELLERAObject, Registry).DisplayValue = lblImageFileName.Text
            DirectCast(TELLERAObject, Registry).Memo = Convert.ToBase64String(byteArray)
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Reset in Finally so the wait cursor is removed even when the dialog is cancelled or
            ' the file fails to load.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ClearImage()
        DisplayImage("", Nothing)
    End Sub

    Private Sub frmRegistryEdit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing on close disposes the image held by the picture box.
        ClearImage()
    End Sub

    Private Sub DisplayImage(imageFileName As String, img As Image)
        Try
            ' Reset to the panel size and Normal mode before each image so a previous image's
            ' auto-size does not carry over.
            pnlImage.AutoScroll = False
            picImage.SizeMode = PictureBoxSizeMode.Normal
            picImage.Left = 0
            picImage.Top = 0
            picImage.Width = pnlImage.Width
            picImage.Height = pnlImage.Height
            Dim imgOld As Image = picImage.Image
            picImage.Image = img
            ' The old image is disposed only when it differs from the new one, so showing the same
            ' image again does not dispose it while in use.
            If imgOld IsNot Nothing AndAlso imgOld IsNot img Then imgOld.Dispose()
            If picImage.Image IsNot Nothing Then
                ' An image larger than the panel switches to AutoSize with scrolling. Smaller
                ' images stay unscaled at the top-left.
                If picImage.Image.Width > picImage.Width OrElse picImage.Image.Height > picImage.Height Then
                    pnlImage.AutoScroll = True
                    picImage.SizeMode = PictureBoxSizeMode.AutoSize
                End If
            End If
            If String.IsNullOrWhiteSpace(imageFileName) Then
                lblImageFileName.Text = ""
            Else
                ' Keeps only the part after the last backslash. For "dir\pic.bmp", InStrRev
                ' returns 4, so Mid starts at 5 for 7 characters and gives "pic.bmp". A name with
                ' no backslash is kept whole.
                lblImageFileName.Text = Mid(imageFileName, InStrRev(imageFileName, "\") + 1, imageFileName.Length - InStrRev(imageFileName, "\"))
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
