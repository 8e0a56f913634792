' Loads the signed-in user's preferences and booking defaults into a settings form, keeps the
' email controls consistent as choices change, and writes checked values back. FillForm binds the
' lists, copies values from TELLERAUser and TELLERASettings into controls, and ends by calling
' SetEmailPanel. SetEmailPanel enables, disables and clears email controls depending on whether
' global settings, Outlook, Lotus Notes or Gmail is chosen, and the check-box handler reruns it
' under a flag. SavePreferences checks required fields and stops at the first failure. It then
' stores preferences through TELLERAUser, saves booking defaults through a separately loaded User,
' and closes the form.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.List
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Campus
Imports TELLERA.SystemAdministration
Public Class frmPreferences
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Set while the shared check-box handler is running SetEmailPanel. SetEmailPanel changes
    ''' Checked on the same boxes that raise that handler, so without this flag each of those
    ''' changes would call SetEmailPanel again from inside itself.
    ''' </summary>
    Private mblnEmailPanelLoading As Boolean

    ''' <summary>
    ''' FillForm handles its own errors through ErrorHandler, so the form still opens showing
    ''' whatever was filled before a failure.
    ''' </summary>
    Private Sub frmPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillForm()
    End Sub

    ''' <summary>
    ''' Closes without writing anything, because TELLERAUser is only changed inside SavePreferences.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form closes only if SavePreferences reaches its end; a failed check leaves it open with
    ''' the offending tab selected and the control focused.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.SavePreferences()
    End Sub

    Private Sub cboSMTPMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSMTPMode.SelectionChangeCommitted, cboSMTPMode.SelectedValueValidated
        Try
            ' Only authentication mode uses credentials. Any other mode empties the user name and
            ' password and disables their panel, so no stale credentials stay visible.
            If cboSMTPMode.SelectedValue = SMTPMode.SMTP_with_Authentication Then
                pnlSMTPAuthentication.Enabled = True
            Else
                txtSMTPUserName.Text = String.Empty
                txtSMTPPassword.Text = String.Empty
                pnlSMTPAuthentication.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' Only the chosen path is copied into the text box; it is stored when OK is pressed.
            If Me.opnDrawingApplication.ShowDialog(Me) = DialogResult.OK Then
                txtDrawingApplication.Text = opnDrawingApplication.FileName
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the global, Lotus Notes, Outlook and Gmail boxes, since SetEmailPanel
    ''' works out the whole email layout from their combined state.
    ''' </summary>
    Private Sub chkUseGlobalEmailSettings_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseGlobalEmailSettings.CheckedChanged, chkUseLotusNotes.CheckedChanged, chkUseOutlook.CheckedChanged, chkUseGmail.CheckedChanged
        Try
            If Not mblnEmailPanelLoading Then
                mblnEmailPanelLoading = True
                SetEmailPanel()
                mblnEmailPanelLoading = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The combo's building view type can change, so the label is rebuilt to name the current kind.
    ''' </summary>
    Private Sub cboDefaultBuilding_Updated() Handles cboDefaultBuilding.Updated
        Me.SetDefaultBuildingLabel()
    End Sub

    Private Sub cboEmailFormat_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmailFormat.SelectionChangeCommitted, cboEmailFormat.SelectedValueValidated
        Try
            ' An empty format falls back to HTML. The Outlook signature is then offered only when
            ' Outlook is ticked and the format is HTML; when it is not offered, it is also
            ' unticked so a hidden choice is not saved.
            If cboEmailFormat.CheckValueSelected = Common.Constants.EMSIDNothing Then cboEmailFormat.SelectedValue = EmailFormat.HTML
            chkUseOutlookSignature.Enabled = (chkUseOutlook.Checked AndAlso cboEmailFormat.SelectedValue = EmailFormat.HTML)
            If Not chkUseOutlookSignature.Enabled Then chkUseOutlookSignature.Checked = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboTimeZone_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTimeZone.SelectionChangeCommitted, cboTimeZone.SelectedValueValidated
        Try
            ' Showing audit times in the default time zone needs a chosen time zone; with no
            ' positive selection the option is unticked and disabled.
            If cboTimeZone.CheckValueSelected > 0 Then
                chkDisplayAuditTimesDefaultTimeZone.Enabled = True
            Else
                chkDisplayAuditTimesDefaultTimeZone.Checked = False
                chkDisplayAuditTimesDefaultTimeZone.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " Private Methods "

    ''' <summary>
    ''' Order matters here: each combo gets its DataSource before its SelectedValue, because a value
    ''' can only be selected once the list is bound. Setting Checked on the email boxes raises the
    ''' shared handler, and SetEmailPanel runs once more at the end so the enabled states match
    ''' every loaded value.
    ''' </summary>
    Private Sub FillForm()
        Try
            Me.timDefaultStartTime.TimeFormat = TELLERAUser.FormatTime
            Me.timDefaultEndTime.TimeFormat = TELLERAUser.FormatTime

            Me.cboPaperSize.DataSource = PaperSizes()
            Me.cboPaperSize.DisplayMember = "Description"
            Me.cboPaperSize.ValueMember = "ID"

            Me.cboEmailFormat.DataSource = EmailFormats()

            Me.cboTimeInterval.DataSource = TimeIntervals()
            Me.cboTimeInterval.DisplayMember = "Description"
            Me.cboTimeInterval.ValueMember = "ID"

            Me.cboSMTPMode.DataSource = SMTPModes()
            Me.cboSMTPMode.DisplayMember = "Description"
            Me.cboSMTPMode.ValueMember = "ID"

            ' The first list follows the user's saved building type. The combo is also given all
            ' three lists and the type, and SavePreferences reads the type back from it, so the
            ' saved default can be of a different kind than the one loaded.
            Select Case TELLERAUser.DefaultBuildingType
                Case BuildingViewType.Area
                    cboDefaultBuilding.DataSource = TELLERA.Common.List.Areas(TELLERAUser.ID, True)
                Case BuildingViewType.Building
                    cboDefaultBuilding.DataSource = TELLERA.Common.List.Buildings(True, False, TELLERAUser.ID)
                Case BuildingViewType.View
                    cboDefaultBuilding.DataSource = TELLERA.Common.List.Views(False, TELLERAUser.ID, False, True)
            End Select
            cboDefaultBuilding.Buildings = TELLERA.Common.List.Buildings(True, False, TELLERAUser.ID)
            cboDefaultBuilding.Areas = TELLERA.Common.List.Areas(TELLERA.Common.Globals.Variables.TELLERAUser.ID, True)
            cboDefaultBuilding.Views = TELLERA.Common.List.Views(False, TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)
            cboDefaultBuilding.BuildingViewType = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultBuildingType
            cboDefaultBuilding.SelectedValue = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultBuildingID

            Me.SetDefaultBuildingLabel()

            ' More than one allowed time zone always enables the choice. With one allowed, a user
            ' who has no time zone (0) can choose only while no buildings with ID above 0 exist;
            ' for example, with three such buildings the count is 3, so the combo is disabled. A
            ' user who already has a time zone cannot change it.
            If TELLERASettings.TimeZoneLimit > 1 Then
                cboTimeZone.Enabled = True
            Else
                If TELLERAUser.TimeZoneID = 0 Then
                    Dim objDBComponent As New TELLERA.Common.DataAccessComponent
                    Dim rdrBuildings As DataTableReader = objDBComponent.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM dbo.tblBuilding WHERE ID > 0")
                    ' The reader is closed and the component disposed straight after the single
                    ' count row is read.
                    If rdrBuildings.Read Then cboTimeZone.Enabled = (rdrBuildings("BuildingCount") = 0)
                    rdrBuildings.Close()
                    rdrBuildings = Nothing
                    objDBComponent.Dispose()
                Else
                    cboTimeZone.Enabled = False
                End If
            End If
            ' The list is bound after the enabled state is decided; the user's time zone is
            ' selected further down once all lists are bound.
            cboTimeZone.DataSource = TELLERA.Common.List.TimeZones(True, -1, False, True)

            Me.cboDefaultStatus.DataSource = TELLERA.Common.List.Statuses(True, TELLERAUser.DefaultStatusID, 0)
            Me.cboDefaultEventType.DataSource = TELLERA.Common.List.EventTypes(True, TELLERAUser.DefaultEventTypeID)
            Me.cboDefaultReservationSourceID.DataSource = TELLERA.Common.List.ReservationSources(True, TELLERAUser.DefaultReservationSourceID)
            Me.cboCurrency.DataSource = TELLERA.Common.List.Currencies()

            Me.chkReviewNotifications.Checked = TELLERAUser.ReviewNotificationsOnOpen
            ' The check box is phrased as the opposite of the stored flag, so the value is
            ' inverted here and inverted back on save.
            Me.chkDoNotSaveWindowCoordinates.Checked = Not TELLERAUser.RememberWindowCoordinates
            Me.cboPaperSize.SelectedValue = TELLERAUser.PaperSize
            Me.cboEmailFormat.SelectedValue = TELLERAUser.EmailFormat
            Me.cboTimeInterval.SelectedValue = TELLERAUser.TimeInterval
            Me.txtDrawingApplication.Text = TELLERAUser.DefaultDrawingApplication
            Me.chkCloseReportSetupForm.Checked = TELLERAUser.CloseReportSetupForm

            ' When the system email mode is GmailSMTP, the global box is ticked whatever the user
            ' stored, and below it is locked.
            chkUseGlobalEmailSettings.Checked = (TELLERAUser.UseGlobalEmailSettings OrElse TELLERASettings.EmailMode = EmailMode.GmailSMTP)
            chkUseLotusNotes.Visible = TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.LotusNotes)
            chkAlwaysUseDepartmentEmailAddress.Checked = TELLERAUser.AlwaysUseDepartmentEmailAddress
            txtSMTPSignature.BodyHtml = TELLERAUser.SMTPEmailSignature
            chkUseOutlookSignature.Checked = TELLERAUser.UseOutlookEmailSignature
            If Not chkUseGlobalEmailSettings.Checked Then
                chkUseOutlook.Checked = TELLERAUser.UseOutlook
                chkUseLotusNotes.Checked = TELLERAUser.UseLotusNotes
                chkUseGmail.Checked = TELLERAUser.UseGmail
                ' Personal SMTP fields are loaded only for a user who uses neither Outlook nor
                ' Lotus Notes. The stored password goes through Decrypt, matching the Encrypt used
                ' when saving.
                If Not chkUseOutlook.Checked AndAlso Not chkUseLotusNotes.Checked Then
                    Me.cboSMTPMode.SelectedValue = TELLERAUser.SMTPMode
                    Me.txtSMTPServer.Text = TELLERAUser.SMTPServer
                    Me.txtSMTPUserName.Text = TELLERAUser.SMTPUserName
                    Me.txtSMTPPassword.Text = Decrypt(TELLERAUser.SMTPPassword)
                End If
            ElseIf TELLERASettings.EmailMode = EmailMode.GmailSMTP Then
                Me.txtSMTPUserName.Text = TELLERAUser.SMTPUserName
                Me.txtSMTPPassword.Text = Decrypt(TELLERAUser.SMTPPassword)
                chkUseGlobalEmailSettings.Enabled = False
            End If
            ' A stored mode other than authentication clears the password and disables its panel.
            ' In global Gmail mode this can blank credentials just loaded, which is why they are
            ' loaded again at the end of this method.
            If TELLERAUser.SMTPMode <> SMTPMode.SMTP_with_Authentication Then
                Me.txtSMTPPassword.Text = String.Empty
                Me.pnlSMTPAuthentication.Enabled = False
            End If

            cboDefaultBuilding.SelectedValue = TELLERAUser.DefaultBuildingID
            cboDefaultStatus.SelectedValue = TELLERAUser.DefaultStatusID
            cboDefaultEventType.SelectedValue = TELLERAUser.DefaultEventTypeID
            txtDefaultEventName.Text = TELLERAUser.DefaultEventName
            timDefaultStartTime.TimeSelected = TELLERAUser.DefaultStartTime
            timDefaultEndTime.TimeSelected = TELLERAUser.DefaultEndTime
            cboDefaultReservationSourceID.SelectedValue = TELLERAUser.DefaultReservationSourceID
            cboTimeZone.SelectedValue = TELLERAUser.TimeZoneID
            cboCurrency.SelectedValue = TELLERAUser.DefaultCurrencyID
            ' The audit-time option keeps its stored value only for a user with a time zone;
            ' otherwise it stays disabled, matching the time zone handler.
            If TELLERAUser.TimeZoneID > 0 Then
                chkDisplayAuditTimesDefaultTimeZone.Checked = TELLERAUser.UseDefaultTimeZoneForAuditTimes
            Else
                chkDisplayAuditTimesDefaultTimeZone.Enabled = False
            End If
            ' With only one allowed time zone there is nothing to convert to, so the option is
            ' hidden.
            chkDisplayAuditTimesDefaultTimeZone.Visible = TELLERASettings.TimeZoneLimit > 1
            opnDrawingApplication.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            SetHTMLEditorControl(txtSMTPSignature)
            ' Runs after all email values are loaded so the enabled states match them; its
            ' branches may clear SMTP fields set above.
            SetEmailPanel()
            ' Reloads the Gmail credentials after the steps above may have emptied the password.
            If TELLERA.Common.Globals.Variables.TELLERASettings.EmailMode = EmailMode.GmailSMTP Then
                Me.txtSMTPUserName.Text = TELLERAUser.SMTPUserName
                Me.txtSMTPPassword.Text = Decrypt(TELLERAUser.SMTPPassword)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The branches are checked in order: global settings, then Outlook, then Lotus Notes, then
    ''' personal SMTP or Gmail. Each branch unticks and disables the other choices, so afterwards at
    ''' most one of Outlook, Lotus Notes and Gmail is ticked, and none when global settings are
    ''' used.
    ''' </summary>
    Private Sub SetEmailPanel()
        Try
            ' A previous Lotus Notes pass leaves the format locked on RichText. Once Lotus Notes
            ' is unticked, the format goes back to HTML before the combo is enabled again.
            If Not cboEmailFormat.Enabled AndAlso Not chkUseLotusNotes.Checked Then
                cboEmailFormat.SelectedValue = EmailFormat.HTML
            End If
            cboEmailFormat.Enabled = True
            If chkUseGlobalEmailSettings.Checked Then
                chkUseOutlook.Checked = False
                chkUseOutlook.Enabled = False
                ' In global mode the Outlook signature is offered only when the system mode is
                ' MAPI or ExchangeServer; otherwise it is unticked and disabled.
                If TELLERASettings.EmailMode = EmailMode.MAPI OrElse
                    TELLERASettings.EmailMode = EmailMode.ExchangeServer Then
                    chkUseOutlookSignature.Enabled = True
                Else
                    chkUseOutlookSignature.Checked = False
                    chkUseOutlookSignature.Enabled = False
                End If
                chkUseLotusNotes.Checked = False
                chkUseLotusNotes.Enabled = False
                chkUseGmail.Checked = False
                chkUseGmail.Enabled = False
                ' Global Gmail fixes the server and authentication mode and locks the mode panel,
                ' but leaves the credential panel open for the user's own sign-in. Any other
                ' global mode clears and disables all personal SMTP fields.
                If TELLERASettings.EmailMode = EmailMode.GmailSMTP Then
                    cboSMTPMode.SelectedValue = SMTPMode.SMTP_with_Authentication
                    txtSMTPServer.Text = "smtp.gmail.com"
                    pnlSMTPMode.Enabled = False
                    pnlSMTPAuthentication.Enabled = True
                    pnlSMTP.Enabled = True
                Else
                    cboSMTPMode.SelectedValue = SMTPMode.None
                    txtSMTPServer.Text = String.Empty
                    pnlSMTPMode.Enabled = True
                    pnlSMTP.Enabled = False
                    txtSMTPUserName.Text = String.Empty
                    txtSMTPPassword.Text = String.Empty
                End If
                ' The SMTP signature is editable only when a global SMTP server is configured.
                pnlSMTPEmailSignature.Enabled = (TELLERASettings.SMTPServer <> String.Empty)
            ElseIf chkUseOutlook.Checked Then
                ' The Outlook box stays enabled only when an Outlook version is configured. Its
                ' signature needs HTML, the same rule as the format handler.
                chkUseOutlook.Enabled = (TELLERASettings.OutlookVersion <> OutlookVersion.None)
                chkUseOutlookSignature.Enabled = cboEmailFormat.SelectedValue = EmailFormat.HTML
                chkUseLotusNotes.Checked = False
                chkUseLotusNotes.Enabled = False
                chkUseGmail.Checked = False
                chkUseGmail.Enabled = False
                cboSMTPMode.SelectedValue = SMTPMode.None
                txtSMTPServer.Text = String.Empty
                txtSMTPUserName.Text = String.Empty
                txtSMTPPassword.Text = String.Empty
                pnlSMTP.Enabled = False
                pnlSMTPEmailSignature.Enabled = False
            ElseIf chkUseLotusNotes.Checked Then
                ' Lotus Notes forces RichText and locks the format combo. Its own box stays
                ' enabled so the user can untick it, and all SMTP fields are cleared.
                cboEmailFormat.SelectedValue = EmailFormat.RichText
                cboEmailFormat.Enabled = False
                chkUseOutlook.Checked = False
                chkUseOutlook.Enabled = False
                chkUseOutlookSignature.Checked = False
                chkUseOutlookSignature.Enabled = False
                chkUseGmail.Checked = False
                chkUseGmail.Enabled = False
                chkUseLotusNotes.Enabled = True
                cboSMTPMode.SelectedValue = SMTPMode.None
                txtSMTPServer.Text = String.Empty
                txtSMTPUserName.Text = String.Empty
                txtSMTPPassword.Text = String.Empty
                pnlSMTP.Enabled = False
                pnlSMTPEmailSignature.Enabled = False
            Else
                chkUseOutlook.Enabled = (TELLERASettings.OutlookVersion <> OutlookVersion.None)
                chkUseOutlookSignature.Enabled = chkUseOutlook.Checked
                If Not chkUseOutlook.Checked Then
                    chkUseOutlookSignature.Checked = False
                End If
                chkUseLotusNotes.Enabled = True
                chkUseGmail.Enabled = True
                If chkUseGmail.Checked Then
                    cboSMTPMode.SelectedValue = SMTPMode.SMTP_with_Authentication
                    txtSMTPServer.Text = "smtp.gmail.com"
                    pnlSMTPMode.Enabled = False
                    pnlSMTPAuthentication.Enabled = True
                Else
                    ' The mode panel unlocks only without Gmail. The credential panel is left as
                    ' the SMTP mode handler last set it.
                    pnlSMTPMode.Enabled = True
                End If
                pnlSMTP.Enabled = True
                pnlSMTPEmailSignature.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each failed check selects the right tab, focuses the control and throws; the catch hands the
    ''' error to ErrorHandler, so the form stays open. All checks, including the SMTP checks in the
    ''' last email branch, run before any TELLERAUser field is changed.
    ''' </summary>
    Private Sub SavePreferences()
        Try
            If cboPaperSize.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabPreferences
                cboPaperSize.Focus()
                Throw New Exception("Paper Size is required.", TELLERAException)
            End If
            If cboEmailFormat.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabPreferences
                cboEmailFormat.Focus()
                Throw New Exception("Email Format is required.", TELLERAException)
            End If
            If cboTimeInterval.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabPreferences
                cboTimeInterval.Focus()
                Throw New Exception("Time Drop Down Interval is required.", TELLERAException)
            End If

            If cboDefaultStatus.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabDefaults
                cboDefaultStatus.Focus()
                Throw New Exception("Status is required.", TELLERAException)
            End If
            If cboDefaultEventType.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabDefaults
                cboDefaultEventType.Focus()
                Throw New Exception("Event Type is required.", TELLERAException)
            End If
            ' Up to 255 characters are accepted; a 256-character name is rejected.
            If Me.txtDefaultEventName.Text.Length > 255 Then
                Me.tabUser.SelectedTab = tabDefaults
                Me.txtDefaultEventName.Focus()
                Throw New Exception("Event Name must be 255 characters or less.", TELLERAException)
            End If
            If cboDefaultReservationSourceID.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabDefaults
                cboDefaultReservationSourceID.Focus()
                Throw New Exception("Reservation Source is required.", TELLERAException)
            End If
            If cboTimeZone.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabDefaults
                cboTimeZone.Focus()
                Throw New Exception("Time Zone is required.", TELLERAException)
            End If
            If cboCurrency.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.tabUser.SelectedTab = tabDefaults
                cboCurrency.Focus()
                Throw New Exception("Payments Currency is required.", TELLERAException)
            End If
            ' With global settings, every personal email field is cleared first and then filled
            ' from the system settings for its mode. ExchangeServer copies the system server and
            ' credentials and runs the system password through Encrypt. GmailSMTP takes the server
            ' from the settings but the user name and password from the text boxes. LotusNotes
            ' follows whether Lotus Notes is installed. Any other mode keeps the cleared values.
            If Me.chkUseGlobalEmailSettings.Checked Then
                TELLERAUser.UseGlobalEmailSettings = True
                TELLERAUser.UseOutlook = False
                TELLERAUser.UseOutlookEmailSignature = False
                TELLERAUser.UseLotusNotes = False
                TELLERAUser.UseGmail = False
                TELLERAUser.SMTPMode = SMTPMode.None
                TELLERAUser.SMTPServer = String.Empty
                TELLERAUser.SMTPUserName = String.Empty
                TELLERAUser.SMTPPassword = String.Empty
                Select Case TELLERASettings.EmailMode
                    Case EmailMode.MAPI
                        TELLERAUser.UseOutlook = (TELLERASettings.OutlookVersion <> OutlookVersion.None)
                        TELLERAUser.UseOutlookEmailSignature = chkUseOutlookSignature.Checked
                    Case EmailMode.ExchangeServer
                        TELLERAUser.UseOutlook = (TELLERASettings.OutlookVersion <> OutlookVersion.None)
                        TELLERAUser.UseOutlookEmailSignature = chkUseOutlookSignature.Checked
                        TELLERAUser.SMTPMode = TELLERASettings.SMTPMode
                        TELLERAUser.SMTPServer = TELLERASettings.SMTPServer
                        TELLERAUser.SMTPUserName = TELLERASettings.SMTPUserName
                        TELLERAUser.SMTPPassword = Encrypt(TELLERASettings.SMTPPassword)
                    Case EmailMode.None, EmailMode.GmailSMTP
                        TELLERAUser.SMTPMode = TELLERASettings.SMTPMode
                        TELLERAUser.SMTPServer = TELLERASettings.SMTPServer
                        If TELLERASettings.EmailMode = EmailMode.GmailSMTP Then
                            TELLERAUser.SMTPUserName = txtSMTPUserName.Text
                            TELLERAUser.SMTPPassword = Encrypt(txtSMTPPassword.Text)
                        Else
                            TELLERAUser.SMTPUserName = TELLERASettings.SMTPUserName
                            TELLERAUser.SMTPPassword = Encrypt(TELLERASettings.SMTPPassword)
                        End If
                    Case EmailMode.LotusNotes
                        TELLERAUser.UseLotusNotes = TELLERASettings.LotusNotesInstalled
                End Select
            ElseIf Me.chkUseOutlook.Checked OrElse Me.chkUseLotusNotes.Checked Then
                TELLERAUser.UseGlobalEmailSettings = False
                TELLERAUser.UseOutlook = chkUseOutlook.Checked
                TELLERAUser.UseOutlookEmailSignature = chkUseOutlookSignature.Checked
                TELLERAUser.UseLotusNotes = chkUseLotusNotes.Checked
                TELLERAUser.SMTPMode = SMTPMode.None
                TELLERAUser.SMTPServer = String.Empty
                TELLERAUser.SMTPUserName = String.Empty
                TELLERAUser.SMTPPassword = String.Empty
            Else
                ' Personal SMTP needs a mode and a server, and authentication mode also needs a
                ' user name and password.
                If cboSMTPMode.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    Me.tabUser.SelectedTab = tabPreferences
                    cboSMTPMode.Focus()
                    Throw New Exception("SMTP Mode is required.", TELLERAException)
                End If
                If Me.txtSMTPServer.Text = String.Empty Then
                    Me.tabUser.SelectedTab = tabPreferences
                    Me.txtSMTPServer.Focus()
                    Throw New Exception("SMTP Server is required.", TELLERAException)
                End If
                If cboSMTPMode.SelectedValue = SMTPMode.SMTP_with_Authentication Then
                    If Me.txtSMTPUserName.Text = String.Empty Then
                        Me.tabUser.SelectedTab = tabPreferences
                        Me.txtSMTPUserName.Focus()
                        Throw New Exception("SMTP User Name is required.", TELLERAException)
                    End If
                    If Me.txtSMTPPassword.Text = String.Empty Then
                        Me.tabUser.SelectedTab = tabPreferences
                        Me.txtSMTPPassword.Focus()
                        Throw New Exception("SMTP Password is required.", TELLERAException)
                    End If
                End If
                TELLERAUser.UseGlobalEmailSettings = False
                TELLERAUser.UseOutlook = False
                TELLERAUser.UseOutlookEmailSignature = False
                TELLERAUser.UseLotusNotes = False
                TELLERAUser.UseGmail = Me.chkUseGmail.Checked
                TELLERAUser.SMTPMode = CType(Me.cboSMTPMode.SelectedValue, SMTPMode)
                TELLERAUser.SMTPServer = Me.txtSMTPServer.Text
                TELLERAUser.SMTPUserName = Me.txtSMTPUserName.Text
                ' Without authentication the user name is dropped even if one was typed, and only
                ' an authentication password is stored, in encrypted form.
                If TELLERAUser.SMTPMode <> SMTPMode.SMTP_with_Authentication Then
                    TELLERAUser.SMTPUserName = String.Empty
                    TELLERAUser.SMTPPassword = String.Empty
                Else
                    TELLERAUser.SMTPPassword = Encrypt(Me.txtSMTPPassword.Text)
                End If
            End If
            TELLERAUser.AlwaysUseDepartmentEmailAddress = chkAlwaysUseDepartmentEmailAddress.Checked
            TELLERAUser.SMTPEmailSignature = txtSMTPSignature.BodyHtml
            ' The address used for sending is taken from either the department or the user's own
            ' address, according to the check box.
            If TELLERAUser.AlwaysUseDepartmentEmailAddress Then
                TELLERAUser.EmailAddress = TELLERAUser.DepartmentEmailAddress
            Else
                TELLERAUser.EmailAddress = TELLERAUser.UserEmailAddress
            End If
            TELLERAUser.ReviewNotificationsOnOpen = chkReviewNotifications.Checked
            ' Saved window positions are reset only when the user switches from remembering them
            ' to not remembering them.
            If TELLERAUser.RememberWindowCoordinates AndAlso chkDoNotSaveWindowCoordinates.Checked Then TELLERAWindowSettings.ResetWindowCoordinates()
            TELLERAUser.RememberWindowCoordinates = Not chkDoNotSaveWindowCoordinates.Checked
            TELLERAUser.PaperSize = CType(cboPaperSize.SelectedValue, PaperSize)
            TELLERAUser.EmailFormat = CType(cboEmailFormat.SelectedValue, EmailFormat)
            TELLERAUser.TimeInterval = CType(cboTimeInterval.SelectedValue, IntervalMinutes)
            TELLERAUser.DefaultDrawingApplication = txtDrawingApplication.Text
            TELLERAUser.DefaultCurrencyID = CInt(cboCurrency.SelectedValue)
            TELLERAUser.CloseReportSetupForm = chkCloseReportSetupForm.Checked
            TELLERAUser.UseDefaultTimeZoneForAuditTimes = chkDisplayAuditTimesDefaultTimeZone.Checked
            ' The user's date and time formats are set up again before the preferences are saved.
            TELLERAUser.SetDateTimeFormats()
            TELLERAUser.SavePreferences()

            ' Booking defaults are written through a freshly loaded User and then copied into
            ' TELLERAUser so the running session sees them. TELLERAUser.SavePreferences has already
            ' run by this point. If this Save throws, the preferences stay saved but the session
            ' defaults are left unchanged.
            Dim objUser As New User
            objUser.Load(TELLERAUser.ID)
            objUser.DefaultBuildingID = cboDefaultBuilding.SelectedValue
            objUser.DefaultStatusID = cboDefaultStatus.SelectedValue
            objUser.DefaultEventTypeID = cboDefaultEventType.SelectedValue
            objUser.DefaultEventName = txtDefaultEventName.Text
            objUser.DefaultStartTime = timDefaultStartTime.TimeSelected
            objUser.DefaultEndTime = timDefaultEndTime.TimeSelected
            objUser.TimeZoneID = cboTimeZone.SelectedValue
            objUser.DefaultReservationSourceID = cboDefaultReservationSourceID.SelectedValue
            objUser.Save()
            TELLERAUser.DefaultBuildingID = cboDefaultBuilding.SelectedValue
            TELLERAUser.DefaultBuildingType = cboDefaultBuilding.BuildingViewType
            TELLERAUser.DefaultStatusID = cboDefaultStatus.SelectedValue
            TELLERAUser.DefaultEventTypeID = cboDefaultEventType.SelectedValue
            TELLERAUser.DefaultEventName = txtDefaultEventName.Text
            TELLERAUser.DefaultStartTime = timDefaultStartTime.TimeSelected
            TELLERAUser.DefaultEndTime = timDefaultEndTime.TimeSelected
            TELLERAUser.TimeZoneID = cboTimeZone.SelectedValue
            TELLERAUser.DefaultReservationSourceID = cboDefaultReservationSourceID.SelectedValue
            ' The form closes only after both saves and the session update have succeeded.
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Area and Building labels use the singular titles from the system settings; View uses a fixed
    ''' label. Each is followed by a colon.
    ''' </summary>
    Private Sub SetDefaultBuildingLabel()
        Try
            Select Case cboDefaultBuilding.BuildingViewType
                Case BuildingViewType.Area
                    Me.lblDefaultBuilding.Text = TELLERASettings.AreaTitleSingular & ":"
                Case BuildingViewType.Building
                    Me.lblDefaultBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"
                Case BuildingViewType.View
                    Me.lblDefaultBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
