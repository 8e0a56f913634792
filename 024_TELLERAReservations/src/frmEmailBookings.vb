' Emails one message per booking in a caller-supplied list of booking IDs. FillForm prepares the
' recipient checkboxes, the sender choice, the body editor and the placeholder legend when the
' form loads, and SetEmailFrom keeps the From box in step with the sender radio buttons. Send runs
' EmailBookings, which loads the booking rows through GetBookings the first time it runs and
' builds one body from the optional header and footer messages. For each row it then picks the
' recipients, fills placeholders %1% to %7% in the subject and sends through the UseLotusNotes
' path or SMTP. BookingIDs must be set before Send is clicked.
Imports TELLERA.Common.Globals

Public Class frmEmailBookings
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Private Variables "
    ''' <summary>
    ''' Full paths of the chosen attachment files. Each OK in the file picker adds to the list and
    ''' nothing clears it, so every path is attached to every message sent.
    ''' </summary>
    Private gstrAttachments As New List(Of String)
    ''' <summary>
    ''' Filled by FillForm only when UseLotusNotes is off. An empty value disables the department
    ''' sender option.
    ''' </summary>
    Private strDepartmentEmailAddress As String
    ''' <summary>
    ''' Read only by GetBookings, so a change made after the rows have been loaded is not used.
    ''' </summary>
    Private gintBookingIDs As New List(Of Integer)
    ''' <summary>
    ''' Booking rows from the stored procedure. It stays Nothing until GetBookings succeeds, and a
    ''' later Send after a failure reuses the rows already loaded.
    ''' </summary>
    Private dvwBookings As DataView
#End Region

#Region " Properties "
    ''' <summary>
    ''' Stores the caller's list reference rather than a copy, so changes the caller makes before
    ''' the first send are still seen.
    ''' </summary>
    Public WriteOnly Property BookingIDs() As List(Of Integer)
        Set(ByVal Value As List(Of Integer))
            gintBookingIDs = Value
        End Set
    End Property
#End Region

#Region " Form Events "
    Private Sub frmEmailBookings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
#End Region

#Region " Control Events "
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub mnuAttachments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAttachments.Click
        GetAttachments()
    End Sub

    Private Sub mnuSpellCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpellCheck.Click
        Me.CheckSpelling()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, and it runs for the button being unchecked as well as
    ''' the one being checked. Each switch therefore calls SetEmailFrom twice, and the result is the
    ''' same both times.
    ''' </summary>
    Private Sub rdoUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDepartment.CheckedChanged, rdoUser.CheckedChanged
        SetEmailFrom()
    End Sub

    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        EmailBookings()
    End Sub
#End Region

#Region " Methods "
    ''' <summary>
    ''' Any exception goes to ErrorHandler and stops the setup at that step, so the form can open
    ''' only partly set up.
    ''' </summary>
    Private Sub FillForm()
        Try
            TELLERA.Common.Globals.Functions.SetHTMLEditorControl(Me.txtBodyHTML)
            lblAttachment.TextAlign = ContentAlignment.TopLeft

            opnAttachment.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

            Me.cboEmailHeaderMessage.DataSource = TELLERA.Common.List.Messages(True)
            Me.cboEmailFooterMessage.DataSource = TELLERA.Common.List.Messages(True)

            Me.chkToContact.Text = Variables.TELLERASettings.FirstContactTitle
            Me.chkToAltContact.Text = Variables.TELLERASettings.SecondContactTitle
            Me.chkToGroup.Text = Variables.TELLERASettings.GroupTitleSingular
            Me.chkCCContact.Text = chkToContact.Text
            Me.chkCCAltContact.Text = chkToAltContact.Text
            Me.chkCCGroup.Text = chkToGroup.Text

            ' Under UseLotusNotes the sender panel is hidden and txtFrom is widened to fill its
            ' space. No department lookup is made.
            If Variables.TELLERAUser.UseLotusNotes = True Then
                Me.pnlFrom.Visible = False
                Me.txtFrom.Width = Me.txtSubject.Width
            Else
                Dim oDepartment As New Configuration.Department
                oDepartment.Load(Variables.TELLERAUser.DepartmentID)
                strDepartmentEmailAddress = oDepartment.EmailAddress
                oDepartment = Nothing
                ' With a department address, the user option is enabled only if the user has an
                ' address of their own. Department is chosen when the user's preference is
                ' DefaultUserEmailAddress or there is no user address, otherwise user. With no
                ' department address, the department option is disabled and user is chosen.
                If strDepartmentEmailAddress <> String.Empty Then
                    Me.rdoUser.Enabled = (Variables.TELLERAUser.EmailAddress <> String.Empty)
                    If Variables.TELLERAUser.NoShowEmailFrom = TELLERA.Common.Constants.EmailFrom.DefaultUserEmailAddress OrElse Me.rdoUser.Enabled = False Then
                        Me.rdoDepartment.Checked = True
                    Else
                        Me.rdoUser.Checked = True
                    End If
                Else
                    Me.rdoDepartment.Enabled = False
                    Me.rdoUser.Checked = True
                End If
            End If

            ' The HTML format shows the HTML editor and turns off the spell-check menu. Plain
            ' format shows the text box instead.
            If Variables.TELLERAUser.EmailFormat = TELLERA.Common.Constants.EmailFormat.HTML Then
                Me.txtBody.Visible = False
                Me.txtBodyHTML.Visible = True
                Me.mnuSpellCheck.Enabled = False
            Else
                Me.txtBody.Visible = True
                Me.txtBodyHTML.Visible = False
            End If

            ' Spell checking covers the subject and the plain-text body.
            AddSpellCheckControls(txtSubject, txtBody)

            ' The numbers in the legend must match the Replace tokens in EmailBookings, so
            ' changing one means changing the other.
            Dim strLegend As String = "%1% = Reservation ID" & vbNewLine
            strLegend &= "%2% = " & Variables.TELLERASettings.GroupTitleSingular & " Name" & vbNewLine
            strLegend &= "%3% = Event Name" & vbNewLine
            strLegend &= "%4% = Booking Date" & vbNewLine
            strLegend &= "%5% = " & Variables.TELLERASettings.BuildingTitleSingular & " Code" & vbNewLine
            strLegend &= "%6% = " & Variables.TELLERASettings.RoomTitleSingular & " Code" & vbNewLine
            strLegend &= "%7% = Location"
            Me.lblLegend.Text = strLegend

            ' Called directly because setting Checked to the state it already has raises no
            ' CheckedChanged, and under UseLotusNotes no radio button is touched at all.
            SetEmailFrom()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the From text: the UseLotusNotes label first, then the department address, and
    ''' otherwise the user's own address.
    ''' </summary>
    Private Sub SetEmailFrom()
        Try
            If Variables.TELLERAUser.UseLotusNotes = True Then
                Me.txtFrom.Text = "(Lotus Notes® Account)"
            ElseIf Me.rdoDepartment.Checked Then
                Me.txtFrom.Text = strDepartmentEmailAddress
            Else
                Me.txtFrom.Text = Variables.TELLERAUser.EmailAddress
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The label lists file names only, separated by ";". The first file replaces the "No Files
    ''' Attached" text, which must match the label's initial text exactly.
    ''' </summary>
    Private Sub GetAttachments()
        Try
            Dim strFileName As String
            If opnAttachment.ShowDialog(Me) = DialogResult.OK Then
                For Each strFileName In opnAttachment.FileNames
                    gstrAttachments.Add(strFileName)
                    If lblAttachment.Text = "No Files Attached" Then
                        ' Takes the text after the last backslash. For "C:\Docs\a.pdf" (13
                        ' characters), InStrRev gives 8 and Mid(s, 9, 5) gives "a.pdf".
                        lblAttachment.Text = Mid(strFileName, InStrRev(strFileName, "\") + 1, strFileName.Length - InStrRev(strFileName, "\"))
                    Else
                        lblAttachment.Text &= ";" & Mid(strFileName, InStrRev(strFileName, "\") + 1, strFileName.Length - InStrRev(strFileName, "\"))
                    End If
                    lblAttachment.Enabled = True
                Next
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the booking IDs to tellera_RES_EmailBookings as one XML parameter. On error,
    ''' ErrorHandler reports it and dvwBookings stays Nothing, so EmailBookings then exits without
    ''' sending.
    ''' </summary>
    Private Sub GetBookings()
        Try
            Dim objData As New TELLERA.Common.DataAccessComponent
            Dim oParams As SqlClient.SqlParameterCollection = objData.ParameterCollection

            'Build the Booking List data
            Dim dstBookingList As New DataSet("Bookings")
            Dim dtblBookings As DataTable
            Dim drowBooking As DataRow
            ' The DataSet name "Bookings", the table name "Data" and the column "ID" set the XML
            ' element names that GetXml writes, so the procedure's XML parsing depends on them.
            dtblBookings = dstBookingList.Tables.Add("Data")
            dtblBookings.Columns.Add("ID", System.Type.GetType("System.Int32"))
            For Each intID As Integer In gintBookingIDs
                drowBooking = dtblBookings.NewRow
                drowBooking("ID") = intID
                dtblBookings.Rows.Add(drowBooking)
            Next
            oParams.Add("@BookingList", SqlDbType.Xml).Value = dstBookingList.GetXml

            ' The columns read later in EmailBookings (EmailAddress, GroupName, BookingDate and
            ' the rest) come from this result.
            dvwBookings = objData.Retrieve("tellera_RES_EmailBookings", oParams)
            dstBookingList.Dispose()
            dstBookingList = Nothing
            dtblBookings.Dispose()
            dtblBookings = Nothing
            objData.Dispose()
            objData = Nothing
            oParams = Nothing

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Order of work: check that a To box is ticked, load the rows, build the shared body, then
    ''' send one message per row. Any failure hides the progress display and is rethrown to the Send
    ''' click.
    ''' </summary>
    Private Sub EmailBookings()
        Try
            ' At least one To box must be ticked. CC boxes alone do not count.
            If chkToContact.Checked = False AndAlso chkToAltContact.Checked = False AndAlso chkToGroup.Checked = False AndAlso chkToWebUser.Checked = False Then
                Throw New Exception("Email To recipient is required.", Variables.TELLERAException)
            End If
            Dim oMessage As EmailMessage
            Dim strBodyHeader As String = String.Empty
            Dim objMessage As Configuration.Message
            Dim strSubject As String = txtSubject.Text
            Dim strBody As String
            ' The rows are loaded once. The second check covers a GetBookings failure that has
            ' already been reported.
            If dvwBookings Is Nothing Then GetBookings()
            If dvwBookings Is Nothing Then Exit Sub

            ' The progress maximum is the row count. Rows skipped for having no To address still
            ' move the bar forward.
            prgEmail.Maximum = dvwBookings.Count
            prgEmail.Value = 0
            lblMsg.Visible = True
            prgEmail.Visible = True

            ' An EMSIDNothing selection resets the combo to 0. Any other non-zero value loads that
            ' message: HTML mode wraps HTMLMessage in a DIV and falls back to the plain Message
            ' when HTMLMessage is empty, and plain mode adds two blank lines after it.
            If cboEmailHeaderMessage.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                cboEmailHeaderMessage.SelectedValue = 0
            ElseIf cboEmailHeaderMessage.SelectedValue <> 0 Then
                objMessage = New Configuration.Message
                objMessage.Load(CInt(cboEmailHeaderMessage.SelectedValue))
                If Variables.TELLERAUser.EmailFormat = TELLERA.Common.Constants.EmailFormat.HTML Then
                    If objMessage.HTMLMessage = String.Empty Then
                        strBodyHeader = "<DIV>" & objMessage.Message & "</DIV><BR>"
                    Else
                        strBodyHeader = "<DIV>" & objMessage.HTMLMessage & "</DIV><BR>"
                    End If
                Else
                    strBodyHeader = objMessage.Message & vbNewLine & vbNewLine
                End If
            End If

            If Variables.TELLERAUser.EmailFormat = TELLERA.Common.Constants.EmailFormat.HTML Then
                ' Inline spell-check markers are removed so that they do not end up in the sent
                ' HTML.
                txtBodyHTML.CleanUpInlineSpellCheckMarkers()
                strBody = strBodyHeader & txtBodyHTML.BodyHtml
            Else
                strBody = strBodyHeader & txtBody.Text
            End If

            ' The footer follows the same rules as the header but is appended after the body with
            ' the spacing placed before it.
            If cboEmailFooterMessage.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
                cboEmailFooterMessage.SelectedValue = 0
            ElseIf cboEmailFooterMessage.SelectedValue <> 0 Then
                objMessage = New Configuration.Message
                objMessage.Load(CInt(cboEmailFooterMessage.SelectedValue))
                If Variables.TELLERAUser.EmailFormat = TELLERA.Common.Constants.EmailFormat.HTML Then
                    If objMessage.HTMLMessage = String.Empty Then
                        strBody &= "<BR><BR><DIV>" & objMessage.Message & "</DIV>"
                    Else
                        strBody &= "<BR><BR><DIV>" & objMessage.HTMLMessage & "</DIV>"
                    End If
                Else
                    strBody &= vbNewLine & vbNewLine & objMessage.Message
                End If
            End If

            For Each drv As DataRowView In dvwBookings
                ' The subject is reset from the text box for each row. Otherwise the placeholders
                ' would already be replaced with the previous booking's values.
                strSubject = txtSubject.Text
                prgEmail.Value += 1
                ' DoEvents lets the progress bar repaint while the sends run on the UI thread.
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                oMessage = New EmailMessage
                oMessage.From = New System.Net.Mail.MailAddress(Me.txtFrom.Text)
                ' The same column feeds both To and CC, so ticking both boxes puts that address in
                ' both lists.
                If chkToContact.Checked AndAlso Nz(drv("EmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.To.Add(drv("EmailAddress"))
                End If
                If chkToAltContact.Checked AndAlso Nz(drv("AltEmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.To.Add(drv("AltEmailAddress"))
                End If
                If chkToGroup.Checked AndAlso Nz(drv("GroupEmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.To.Add(drv("GroupEmailAddress"))
                End If
                If chkToWebUser.Checked AndAlso Nz(drv("WebUserEmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.To.Add(drv("WebUserEmailAddress"))
                End If
                If chkCCContact.Checked AndAlso Nz(drv("EmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.CC.Add(drv("EmailAddress"))
                End If
                If chkCCAltContact.Checked AndAlso Nz(drv("AltEmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.CC.Add(drv("AltEmailAddress"))
                End If
                If chkCCGroup.Checked AndAlso Nz(drv("GroupEmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.CC.Add(drv("GroupEmailAddress"))
                End If
                If chkCCWebUser.Checked AndAlso Nz(drv("WebUserEmailAddress"), String.Empty) <> String.Empty Then
                    oMessage.CC.Add(drv("WebUserEmailAddress"))
                End If
                ' A row with no To address gets no substitution, no send and no Save, even when it
                ' has CC addresses.
                If oMessage.[To].Count > 0 Then
                    ' Example: "Booking %1% on %4%" with ReservationID 42 becomes "Booking 42 on "
                    ' plus the date in the user's FormatDateShortPlusDay format. Only %5% to %7%
                    ' have nulls replaced with an empty string.
                    strSubject = strSubject.Replace("%1%", drv("ReservationID"))
                    strSubject = strSubject.Replace("%2%", drv("GroupName"))
                    strSubject = strSubject.Replace("%3%", drv("EventName"))
                    strSubject = strSubject.Replace("%4%", Format(drv("BookingDate"), TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay))
                    strSubject = strSubject.Replace("%5%", Nz(drv("BuildingCode"), String.Empty))
                    strSubject = strSubject.Replace("%6%", Nz(drv("RoomCode"), String.Empty))
                    strSubject = strSubject.Replace("%7%", Nz(drv("Location"), String.Empty))
                    oMessage.Subject = strSubject
                    If Variables.TELLERAUser.EmailFormat = TELLERA.Common.Constants.EmailFormat.HTML Then
                        oMessage.IsBodyHtml = True
                    End If
                    oMessage.Body = strBody
                    ' New Attachment objects are created for each message, so each message opens
                    ' its own copy of every file, and these are released when the message is
                    ' disposed.
                    oMessage.AttachmentFileNames = gstrAttachments
                    For Each strAttachment As String In gstrAttachments
                        oMessage.Attachments.Add(New System.Net.Mail.Attachment(strAttachment))
                        oMessage.Attachment = True
                    Next
                    System.Windows.Forms.Application.DoEvents()
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    If Variables.TELLERAUser.UseLotusNotes Then
                        Functions.SendLotusNotesEmail(oMessage)
                    Else
                        Try
                            ' Gmail applies when the user's own flag is set or the global settings
                            ' select Gmail mode. It forces port 587, SSL and TLS 1.2.
                            Dim isGmail As Boolean = Variables.TELLERAUser.UseGmail OrElse (Variables.TELLERAUser.UseGlobalEmailSettings AndAlso Variables.TELLERASettings.EmailMode = TELLERA.Common.Constants.EmailMode.Gmail)
                            Dim portNumber As Integer = Variables.TELLERASettings.SMTPServerPort
                            If isGmail Then portNumber = 587
                            Dim client As New System.Net.Mail.SmtpClient(Variables.TELLERAUser.SMTPServer, portNumber)
                            ' SSL comes from the SMTPUseSSL setting and is otherwise on only for
                            ' Gmail.
                            client.EnableSsl = If(Variables.TELLERASettings.SMTPUseSSL = True, True, isGmail)
                            ' ServicePointManager.SecurityProtocol is process-wide, so the choice
                            ' made here stays in force for later connections. Codes 1 to 4 select
                            ' protocol sets, and any other non-zero code leaves the current
                            ' setting unchanged.
                            If Variables.TELLERASettings.SMTPSecurityProtocol <> 0 OrElse isGmail Then
                                If isGmail Then
                                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                                ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = 1 Then
                                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
                                ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = 2 Then
                                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3 Or System.Net.SecurityProtocolType.Tls Or System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
                                ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = 3 Then
                                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12
                                ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = 4 Then
                                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                                End If
                            End If
                            ' NetworkCredential mode uses the stored user name with the password
                            ' decrypted. Default mode uses the Windows credentials. Any other mode
                            ' sets no credentials on the client.
                            Select Case Variables.TELLERAUser.SMTPMode
                                Case TELLERA.Common.Constants.SMTPMode.NetworkCredential
                                    Dim nc As New System.Net.NetworkCredential(Variables.TELLERAUser.SMTPUserName, TELLERA.Common.Functions.Decrypt(Variables.TELLERAUser.SMTPPassword))
                                    client.Credentials = nc
                                Case TELLERA.Common.Constants.SMTPMode.Default
                                    client.UseDefaultCredentials = True
                            End Select
                            ' An InsufficientStorage status gets exactly one immediate retry, and
                            ' any other failure is rethrown. Finally disposes the client whichever
                            ' way the send ends.
                            Try
                                client.Send(oMessage)
                            Catch ex As System.Net.Mail.SmtpException
                                If ex.StatusCode = System.Net.Mail.SmtpStatusCode.InsufficientStorage Then
                                    Try
                                        client.Send(oMessage)
                                    Catch exc As Exception
                                        Throw exc
                                    End Try
                                Else
                                    Throw ex
                                End If
                            Catch exc As Exception
                                Throw exc
                            Finally
                                client.Dispose()
                            End Try
                        Catch exc As Exception
                            ' On failure the message is disposed first. An HttpException is logged
                            ' and replaced with a generic SMTP message, while everything else is
                            ' rethrown with its stack intact.
                            oMessage.Dispose()
                            If TypeOf exc Is System.Web.HttpException Then
                                TELLERA.Common.Globals.Functions.ErrorHandler(exc, False)
                                Throw New Exception("Message was not sent. Verify SMTP Server Information.")
                            Else
                                Throw
                            End If
                        End Try
                    End If
                    ' Save runs only after a send completes. The first failure stops the loop, and
                    ' messages already sent stay sent.
                    oMessage.Save()
                    oMessage.Dispose()
                End If
            Next

            ' The success notice appears only after every row has been processed. The dialog then
            ' closes with OK.
            MessageBox.Show("Messages have been sent.", "Email Bookings", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Hides the progress display before rethrowing, so the form can be used again for a
            ' retry that reuses the loaded rows.
            prgEmail.Visible = False
            lblMsg.Visible = False
            Throw ex

        End Try

    End Sub
#End Region

End Class
