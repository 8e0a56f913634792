' Runs a two-panel wizard that changes the status of no-show bookings, emails notices about them,
' or does both. Before showing the form, the caller adds group IDs to GroupIDs and sets NoShowDate
' and BuildingID, because GetBookings sends these values to the database. FillForm sets up the
' controls on load. MoveNext either finishes from the first panel or moves to the second.
' Finishing from the second panel runs ChangeBookingStatus and then EmailNoShow, and both share
' the booking view that GetBookings fetches once and keeps in dvwBookings. Closing the form writes
' the recipient, sender and subject choices back to TELLERAUser.
#Region " Imports "

Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

#End Region

''' <summary>
''' The dialog result is set to OK only when a finish path completes; Cancel and errors leave it
''' unset.
''' </summary>
Public Class frmNoShowWizard
    Inherits GenericForm

#Region " Class Level Scope Variables "

    ''' <summary>
    ''' Holds the full paths of files picked in GetAttachments. Every email sent by EmailNoShow gets
    ''' every path attached. Picking the same file twice adds it twice, and nothing in this form
    ''' removes entries.
    ''' </summary>
    Private gstrAttachments As New Generic.List(Of String)
    ''' <summary>
    ''' Filled in FillForm only when TELLERAUser.UseLotusNotes is off. SetEmailFrom shows it in
    ''' txtFrom, and EmailNoShow reads txtFrom as the sender address.
    ''' </summary>
    Private strDepartmentEmailAddress As String
    Private gintGroupIDs As New Generic.List(Of Integer)
    Private dteNoShowDate As DateTime
    Private intBuildingID As Integer
    ''' <summary>
    ''' Stays Nothing until ChangeBookingStatus or EmailNoShow first needs it. After that it is
    ''' reused, so both steps of one finish work on the same set of bookings.
    ''' </summary>
    Private dvwBookings As DataView

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Returns the live list rather than a copy, so a caller adds its group IDs straight into the
    ''' form's state.
    ''' </summary>
    Public ReadOnly Property GroupIDs() As Generic.List(Of Integer)
        Get
            Return gintGroupIDs
        End Get
    End Property
    Public WriteOnly Property NoShowDate() As Date
        Set(ByVal Value As Date)
            dteNoShowDate = Value
        End Set
    End Property
    Public WriteOnly Property BuildingID() As Integer
        Set(ByVal Value As Integer)
            intBuildingID = Value
        End Set
    End Property

#End Region

#Region " Form Events "

    ''' <summary>
    ''' Runs on every close, including Cancel and error paths, so recipient and subject choices are
    ''' remembered even when nothing was sent.
    ''' </summary>
    Private Sub frmNoShowWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        SaveUserSettings()
    End Sub
    Private Sub frmNoShowWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region " Control Events "

    ''' <summary>
    ''' Shared by several checkbox and combo events so the status controls and the Next button's
    ''' enabled state are recomputed after any change to the status choice.
    ''' </summary>
    Private Sub chkChangeStatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.Leave, chkChangeStatus.CheckedChanged, _
    cboStatus.SelectedValueValidated, cboStatus.SelectionChangeCommitted
        SetStatus()
    End Sub
    ''' <summary>
    ''' With email unchecked, the first panel is the last step, so the button reads Finish.
    ''' </summary>
    Private Sub chkEmail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEmail.CheckedChanged
        Try
            If chkEmail.Checked Then
                btnNext.Text = "&Next >"
            Else
                btnNext.Text = "&Finish"
            End If
            EnableNext()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
    Private Sub mnuAttachments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAttachments.Click
        GetAttachments()
    End Sub
    Private Sub mnuSpellCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpellCheck.Click
        CheckSpelling()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires for both the radio button being cleared and the one being set.
    ''' SetEmailFrom reads only the current state, so running it twice gives the same result.
    ''' </summary>
    Private Sub rdoUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDepartment.CheckedChanged, rdoUser.CheckedChanged
        SetEmailFrom()
    End Sub

#End Region

#Region " Private Methods, Functions, and Classes "

    ' this method fills in initial form data
    Private Sub FillForm()
        ' Setting rdoDepartment or rdoUser Checked below fires rdoUser_CheckedChanged when the
        ' value actually changes, which puts the sender address into txtFrom.
        Try
            TELLERA.Common.Globals.Functions.SetHTMLEditorControl(txtBodyHTML)
            lblAttachment.TextAlign = ContentAlignment.TopLeft
            opnAttachment.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            pnlWizard1.Visible = True
            pnlWizard2.Visible = False
            pnlWizard2.Visible = False
            chkIncludeVirtualLink.Visible = TELLERASettings.LinkWebUsersToGroups

            cboStatus.DataSource = TELLERA.Common.List.Statuses(False, True, False, False, True, True, True, -9999, TELLERAUser.ID, False, True)

            cboEmailHeaderMessage.DataSource = TELLERA.Common.List.Messages(True)
            cboEmailFooterMessage.DataSource = TELLERA.Common.List.Messages(True)

            chkToContact.Text = TELLERASettings.FirstContactTitle
            chkToAltContact.Text = TELLERASettings.SecondContactTitle
            chkToGroup.Text = TELLERASettings.GroupTitleSingular

            chkCCContact.Text = chkToContact.Text
            chkCCAltContact.Text = chkToAltContact.Text
            chkCCGroup.Text = chkToGroup.Text

            chkChangeStatus.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingStatus)
            lblStatus.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingStatus)
            cboStatus.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingStatus)
            ' Email is offered only when the user has an address and the global UseEmail setting
            ' is on.
            chkEmail.Enabled = IIf(TELLERAUser.EmailAddress <> String.Empty AndAlso TELLERASettings.UseEmail, True, False)

            ' With the UseLotusNotes flag on, no sender choice is offered and txtFrom is widened
            ' to match the subject box.
            If TELLERAUser.UseLotusNotes Then
                pnlFrom.Visible = False
                txtFrom.Width = txtSubject.Width
            Else
                Dim objDepartment As New TELLERA.Configuration.Department
                objDepartment.Load(TELLERAUser.DepartmentID)
                strDepartmentEmailAddress = objDepartment.EmailAddress
                objDepartment = Nothing
                ' The department address decides which sender options exist. If it is empty, only
                ' the user option remains. If it exists, the user option is enabled only when
                ' AlwaysUseDepartmentEmailAddress is off and the user has an address. Department
                ' is then chosen when the saved preference says so or the user option is disabled.
                If strDepartmentEmailAddress <> String.Empty Then
                    rdoUser.Enabled = Not (TELLERAUser.AlwaysUseDepartmentEmailAddress) AndAlso TELLERAUser.EmailAddress <> String.Empty
                    If TELLERAUser.NoShowEmailFrom = EmailFrom.Department OrElse Not rdoUser.Enabled Then
                        rdoDepartment.Checked = True
                    Else
                        rdoUser.Checked = True
                    End If
                Else
                    rdoDepartment.Enabled = False
                    rdoUser.Checked = True
                End If
            End If

            chkToContact.Checked = TELLERAUser.NoShowEmailToContact
            chkToAltContact.Checked = TELLERAUser.NoShowEmailToAltContact
            chkToGroup.Checked = TELLERAUser.NoShowEmailToGroup
            chkToWebUser.Checked = TELLERAUser.NoShowEmailToWebUser
            chkCCContact.Checked = TELLERAUser.NoShowEmailCCContact
            chkCCAltContact.Checked = TELLERAUser.NoShowEmailCCAltContact
            chkCCGroup.Checked = TELLERAUser.NoShowEmailCCGroup
            chkCCWebUser.Checked = TELLERAUser.NoShowEmailCCWebUser
            txtSubject.Text = TELLERAUser.NoShowSubjectLine

            ' HTML bodies are edited in txtBodyHTML. The spell-check menu is turned off because
            ' the spell-check controls registered below are txtSubject and the plain txtBody.
            If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                txtBody.Visible = False
                txtBodyHTML.Visible = True
                mnuSpellCheck.Enabled = False
            Else
                txtBody.Visible = True
                txtBodyHTML.Visible = False
            End If

            AddSpellCheckControls(txtSubject, txtBody)

            ' EmailNoShow substitutes %1% to %7% only in the subject line. The body gets only its
            ' %VirtualWebLink% tag replaced.
            Dim strLegend As String
            strLegend = "%1% = Reservation ID" & vbCrLf
            strLegend += "%2% = " & TELLERASettings.GroupTitleSingular & " Name" & vbCrLf
            strLegend += "%3% = Event Name" & vbCrLf
            strLegend += "%4% = Booking Date" & vbCrLf
            strLegend += "%5% = " & TELLERASettings.BuildingTitleSingular & " Code" & vbCrLf
            strLegend += "%6% = " & TELLERASettings.RoomTitleSingular & " Code" & vbCrLf
            strLegend += "%7% = Location"
            lblLegend.Text = strLegend

            ' Syncs the status combo's enabled state with the checkbox and sets the starting state
            ' of the Next button.
            SetStatus()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetEmailFrom()
        ' The text set here is shown to the user. On the non-LotusNotes path it is also parsed
        ' into the From address of each email, so an empty department or user address shows up
        ' only at send time.
        Try
            If TELLERAUser.UseLotusNotes Then
                txtFrom.Text = "(Lotus Notes® Account)"
            ElseIf rdoDepartment.Checked Then
                txtFrom.Text = strDepartmentEmailAddress
            Else
                txtFrom.Text = TELLERAUser.EmailAddress
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the IDs of every booking in dvwBookings to a stored procedure together with the chosen
    ''' status. It returns how many result rows have a nonzero Changed column. For example, five
    ''' bookings that come back with Changed values 1,0,1,1,0 give 3. There is no Try here, so any
    ''' failure rises to MoveNext's handler.
    ''' </summary>
    Private Function ChangeBookingStatus() As Integer

        Dim objDAC As TELLERA.Common.DataAccessComponent
        Dim objParameters As Data.SqlClient.SqlParameterCollection
        Dim drwView As DataRowView
        Dim intChangedBookings As Integer

        Dim dtsBookingList As DataSet
        Dim dtrInsert As DataRow
        Dim dvw As DataView

        objDAC = New TELLERA.Common.DataAccessComponent
        objParameters = objDAC.ParameterCollection

        dtsBookingList = New DataSet("Bookings")
        dtsBookingList.Tables.Add("Data")
        ' build the schema for the table that will hold the selected bookings for this status change
        dtsBookingList.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = Data.MappingType.Attribute
        ' Fetches the bookings if EmailNoShow has not already done so. GetBookings sends
        ' @BookableOnly as True here, because this method runs only when chkChangeStatus is
        ' checked.
        If dvwBookings Is Nothing Then
            GetBookings()
        End If
        ' load the booking list xml data island
        For Each drwView In dvwBookings
            dtrInsert = dtsBookingList.Tables("Data").NewRow
            dtrInsert("ID") = drwView("ID")
            dtsBookingList.Tables("Data").Rows.Add(dtrInsert)
        Next
        ' build the parameter collection
        objParameters.Add("@BookingList", Data.SqlDbType.NVarChar).Value = dtsBookingList.GetXml

        objParameters.Add("@StatusID", Data.SqlDbType.Int).Value = cboStatus.SelectedValue
        ' SelectedItem is the row view behind the combo, so it carries the StatusTypeID column.
        ' The three cancel parameters are added only when the chosen status is of the Canceled
        ' type.
        drwView = cboStatus.SelectedItem
        If drwView("StatusTypeID") = StatusType.Canceled Then
            objParameters.Add("@CancelBy", Data.SqlDbType.NVarChar).Value = TELLERAUser.Name
            objParameters.Add("@CancelReason", Data.SqlDbType.NVarChar).Value = "No Show"
            objParameters.Add("@CancelDate", Data.SqlDbType.DateTime).Value = TELLERA.Common.Functions.GetNowOffSet
        End If
        objParameters.Add("@User", Data.SqlDbType.NVarChar).Value = TELLERAUser.Name

        ' The RowFilter hides rows the procedure reports as unchanged, so the count covers only
        ' bookings actually updated.
        dvw = objDAC.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_Status", objParameters)
        dvw.RowFilter = "Changed <> 0"
        intChangedBookings = dvw.Count

        dvw.Dispose()
        objDAC.Dispose()
        objDAC = Nothing
        objParameters = Nothing

        Return intChangedBookings

    End Function
    ''' <summary>
    ''' Builds the message body once from the optional header message, the typed body, the optional
    ''' footer message and the optional link tag. It then sends one email per booking that has at
    ''' least one To address. Failures are rethrown to MoveNext after the progress display is
    ''' hidden.
    ''' </summary>
    Private Sub EmailNoShow()

        Dim objEmail As EmailMessage
        Dim drwView As DataRowView
        Dim strHeaderFromDB As String
        Dim objMessage As TELLERA.Configuration.Message
        Dim strSubject As String
        Dim strVirtualWebLinkTag As String

        Try
            ' At least one To category must be checked. CC categories alone do not satisfy this
            ' check.
            If Not chkToContact.Checked AndAlso Not chkToAltContact.Checked AndAlso Not chkToGroup.Checked AndAlso Not chkToWebUser.Checked Then
                Throw New Exception("Email To recipient is required.", TELLERAException)
            End If

            strHeaderFromDB = String.Empty
            strSubject = txtSubject.Text
            strVirtualWebLinkTag = "%VirtualWebLink%"

            If dvwBookings Is Nothing Then
                GetBookings()
            End If
            ' The progress bar maximum is set from the full booking count, including bookings that
            ' are later skipped for having no To address.
            prgEmail.Maximum = dvwBookings.Count
            prgEmail.Value = 0
            lblMsg.Visible = True
            prgEmail.Visible = True

            ' check to see if the No Message record is selected
            If cboEmailHeaderMessage.CheckValueSelected = Constants.EMSIDNothing Then
                cboEmailHeaderMessage.SelectedValue = 0
            ElseIf cboEmailHeaderMessage.SelectedValue <> 0 Then
                'load header message
                objMessage = New TELLERA.Configuration.Message
                objMessage.Load(cboEmailHeaderMessage.SelectedValue)
                If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                    ' In HTML mode, line feeds in the stored message become BR tags so its line
                    ' breaks survive. The block is wrapped in a DIV and followed by a break before
                    ' the typed body.
                    strHeaderFromDB = "<DIV>" & objMessage.Message.Replace(Chr(10), "<BR>") & "</DIV>" & "<BR>"
                Else
                    strHeaderFromDB = objMessage.Message & vbCrLf & vbCrLf
                End If
            End If

            If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                ' Clears the inline spell-check markers before the HTML is read, so they are not
                ' sent.
                txtBodyHTML.CleanUpInlineSpellCheckMarkers()
                strHeaderFromDB += txtBodyHTML.BodyHtml
            Else
                strHeaderFromDB += txtBody.Text
            End If

            ' check to see if the No Message record is selected
            If cboEmailFooterMessage.CheckValueSelected = Constants.EMSIDNothing Then
                cboEmailFooterMessage.SelectedValue = 0
            ElseIf cboEmailFooterMessage.SelectedValue <> 0 Then
                'load footer message
                objMessage = New TELLERA.Configuration.Message
                objMessage.Load(cboEmailFooterMessage.SelectedValue)

                If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                    strHeaderFromDB += "<BR>" & "<BR>" & "<DIV>" & objMessage.Message.Replace(Chr(10), "<BR>") & "</DIV>"
                Else
                    strHeaderFromDB += vbCrLf & vbCrLf & objMessage.Message
                End If
            End If

            ' Only the tag is added here. It is replaced per booking with that reservation's
            ' notification link, as an anchor in HTML mode or as bare text otherwise.
            If chkIncludeVirtualLink.Checked Then
                If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                    strHeaderFromDB += "<BR>" & "<DIV>" & "<a href=""" & strVirtualWebLinkTag & """>" & TELLERASettings.VirtualWebLinkHyperlinkText & "</a>" & "</DIV>"
                Else
                    strHeaderFromDB += vbCrLf & strVirtualWebLinkTag
                End If
            End If

            For Each drwView In dvwBookings

                ' Resets the subject to the typed template, because the previous booking's
                ' replacements were applied to strSubject.
                strSubject = txtSubject.Text

                prgEmail.Value += 1
                ' Lets the form repaint the progress bar between messages. The wait cursor is set
                ' again because DoEvents can restore the default cursor.
                Windows.Forms.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor

                objEmail = New EmailMessage
                ' On the LotusNotes path the From address is the user's own address, whatever
                ' txtFrom shows.
                If Not TELLERAUser.UseLotusNotes Then
                    objEmail.From = New Net.Mail.MailAddress(txtFrom.Text)
                Else
                    objEmail.From = New Net.Mail.MailAddress(TELLERAUser.EmailAddress)
                End If
                ' Each recipient column is used only when its checkbox is on and the value is not
                ' empty after Nz maps a database null to an empty string. The same column can feed
                ' both To and CC.
                If chkToContact.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("EmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.To.Add(drwView("EmailAddress"))
                End If
                If chkToAltContact.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("AltEmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.To.Add(drwView("AltEmailAddress"))
                End If
                If chkToGroup.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("GroupEmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.To.Add(drwView("GroupEmailAddress"))
                End If
                If chkToWebUser.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("WebUserEmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.To.Add(drwView("WebUserEmailAddress"))
                End If
                If chkCCContact.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("EmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.CC.Add(drwView("EmailAddress"))
                End If
                If chkCCAltContact.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("AltEmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.CC.Add(drwView("AltEmailAddress"))
                End If
                If chkCCGroup.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("GroupEmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.CC.Add(drwView("GroupEmailAddress"))
                End If
                If chkCCWebUser.Checked AndAlso TELLERA.Common.Globals.Functions.Nz(drwView("WebUserEmailAddress"), String.Empty) <> String.Empty Then
                    objEmail.CC.Add(drwView("WebUserEmailAddress"))
                End If

                ' Bookings with no To address are skipped entirely: no send and no Save, even if
                ' CC addresses were found.
                If objEmail.To.Count > 0 Then

                    ' build the subject line
                    strSubject = strSubject.Replace("%1%", drwView("ReservationID"))
                    strSubject = strSubject.Replace("%2%", drwView("GroupName"))
                    strSubject = strSubject.Replace("%3%", drwView("EventName"))
                    ' The booking date is formatted with the user's short-date-plus-day format
                    ' before it replaces %4%.
                    strSubject = strSubject.Replace("%4%", Format(drwView("BookingDate"), TELLERAUser.FormatDateShortPlusDay))
                    strSubject = strSubject.Replace("%5%", TELLERA.Common.Globals.Functions.Nz(drwView("BuildingCode"), String.Empty))
                    strSubject = strSubject.Replace("%6%", TELLERA.Common.Globals.Functions.Nz(drwView("RoomCode"), String.Empty))
                    strSubject = strSubject.Replace("%7%", TELLERA.Common.Globals.Functions.Nz(drwView("Location"), String.Empty))
                    objEmail.Subject = strSubject

                    ' build the body of the message
                    If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                        objEmail.IsBodyHtml = True
                    End If
                    ' The notification link replaces %VirtualWebLink% in a copy of the shared
                    ' body, so the template stays intact for the next booking.
                    objEmail.Body = strHeaderFromDB.Replace(strVirtualWebLinkTag, Functions.GetNotificationLink(drwView("ReservationID")))

                    ' New Attachment objects are created for each message, because the ones added
                    ' to the previous message are disposed after it is sent.
                    objEmail.AttachmentFileNames = gstrAttachments
                    Dim strAttachment As String
                    For Each strAttachment In gstrAttachments
                        objEmail.Attachments.Add(New System.Net.Mail.Attachment(strAttachment))
                        objEmail.Attachment = True
                    Next
                    Windows.Forms.Application.DoEvents()
                    Cursor.Current = Cursors.WaitCursor
                    If TELLERAUser.UseLotusNotes Then
                        Functions.SendLotusNotesEmail(objEmail)
                    Else
                        Try
                            ' AndAlso binds tighter than OrElse, so this is true when UseGmail is
                            ' set, or when UseGlobalEmailSettings is set and the global EmailMode
                            ' is Gmail. A user with UseGmail off and global settings on but
                            ' EmailMode not Gmail gets False.
                            Dim bUseGmail As Boolean = (TELLERAUser.UseGmail OrElse TELLERAUser.UseGlobalEmailSettings AndAlso TELLERASettings.EmailMode = EmailMode.Gmail)
                            Dim iPort As Integer = TELLERASettings.SMTPServerPort
                            If bUseGmail Then
                                ' The Gmail path always uses port 587. Other paths use the
                                ' configured SMTPServerPort.
                                iPort = 587
                            End If
                            Using objSMTPClient As New System.Net.Mail.SmtpClient(TELLERAUser.SMTPServer, iPort)
                                ' SSL is on when the SMTPUseSSL setting is True or the Gmail path
                                ' is used.
                                objSMTPClient.EnableSsl = If(TELLERASettings.SMTPUseSSL = True, True, bUseGmail)

                                ' SMTPSecurityProtocol 1 (or the Gmail path) selects Tls, 2
                                ' selects Ssl3, 3 selects Tls11 and 4 selects Tls12. A value of 0
                                ' off the Gmail path leaves the current setting alone.
                                ' ServicePointManager.SecurityProtocol applies to the whole
                                ' process, not just this client.
                                If TELLERASettings.SMTPSecurityProtocol <> 0 OrElse bUseGmail Then
                                    If TELLERASettings.SMTPSecurityProtocol = 1 OrElse bUseGmail Then
                                        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls
                                    ElseIf TELLERASettings.SMTPSecurityProtocol = 2 Then
                                        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Ssl3
                                    ElseIf TELLERASettings.SMTPSecurityProtocol = 3 Then
                                        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls11
                                    ElseIf TELLERASettings.SMTPSecurityProtocol = 4 Then
                                        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
                                    End If
                                End If

                                ' Credentials mode sends the stored user name with the password
                                ' run through Decrypt. UseDefaultCredentials uses the logged-on
                                ' Windows account. Any other mode sets no credentials.
                                Select Case TELLERAUser.SMTPMode
                                    Case SMTPMode.Credentials
                                        Dim objNetworkCreds As New Net.NetworkCredential(TELLERAUser.SMTPUserName, TELLERA.Common.Functions.Decrypt(TELLERAUser.SMTPPassword))
                                        objSMTPClient.Credentials = objNetworkCreds
                                    Case SMTPMode.UseDefaultCredentials
                                        objSMTPClient.UseDefaultCredentials = True
                                End Select

                                Try
                                    objSMTPClient.Send(objEmail)
                                Catch ex As Net.Mail.SmtpException
                                    ' A send that fails with InsufficientStorage is tried once
                                    ' more, and a second failure is thrown. Any other SMTP status
                                    ' is thrown without a retry.
                                    If ex.StatusCode = Net.Mail.SmtpStatusCode.InsufficientStorage Then
                                        ' mailbox temporarily unavailable, send again
                                        Try
                                            objSMTPClient.Send(objEmail)
                                        Catch exex As Exception
                                            Throw (exex)
                                        End Try
                                    Else
                                        ' Throw original SmtpException
                                        Throw (ex)
                                    End If
                                Catch ex As Exception
                                    ' Throw original Exception
                                    Throw (ex)
                                End Try
                            End Using

                        Catch ex As Exception
                            ' An HttpException is logged without the usual error display and
                            ' replaced by a message asking the user to check the SMTP settings.
                            ' Every other exception keeps propagating unchanged.
                            If TypeOf ex Is Web.HttpException Then
                                TELLERA.Common.Globals.Functions.ErrorHandler(ex, False)
                                Throw New Exception("Message was not sent. Verify SMTP Server Information.")
                            Else
                                Throw
                            End If
                        End Try
                    End If
                    ' Save runs only after the send path returned without an exception.
                    objEmail.Save()
                    objEmail.Attachments.Dispose()
                End If
            Next

        Catch ex As Exception
            ' Messages already sent stay sent. When called from MoveNext with status change on,
            ' the booking statuses have already been changed too.
            prgEmail.Visible = False
            lblMsg.Visible = False
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' On the first panel, Next needs email or status change checked. When status change is
    ''' checked, a status must be selected, even if email is also checked. For example, both boxes
    ''' checked with no status chosen disables Next. On the second panel Next is always enabled.
    ''' </summary>
    Private Sub EnableNext()

        Try

            Dim blnEnable As Boolean

            ' check to see if one check box is checked and enable Next
            blnEnable = True

            If pnlWizard1.Visible Then
                If Not chkEmail.Checked AndAlso Not chkChangeStatus.Checked Then
                    blnEnable = False
                ElseIf chkChangeStatus.Checked Then
                    If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                        blnEnable = False
                    End If
                End If
            End If

            btnNext.Enabled = blnEnable

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
    Private Sub GetAttachments()
        Try
            ' The dialog may return several files, and each is added to gstrAttachments and its
            ' name appended to the label.
            If opnAttachment.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim strFileName As String
                For Each strFileName In opnAttachment.FileNames
                    gstrAttachments.Add(strFileName)
                    ' "No Files Attached" marks the empty label, so the first file replaces that
                    ' text and later files are appended after a semicolon.
                    If lblAttachment.Text = "No Files Attached" Then
                        ' Keeps only the part after the last backslash. For "C:\Docs\a.pdf",
                        ' InStrRev returns 8, so Mid starts at 9 for 13 - 8 = 5 characters and
                        ' gives "a.pdf".
                        lblAttachment.Text = Mid(strFileName, InStrRev(strFileName, "\") + 1, strFileName.Length - InStrRev(strFileName, "\"))
                    Else
                        lblAttachment.Text += ";" & _
                            Mid(strFileName, InStrRev(strFileName, "\") + 1, strFileName.Length - InStrRev(strFileName, "\"))
                    End If
                    lblAttachment.Enabled = True
                Next
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub GetBookings()

        Dim objDAC As TELLERA.Common.DataAccessComponent
        Dim objParameters As Data.SqlClient.SqlParameterCollection

        Dim intGroupID As Integer

        Dim dtsGroups As DataSet
        Dim dttData As DataTable
        Dim dtrInsert As DataRow

        objDAC = New TELLERA.Common.DataAccessComponent
        objParameters = objDAC.ParameterCollection

        ' build the schema for the table that will hold the selected management groups
        dtsGroups = New DataSet("Groups")
        ' The ID column keeps the default element mapping, so GetXml writes each group as an ID
        ' element inside a Data element under a Groups root.
        dttData = dtsGroups.Tables.Add("Data")
        dttData.Columns.Add("ID", Type.GetType("System.Int32"))
        ' load the management group list used in this process
        For Each intGroupID In gintGroupIDs
            dtrInsert = dttData.NewRow
            dtrInsert("ID") = intGroupID
            dttData.Rows.Add(dtrInsert)
        Next
        ' set the parameter collection
        objParameters.Add("@GroupList", SqlDbType.Xml).Value = dtsGroups.GetXml
        objParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        objParameters.Add("@Date", SqlDbType.DateTime).Value = dteNoShowDate
        objParameters.Add("@BuildingID", SqlDbType.Int).Value = intBuildingID
        objParameters.Add("@BookableOnly", SqlDbType.Bit).Value = chkChangeStatus.Checked

        dvwBookings = objDAC.Retrieve("tellera_RES_NoShow_Bookings", objParameters)

        dtsGroups.Dispose()
        dtsGroups = Nothing
        dttData.Dispose()
        dttData = Nothing
        objDAC.Dispose()
        objDAC = Nothing
        objParameters = Nothing
    End Sub
    ''' <summary>
    ''' On the second panel this is the Finish step, and status change runs before the emails. On
    ''' the first panel a status-only choice finishes at once, and any other choice moves to the
    ''' second panel.
    ''' </summary>
    Private Sub MoveNext()

        Dim intUpdatedBookings As Integer

        Try

            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If pnlWizard2.Visible Then
                ' update the bookings with their new status
                If chkChangeStatus.Checked Then
                    intUpdatedBookings = ChangeBookingStatus()
                End If
                ' Runs after the status change, so it reuses the bookings cached by
                ' ChangeBookingStatus rather than fetching them again.
                EmailNoShow()
                If chkChangeStatus.Checked Then
                    MessageBox.Show("Messages have been sent and " & intUpdatedBookings & " Bookings changed successfully.", "No Show", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Messages have been sent.", "No Show", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            ElseIf pnlWizard1.Visible Then
                ' Status change without email needs no message settings, so the wizard ends from
                ' the first panel.
                If chkChangeStatus.Checked AndAlso Not chkEmail.Checked Then
                    MessageBox.Show(ChangeBookingStatus() & " Bookings changed successfully.", "Change Booking Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    btnPrevious.Visible = True
                    btnNext.Text = "&Finish"
                    pnlWizard2.Visible = True
                    pnlWizard1.Visible = False
                End If
            End If

            ' Recomputes the Next state for the panel now showing, so the second panel's button is
            ' enabled whatever the first panel's rules were.
            EnableNext()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The cursor is restored even when an error left the form open on the current panel.
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    Private Sub MovePrevious()
        Try
            ' The button text is reset on every call, but the panels change only when the second
            ' panel is showing.
            If pnlWizard2.Visible Then
                pnlWizard1.Visible = True
                pnlWizard2.Visible = False
                btnPrevious.Visible = False
            End If

            btnNext.Text = "&Next >"
            EnableNext()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unchecking status change also clears the combo's selection, so EnableNext never counts a
    ''' status left over from earlier.
    ''' </summary>
    Private Sub SetStatus()
        Try
            If chkChangeStatus.Checked Then
                lblStatus.Enabled = True
                cboStatus.Enabled = True
            Else
                cboStatus.SelectNothing()
                lblStatus.Enabled = False
                cboStatus.Enabled = False
            End If
            EnableNext()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ' remember user settings
    Private Sub SaveUserSettings()
        ' These values go back into the TELLERAUser properties that FillForm reads the next time
        ' the wizard opens. The From preference is stored as User whenever the department option
        ' is not checked, including on the LotusNotes path.
        Try
            TELLERAUser.NoShowEmailToContact = chkToContact.Checked
            TELLERAUser.NoShowEmailToAltContact = chkToAltContact.Checked
            TELLERAUser.NoShowEmailToGroup = chkToGroup.Checked
            TELLERAUser.NoShowEmailToWebUser = chkToWebUser.Checked
            TELLERAUser.NoShowEmailCCContact = chkCCContact.Checked
            TELLERAUser.NoShowEmailCCAltContact = chkCCAltContact.Checked
            TELLERAUser.NoShowEmailCCGroup = chkCCGroup.Checked
            TELLERAUser.NoShowEmailCCWebUser = chkCCWebUser.Checked
            If rdoDepartment.Checked Then
                TELLERAUser.NoShowEmailFrom = EmailFrom.Department
            Else
                TELLERAUser.NoShowEmailFrom = EmailFrom.User
            End If
            TELLERAUser.NoShowSubjectLine = txtSubject.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
