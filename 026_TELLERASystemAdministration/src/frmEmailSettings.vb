' Lets the user choose how the application sends email and edit the SMTP server settings that go
' with that choice. On load, FillForm binds the SMTP mode list, checks the radio button for the
' stored mode, copies the stored SMTP values and then runs SetSMTPPanel and SetGmail. Radio and
' combo changes call those two helpers, which enable, lock or clear fields. OK validates the
' enabled fields, then writes the values to TELLERASettings and to four Registry records. Any
' error goes to ErrorHandler.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LocalList

Public Class frmEmailSettings
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Public Event Handlers "
    ''' <summary>
    ''' Closes without saving, because nothing is written to TELLERASettings until SaveEmailSettings
    ''' runs.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all five radio buttons. CheckedChanged fires for the button being cleared
    ''' as well as the one being checked, so the Checked test acts only on the new choice. It also
    ''' fires when FillForm sets a radio button, before the stored SMTP values are copied in.
    ''' </summary>
    Private Sub rdoSMTP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSMTP.CheckedChanged, rdoLotusNotes.CheckedChanged, rdoGmail.CheckedChanged, rdoOutlookAndSMTP.CheckedChanged, rdoOutlookOnly.CheckedChanged
        Try
            If CType(sender, RadioButton).Checked Then
                If sender Is rdoSMTP OrElse sender Is rdoGmail Then
                    pnlSMTP.Enabled = True
                    SetGmail()
                ElseIf sender Is rdoOutlookOnly OrElse sender Is rdoLotusNotes Then
                    ' Outlook only and Lotus Notes use no SMTP, so the fields are reset to their
                    ' defaults, including port 25. This stops old values from being shown or
                    ' saved.
                    cboSMTPMode.SelectedValue = SMTPMode.None
                    txtSMTPServer.Text = String.Empty
                    numSMTPServerPort.Value = 25
                    txtSMTPUserName.Text = String.Empty
                    txtSMTPPassword.Text = String.Empty
                    pnlSMTP.Enabled = False
                ElseIf sender Is rdoOutlookAndSMTP Then
                    pnlSMTP.Enabled = True
                    SetGmail()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmEmailSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Runs on a committed user selection and on the combo's SelectedValueValidated event, so the
    ''' credential panel follows the mode either way.
    ''' </summary>
    Private Sub cboSMTPMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSMTPMode.SelectedValueValidated, cboSMTPMode.SelectionChangeCommitted
        SetSMTPPanel()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveEmailSettings()
    End Sub
#End Region

#Region " Privates "
    Private Sub FillForm()
        Try
            cboSMTPMode.DataSource = SMTPModes()
            cboSMTPMode.DisplayMember = "Description"
            cboSMTPMode.ValueMember = "ID"

            ' Checking a radio button here fires rdoSMTP_CheckedChanged, which may reset the SMTP
            ' fields. The stored values are copied afterwards.
            Select Case TELLERASettings.EmailMode
                Case EmailMode.SMTP
                    rdoSMTP.Checked = True
                Case EmailMode.OutlookOnly
                    rdoOutlookOnly.Checked = True
                Case EmailMode.OutlookAndSMTP
                    rdoOutlookAndSMTP.Checked = True
                Case EmailMode.LotusNotes
                    rdoLotusNotes.Checked = True
                    ' If the Lotus Notes option is disabled on this form, the saved Lotus Notes
                    ' mode falls back to SMTP.
                    If rdoLotusNotes.Enabled = False Then
                        rdoSMTP.Checked = True
                    End If
                Case EmailMode.Gmail
                    rdoGmail.Checked = True
            End Select

            ' For the modes without SMTP, stored SMTP values are not shown, and only the mode is
            ' forced to None.
            If TELLERASettings.EmailMode = EmailMode.OutlookOnly OrElse TELLERASettings.EmailMode = EmailMode.LotusNotes Then
                cboSMTPMode.SelectedValue = SMTPMode.None
            Else
                cboSMTPMode.SelectedValue = TELLERASettings.SMTPMode
                txtSMTPServer.Text = TELLERASettings.SMTPServer
                numSMTPServerPort.Value = TELLERASettings.SMTPServerPort
                txtSMTPUserName.Text = TELLERASettings.SMTPUserName
                txtSMTPPassword.Text = TELLERASettings.SMTPPassword
            End If

            ' The order matters. SetSMTPPanel runs after the values are loaded, so a mode other
            ' than Authentication clears the loaded credentials. SetGmail runs last, so the fixed
            ' Gmail values override any stored ones.
            SetSMTPPanel()

            SetGmail()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SaveEmailSettings()
        Try
            ' Checks only what the user can edit. Each failure focuses the control and throws. The
            ' Catch passes the error to ErrorHandler and skips Me.Close, so the form stays open.
            ' For Gmail the credential panel is disabled, so the user name and password are not
            ' required.
            If pnlSMTP.Enabled Then
                If cboSMTPMode.CheckValueSelected = Common.Constants.EMSIDNothing Then
                    cboSMTPMode.Focus()
                    Throw New Exception("SMTP Mode is required.", TELLERAException)
                End If
                If txtSMTPServer.Text = String.Empty Then
                    txtSMTPServer.Focus()
                    Throw New Exception("SMTP Server is required.", TELLERAException)
                End If
                If pnlSMTPAuthentication.Enabled Then
                    If txtSMTPUserName.Text = String.Empty Then
                        txtSMTPUserName.Focus()
                        Throw New Exception("SMTP User Name is required.", TELLERAException)
                    End If
                    If txtSMTPPassword.Text = String.Empty Then
                        txtSMTPPassword.Focus()
                        Throw New Exception("SMTP Password is required.", TELLERAException)
                    End If
                End If
            End If

            If rdoSMTP.Checked Then
                TELLERASettings.EmailMode = EmailMode.SMTP
            ElseIf rdoOutlookOnly.Checked Then
                TELLERASettings.EmailMode = EmailMode.OutlookOnly
            ElseIf rdoOutlookAndSMTP.Checked Then
                TELLERASettings.EmailMode = EmailMode.OutlookAndSMTP
            ElseIf rdoLotusNotes.Checked Then
                TELLERASettings.EmailMode = EmailMode.LotusNotes
            ElseIf rdoGmail.Checked Then
                TELLERASettings.EmailMode = EmailMode.Gmail
            End If
            ' Gmail leaves the stored user name and password unchanged. This avoids saving the
            ' "(User preference setting)" placeholder as the user name.
            If rdoOutlookOnly.Checked OrElse rdoLotusNotes.Checked Then
                TELLERASettings.SMTPMode = SMTPMode.None
                TELLERASettings.SMTPServer = String.Empty
                TELLERASettings.SMTPServerPort = 25
                TELLERASettings.SMTPUserName = String.Empty
                TELLERASettings.SMTPPassword = String.Empty
            Else
                TELLERASettings.SMTPMode = cboSMTPMode.SelectedValue
                TELLERASettings.SMTPServer = txtSMTPServer.Text
                TELLERASettings.SMTPServerPort = numSMTPServerPort.Value
                If Not rdoGmail.Checked Then
                    TELLERASettings.SMTPUserName = txtSMTPUserName.Text
                    TELLERASettings.SMTPPassword = txtSMTPPassword.Text
                End If
            End If

            ' Each setting is saved by loading its Registry record by key, setting its fields and
            ' calling Save. The first three records are saved with Save(False) and the port record
            ' with Save().
            Dim Registry As New Common.BaseObjects.Registry
            Registry.Load("EmailMode")
            Registry.Number = TELLERASettings.EmailMode
            Select Case TELLERASettings.EmailMode
                Case EmailMode.SMTP
                    Registry.DisplayValue = "SMTP"
                Case EmailMode.OutlookOnly
                    Registry.DisplayValue = "Outlook Only"
                Case EmailMode.OutlookAndSMTP
                    Registry.DisplayValue = "Outlook and SMTP"
                Case EmailMode.LotusNotes
                    Registry.DisplayValue = "Lotus Notes"
                Case EmailMode.Gmail
                    Registry.DisplayValue = "Gmail"
            End Select

            Registry.Save(False)

            Registry = New Common.BaseObjects.Registry
            Registry.Load("SMTPMode")
            Registry.Number = TELLERASettings.SMTPMode
            ' The Memo holds the user name and the encrypted password joined by ";". For example,
            ' user name mail01 gives "mail01;" followed by the encrypted text. The Memo is empty
            ' when the credential panel is hidden or disabled, as it is for Gmail.
            If pnlSMTPAuthentication.Visible AndAlso pnlSMTPAuthentication.Enabled Then
                Registry.Memo = TELLERASettings.SMTPUserName & ";" & Common.Functions.Encrypt(TELLERASettings.SMTPPassword)
            Else
                Registry.Memo = String.Empty
            End If
            Registry.Save(False)

            Registry = New Common.BaseObjects.Registry
            Registry.Load("SMTPServer")
            Registry.Text = TELLERASettings.SMTPServer
            Registry.DisplayValue = TELLERASettings.SMTPServer
            Registry.Save(False)

            Registry = New Common.BaseObjects.Registry
            Registry.Load("SMTPServerPort")
            Registry.Number = TELLERASettings.SMTPServerPort
            Registry.DisplayValue = TELLERASettings.SMTPServerPort
            Registry.Save()

            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gmail locks the mode to Authentication, the server to smtp.gmail.com and the port to 587,
    ''' and puts a placeholder in the user name. For the other modes the fields are enabled again.
    ''' The placeholder marks values that Gmail filled in, so switching away resets them to mode
    ''' None, an empty server and port 25, while values the user typed are kept.
    ''' </summary>
    Private Sub SetGmail()
        Try

            If rdoGmail.Checked = True Then
                cboSMTPMode.SelectedValue = SMTPMode.Authentication
                cboSMTPMode.Enabled = False
                txtSMTPServer.Text = "smtp.gmail.com"
                txtSMTPServer.Enabled = False
                numSMTPServerPort.Value = 587
                numSMTPServerPort.Enabled = False
                pnlSMTPAuthentication.Enabled = False
                txtSMTPUserName.Text = "(User preference setting)"
                txtSMTPPassword.Text = String.Empty
            Else
                cboSMTPMode.Enabled = True
                txtSMTPServer.Enabled = True
                numSMTPServerPort.Enabled = True
                If txtSMTPUserName.Text = "(User preference setting)" Then
                    cboSMTPMode.SelectedValue = SMTPMode.None
                    txtSMTPUserName.Text = String.Empty
                    txtSMTPServer.Text = String.Empty
                    numSMTPServerPort.Value = 25
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the Authentication mode enables the credential fields. Any other mode, including an
    ''' empty selection, clears the user name and password so they are not saved.
    ''' </summary>
    Private Sub SetSMTPPanel()
        Try
            If cboSMTPMode.SelectedValue = SMTPMode.Authentication Then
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

#End Region

End Class
