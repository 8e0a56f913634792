' Composes and sends one email, either as a reservation confirmation (entered by setting
' EmailBodyText) or as a report mail (entered through the constructor that takes a report).
' Callers set the properties before the form loads, because Load runs FillForm, which reads them
' to build the subject, enable the From, To and CC options and apply the initial check states. The
' first Activated event places the body text. After that, the recipient check boxes and the To and
' CC text boxes are kept in step by SetEmailTo, SetEmailCC and two TextChanged handlers, with two
' flags stopping each side from re-triggering the other. SendEmail validates the input, exports
' any report to a temporary file, builds the message with an optional header and footer, sends it,
' saves a record and deletes the temporary file.
#Region " Imports "
Imports SpiceLogic.HtmlEditorControl.Domain.BOs
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Configuration
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports DataDynamics.ActiveReports.Document

#End Region

Public Class frmEmail

    ''' <summary>
    ''' Full paths of every file to attach. GetAttachments adds to this list, SetAttachments shows
    ''' it, and SendEmail adds the exported report to it and attaches every entry. Callers can fill
    ''' it through Attachments before the form loads, because it is the same list instance.
    ''' </summary>
    Private gstrAttachments As New System.Collections.Generic.List(Of String)

    ''' <summary>
    ''' Set only by the report constructor. While it is Nothing, SetReportAttachmentText does
    ''' nothing and SendEmail skips the export step.
    ''' </summary>
    Private rptReport As DataDynamics.ActiveReports.ActiveReport

#Region " Fields "

    ''' <summary>
    ''' True only once EmailBodyText has been set. It switches FillForm into confirmation mode,
    ''' keeps tmrSetFieldWidths from resizing fields, and marks the saved email as a reservation
    ''' confirmation.
    ''' </summary>
    Private blnConfirmation As Boolean
    ''' <summary>
    ''' Raised by the To/CC TextChanged handlers while they tick or untick boxes, so that SetEmailTo
    ''' and SetEmailCC do not rewrite the text that is being read.
    ''' </summary>
    Private blnDisableCheckBoxEvent As Boolean
    ''' <summary>
    ''' Raised by SetEmailTo and SetEmailCC while they rewrite txtTo or txtCC, so that the
    ''' TextChanged handlers do not re-evaluate the boxes from half-built text.
    ''' </summary>
    Private blnDisableTextChangeEvent As Boolean
    ''' <summary>
    ''' Only makes SetAttachments show "(Invoice)" in the attachment label. No file is added by this
    ''' flag.
    ''' </summary>
    Private blnInvoices As Boolean

    Private intReservationID As Integer
    Private intDepartmentID As Integer
    Private strGroupName As String
    Private strEventName As String
    Private strBuildingCode As String
    Private strLocation As String
    Private strRoomCode As String
    ''' <summary>
    ''' Loaded from a Department record in FillForm. SetEmailFrom displays it, and on the
    ''' UseLotusNotes path SendEmail uses it as the Reply-To address. While it is empty, the
    ''' department option is disabled.
    ''' </summary>
    Private strDepartmentEmailAddress As String
    ''' <summary>
    ''' These recipient addresses decide which To/CC check boxes are enabled, and they are what the
    ''' sync methods add or remove. An empty address leaves its boxes disabled and ignored.
    ''' </summary>
    Private strContactEmailAddress As String
    Private strAltContactEmailAddress As String
    Private strGroupEmailAddress As String
    Private strWebUserEmailAddress As String
    ''' <summary>
    ''' Copied into txtTo at the end of FillForm, after the check boxes have built their own To
    ''' text, so a non-empty value replaces that text.
    ''' </summary>
    Private strTo As String

    Private dteFirstBooking As Date

    Private strBody As String
    ''' <summary>
    ''' Initial states for the To boxes. FillForm applies each one only when its matching address is
    ''' non-empty.
    ''' </summary>
    Private blnEmailToContact As Boolean
    Private blnEmailToAltContact As Boolean
    Private blnEmailToGroup As Boolean
    Private blnEmailToWebUser As Boolean
    ''' <summary>
    ''' Initial states for the CC boxes. They follow the same rule as the To flags.
    ''' </summary>
    Private blnEmailCCContact As Boolean
    Private blnEmailCCAltContact As Boolean
    Private blnEmailCCGroup As Boolean
    Private blnEmailCCWebUser As Boolean
    ''' <summary>
    ''' When True, SendEmail records the message as a reservation confirmation even outside
    ''' confirmation mode.
    ''' </summary>
    Private _SaveReservationEmail As Boolean
    ''' <summary>
    ''' Read by FillForm to hide the header/footer panel, and by SendEmail to decide whether to wrap
    ''' the body in the chosen header and footer messages.
    ''' </summary>
    Private _ShowHeadersFooters As Boolean

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Setting this is what turns on confirmation mode, so it must be done before the form loads.
    ''' The text itself is placed into the HTML or plain editor on the first activation, not here.
    ''' </summary>
    Public Shadows WriteOnly Property EmailBodyText() As String
        Set(ByVal Value As String)
            blnConfirmation = True
            strBody = Value
        End Set
    End Property

    Public Property SaveReservationEmail() As Boolean
        Get
            Return _SaveReservationEmail
        End Get
        Set(ByVal value As Boolean)
            _SaveReservationEmail = value
        End Set
    End Property
    ''' <summary>
    ''' Must be set before Load, because SetAttachments reads it from FillForm.
    ''' </summary>
    Public WriteOnly Property Invoices() As Boolean
        Set(ByVal Value As Boolean)
            blnInvoices = Value
        End Set
    End Property

    ''' <summary>
    ''' Used only at the end of FillForm. Later edits to txtTo are not written back here.
    ''' </summary>
    Public Property EmailTo() As String
        Get
            Return strTo
        End Get
        Set(ByVal Value As String)
            strTo = Value
        End Set
    End Property

    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal Value As Integer)
            intReservationID = Value
        End Set
    End Property

    Public Property DepartmentID() As Integer
        Get
            Return intDepartmentID
        End Get
        Set(ByVal Value As Integer)
            intDepartmentID = Value
        End Set
    End Property

    Public Property GroupName() As String
        Get
            Return strGroupName
        End Get
        Set(ByVal Value As String)
            strGroupName = Value
        End Set
    End Property

    Public Property EventName() As String
        Get
            Return strEventName
        End Get
        Set(ByVal Value As String)
            strEventName = Value
        End Set
    End Property

    Public Property BuildingCode() As String
        Get
            Return strBuildingCode
        End Get
        Set(ByVal Value As String)
            strBuildingCode = Value
        End Set
    End Property

    Public Property RoomCode() As String
        Get
            Return strRoomCode
        End Get
        Set(ByVal Value As String)
            strRoomCode = Value
        End Set
    End Property
    Public Property ReservationLocation() As String
        Get
            Return strLocation
        End Get
        Set(ByVal Value As String)
            strLocation = Value
        End Set
    End Property


    Public Property FirstBooking() As Date
        Get
            Return dteFirstBooking
        End Get
        Set(ByVal Value As Date)
            dteFirstBooking = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Load. FillForm uses it to enable the contact boxes, and the sync methods
    ''' compare addresses in lower case.
    ''' </summary>
    Public WriteOnly Property ContactEmailAddress() As String
        Set(ByVal Value As String)
            strContactEmailAddress = Value
        End Set
    End Property

    Public WriteOnly Property AltContactEmailAddress() As String
        Set(ByVal Value As String)
            strAltContactEmailAddress = Value
        End Set
    End Property

    Public WriteOnly Property GroupEmailAddress() As String
        Set(ByVal Value As String)
            strGroupEmailAddress = Value
        End Set
    End Property

    Public WriteOnly Property WebUserEmailAddress() As String
        Set(ByVal value As String)
            strWebUserEmailAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the form's own list, so entries added by a caller are attached and shown when the
    ''' form loads.
    ''' </summary>
    Public ReadOnly Property Attachments() As Collections.Generic.List(Of String)
        Get
            Return gstrAttachments
        End Get
    End Property

    ''' <summary>
    ''' Takes effect only if ContactEmailAddress is non-empty when FillForm runs. Setting it after
    ''' Load changes nothing.
    ''' </summary>
    Public WriteOnly Property EmailToContact() As Boolean
        Set(ByVal Value As Boolean)
            blnEmailToContact = Value
        End Set
    End Property

    Public WriteOnly Property EmailToAltContact() As Boolean
        Set(ByVal Value As Boolean)
            blnEmailToAltContact = Value
        End Set
    End Property

    Public WriteOnly Property EmailToGroup() As Boolean
        Set(ByVal Value As Boolean)
            blnEmailToGroup = Value
        End Set
    End Property

    ''' <summary>
    ''' The web-user boxes are also hidden unless the settings hold the EmailForGMX license key.
    ''' This flag still sets the check state when an address exists.
    ''' </summary>
    Public WriteOnly Property EmailToWebUser() As Boolean
        Set(ByVal value As Boolean)
            blnEmailToWebUser = value
        End Set
    End Property

    Public WriteOnly Property EmailCCContact() As Boolean
        Set(ByVal Value As Boolean)
            blnEmailCCContact = Value
        End Set
    End Property

    Public WriteOnly Property EmailCCAltContact() As Boolean
        Set(ByVal Value As Boolean)
            blnEmailCCAltContact = Value
        End Set
    End Property

    Public WriteOnly Property EmailCCGroup() As Boolean
        Set(ByVal Value As Boolean)
            blnEmailCCGroup = Value
        End Set
    End Property

    Public WriteOnly Property EmailCCWebUser() As Boolean
        Set(ByVal value As Boolean)
            blnEmailCCWebUser = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Load. When False, FillForm hides the panel and SendEmail adds no header
    ''' or footer.
    ''' </summary>
    Public Property ShowHeadersFooters() As Boolean
        Get
            Return _ShowHeadersFooters
        End Get
        Set(ByVal value As Boolean)
            _ShowHeadersFooters = value
        End Set
    End Property

#End Region

#Region " Form Methods "

    Private Sub mnuAttachments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAttachments.Click

        GetAttachments()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' All validation and sending happens in SendEmail. When it fails, the form stays open with the
    ''' user's input intact.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSend.Click

        SendEmail()

    End Sub

    ''' <summary>
    ''' Saves the From choice as the user's confirmation default, so the next FillForm can select
    ''' the same radio button. This runs on every close, including a cancel and the close that
    ''' follows a successful send.
    ''' </summary>
    Private Sub frmEmail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            btnCancel.Focus()

            If rdoDepartment.Checked Then
                Variables.TELLERAUser.NavigatorConfirmationEmailFromOption = EmailFrom.Department
            Else
                Variables.TELLERAUser.NavigatorConfirmationEmailFromOption = EmailFrom.User
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' FillForm runs here rather than in the constructors, so the properties a caller sets between
    ''' construction and Show are already in place.
    ''' </summary>
    Private Sub frmEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()

    End Sub


    ''' <summary>
    ''' Activated fires every time the form regains focus, so the static flag limits body
    ''' initialisation to the first activation and later visits never overwrite the user's edits.
    ''' </summary>
    Private Sub frmEmail_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Static blnFormActivated As Boolean

        Try
            If Not blnFormActivated Then
                blnFormActivated = True

                ' When a body was supplied, the HTML editor gets the body plus the user's SMTP
                ' signature, but only if the user is not forced to send from the department. The
                ' plain editor gets the body alone.
                If strBody <> String.Empty Then
                    Select Case Variables.TELLERAUser.EmailFormat
                        Case EmailFormat.HTML
                            txtBodyHTML.BodyHtml = strBody
                            If (Not Variables.TELLERAUser.AlwaysUseDepartmentEmailAddress) AndAlso (Variables.TELLERAUser.SMTPEmailSignature <> String.Empty) Then
                                txtBodyHTML.BodyHtml &= Variables.TELLERAUser.SMTPEmailSignature
                            End If
                        Case EmailFormat.PlainText
                            txtBodyPlain.Text = strBody
                        Case Else
                    End Select
                Else
                    ' Without a supplied body, the signature alone goes into an HTML body under
                    ' the same condition. Plain-text bodies start empty.
                    If (Not Variables.TELLERAUser.AlwaysUseDepartmentEmailAddress) AndAlso Variables.TELLERAUser.EmailFormat = EmailFormat.HTML AndAlso (Variables.TELLERAUser.SMTPEmailSignature <> String.Empty) Then
                        txtBodyHTML.BodyHtml = Variables.TELLERAUser.SMTPEmailSignature
                    End If
                End If

            End If


        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Both a change of export type and a change of report name rebuild the report file name shown
    ''' in the attachment label.
    ''' </summary>
    Private Sub mcbExportType_Updated() Handles mcbExportType.Updated
        SetReportAttachmentText()
    End Sub

    Private Sub mtxReportName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtxReportName.TextChanged
        SetReportAttachmentText()
    End Sub

    Private Sub mnuSpellCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSpellCheck.Click
        CheckSpelling()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler, so it also fires for the button being cleared.
    ''' SetEmailFrom reads the current state rather than the sender.
    ''' </summary>
    Private Sub rdoUser_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUser.CheckedChanged, rdoDepartment.CheckedChanged

        SetEmailFrom()

    End Sub

    ''' <summary>
    ''' All four To boxes go through SetEmailTo, which returns at once while txtTo_TextChanged is
    ''' the one changing them.
    ''' </summary>
    Private Sub chkToContact_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkToContact.CheckedChanged, chkToAltContact.CheckedChanged, chkToGroup.CheckedChanged, chkToWebUser.CheckedChanged

        SetEmailTo()

    End Sub

    Private Sub chkCCContact_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCCContact.CheckedChanged, chkCCAltContact.CheckedChanged, chkCCGroup.CheckedChanged, chkCCWebUser.CheckedChanged

        SetEmailCC()

    End Sub

    ''' <summary>
    ''' Attached with AddHandler in FillForm, only in confirmation mode, and only after the initial
    ''' check states are applied. From then on, typing in txtTo ticks each contact, alt-contact or
    ''' group box whose address appears anywhere in the text, case-insensitively, and clears it
    ''' otherwise. The web-user box is not re-evaluated here.
    ''' </summary>
    Private Sub txtTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' SetEmailTo is rewriting the text itself, and its result already matches the boxes.
            If blnDisableTextChangeEvent Then Return
            ' Changing Checked below fires chkToContact_CheckedChanged. The flag makes SetEmailTo
            ' return at once, so the text being typed is not rebuilt under the cursor.
            blnDisableCheckBoxEvent = True

            If InStr(1, txtTo.Text, strContactEmailAddress, CompareMethod.Text) = 0 OrElse strContactEmailAddress = String.Empty Then
                If chkToContact.Checked Then
                    chkToContact.Checked = False
                End If
            Else
                chkToContact.Checked = True
            End If

            If InStr(1, txtTo.Text, strAltContactEmailAddress, CompareMethod.Text) = 0 OrElse strAltContactEmailAddress = String.Empty Then
                If chkToAltContact.Checked Then
                    chkToAltContact.Checked = False
                End If
            Else
                chkToAltContact.Checked = True
            End If

            If InStr(1, txtTo.Text, strGroupEmailAddress, CompareMethod.Text) = 0 OrElse strGroupEmailAddress = String.Empty Then
                If chkToGroup.Checked Then
                    chkToGroup.Checked = False
                End If
            Else
                chkToGroup.Checked = True
            End If

            blnDisableCheckBoxEvent = False

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Same logic as txtTo_TextChanged, applied to the CC box and the CC check boxes.
    ''' </summary>
    Private Sub txtCC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            If blnDisableTextChangeEvent Then Return
            blnDisableCheckBoxEvent = True

            ' The empty-address check is needed for the same reason as in the To handler, because
            ' InStr treats an empty search string as found.
            If InStr(1, txtCC.Text, strContactEmailAddress, CompareMethod.Text) = 0 OrElse strContactEmailAddress = String.Empty Then
                If chkCCContact.Checked Then
                    chkCCContact.Checked = False
                End If
            Else
                chkCCContact.Checked = True
            End If

            If InStr(1, txtCC.Text, strAltContactEmailAddress, CompareMethod.Text) = 0 OrElse strAltContactEmailAddress = String.Empty Then
                If chkCCAltContact.Checked Then
                    chkCCAltContact.Checked = False
                End If
            Else
                chkCCAltContact.Checked = True
            End If

            If InStr(1, txtCC.Text, strGroupEmailAddress, CompareMethod.Text) = 0 OrElse strGroupEmailAddress = String.Empty Then
                If chkCCGroup.Checked Then
                    chkCCGroup.Checked = False
                End If
            Else
                chkCCGroup.Checked = True
            End If

            blnDisableCheckBoxEvent = False

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Adds the addresses picked in the attendee picker to the existing To text, with a semicolon
    ''' between old and new. In confirmation mode the change then re-derives the To check boxes
    ''' through txtTo_TextChanged.
    ''' </summary>
    Private Sub btnTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTo.Click

        If txtTo.Text = String.Empty Then
            txtTo.Text &= GetRecipients()
        Else
            txtTo.Text &= ";" & GetRecipients()
        End If

    End Sub

    Private Sub btnCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCC.Click

        If txtCC.Text = String.Empty Then
            txtCC.Text &= GetRecipients()
        Else
            txtCC.Text &= ";" & GetRecipients()
        End If

    End Sub

    ''' <summary>
    ''' BCC has no check boxes or sync handler, so the picked addresses are only appended.
    ''' </summary>
    Private Sub btnBCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBCC.Click

        If txtBCC.Text = String.Empty Then
            txtBCC.Text &= GetRecipients()
        Else
            txtBCC.Text &= ";" & GetRecipients()
        End If

    End Sub

    ''' <summary>
    ''' Started at the end of FillForm and repeated on every tick. In report mode it keeps To and CC
    ''' (and From, unless UseLotusNotes) as wide as the subject box after the hidden panels have
    ''' freed space.
    ''' </summary>
    Private Sub tmrSetFieldWidths_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSetFieldWidths.Tick

        Try
            If Not blnConfirmation Then

                txtTo.Width = txtSubject.Width
                txtCC.Width = txtSubject.Width

                If Not Variables.TELLERAUser.UseLotusNotes Then
                    txtFrom.Width = txtSubject.Width
                End If

            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Plain constructor for the confirmation or free-form mail. No report is set, so the report
    ''' panel stays in its designer state and no export happens.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Report mode: the report's name is cleaned for use as a file name and shown in mtxReportName,
    ''' and the export-type combo is bound to the ID/Description list. Changing both later updates
    ''' the attachment label, and SendEmail exports to the chosen type.
    ''' </summary>
    Public Sub New(ByVal rpt As DataDynamics.ActiveReports.ActiveReport)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Try
            ' Set the report object
            rptReport = rpt

            ' Set report Name & settings.
            mtxReportName.Text = RemoveFileNameSpecialCharacters(CObj(rptReport).ReportName)

            ' Binding the data source can raise mcbExportType.Updated before DisplayMember and
            ' ValueMember are set. SetReportAttachmentText then casts SelectedValue, and any
            ' failure there goes to ErrorHandler rather than stopping construction.
            mcbExportType.DataSource = LocalList.ExportTypes()

            mcbExportType.DisplayMember = "Description"
            mcbExportType.ValueMember = "ID"
            pnlReport.Visible = True

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Called once from Load, and overridable. It lays out the body editors, picks the editor for
    ''' the user's email format, and in confirmation mode fills the subject template, From options
    ''' and recipient boxes. In other modes it hides the recipient panels and fixes the From field.
    ''' It then shows the attachments and the initial To text, and starts the width timer.
    ''' </summary>
    Protected Overridable Sub FillForm()
        Try
            ' Both header and footer combos get the same message list, and in SendEmail a
            ' SelectedValue of 0 means no header or footer.
            SetHTMLEditorControl(txtBodyHTML)

            lblAttachment.TextAlign = ContentAlignment.TopLeft

            opnAttachment.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)

            cboEmailHeaderMessage.DataSource = List.Messages(True)
            cboEmailFooterMessage.DataSource = List.Messages(True)

            ' Hiding the panel frees its height, so both body editors move up under lblMessage and
            ' grow by the panel's height to fill the gap.
            If Not ShowHeadersFooters Then
                pnlHeaderFooter.Visible = False
                Me.txtBodyHTML.Top = lblMessage.Top + lblMessage.Height
                Me.txtBodyPlain.Top = lblMessage.Top + lblMessage.Height
                Me.txtBodyHTML.Height += pnlHeaderFooter.Height
                Me.txtBodyPlain.Height += pnlHeaderFooter.Height
            End If

            ' Without a logged-in user, none of the remaining setup runs, including attachments,
            ' the report label and the width timer.
            If Variables.TELLERAUser Is Nothing Then Exit Sub

            ' HTML mode disables the spell-check menu, and spell checking is added later only for
            ' the subject and the plain body. Any format other than these two leaves both editors
            ' in their designer visibility.
            Select Case Variables.TELLERAUser.EmailFormat
                Case EmailFormat.HTML
                    txtBodyHTML.Visible = True
                    txtBodyPlain.Visible = False
                    mnuSpellCheck.Enabled = False
                Case EmailFormat.PlainText
                    txtBodyHTML.Visible = False
                    txtBodyPlain.Visible = True
            End Select

            ' Each placeholder in the configured subject line is replaced with a reservation
            ' value. For example, the template "Booking %1% for %2%" with ReservationID 42 and
            ' GroupName "Chess Club" becomes "Booking 42 for Chess Club", and %4% uses the user's
            ' short date format.
            If blnConfirmation Then
                Dim strSubject As String = Variables.TELLERASettings.EmailSubjectLine
                strSubject = strSubject.Replace("%1%", intReservationID)
                strSubject = strSubject.Replace("%2%", Me.strGroupName)
                strSubject = strSubject.Replace("%3%", Me.strEventName)
                strSubject = strSubject.Replace("%4%", Format(Me.dteFirstBooking, Variables.TELLERAUser.FormatDateShort))
                strSubject = strSubject.Replace("%5%", Me.strBuildingCode)
                strSubject = strSubject.Replace("%6%", Me.strRoomCode)
                strSubject = strSubject.Replace("%7%", Me.strLocation)
                txtSubject.Text = strSubject

                ' A monospaced font keeps column-aligned plain-text confirmation bodies lined up.
                txtBodyPlain.Font = New System.Drawing.Font("Courier New", 8, FontStyle.Regular)
                ' The department comes from the DepartmentID property here, not from the user's
                ' own department as on the report path.
                Dim dptDepartment As New Department
                dptDepartment.Load(Me.intDepartmentID)

                strDepartmentEmailAddress = dptDepartment.EmailAddress

                dptDepartment = Nothing

                If strDepartmentEmailAddress <> String.Empty Then
                    ' The user option is enabled only if the user may choose, and has an own
                    ' address or uses Lotus Notes. For example, a user with
                    ' AlwaysUseDepartmentEmailAddress set sees it disabled, and the department
                    ' option is then forced.
                    rdoUser.Enabled = Not Variables.TELLERAUser.AlwaysUseDepartmentEmailAddress AndAlso (Variables.TELLERAUser.EmailAddress <> String.Empty OrElse Variables.TELLERAUser.UseLotusNotes)

                    ' The saved preference picks the button. Checking it fires
                    ' rdoUser_CheckedChanged, which fills txtFrom through SetEmailFrom.
                    If Variables.TELLERAUser.NavigatorConfirmationEmailFromOption = EmailFrom.Department OrElse Not rdoUser.Enabled Then
                        rdoDepartment.Checked = True
                    Else
                        rdoUser.Checked = True
                    End If
                Else
                    ' With no department address, sending from the department is impossible, so
                    ' the user address is the only choice.
                    rdoDepartment.Enabled = False
                    rdoUser.Checked = True
                End If

                ' The CC boxes reuse the To captions, so both rows show the configured titles.
                chkToContact.Text = Variables.TELLERASettings.FirstContactTitle
                chkToAltContact.Text = Variables.TELLERASettings.SecondContactTitle
                chkToGroup.Text = Variables.TELLERASettings.GroupTitleSingular
                chkCCContact.Text = chkToContact.Text
                chkCCAltContact.Text = chkToAltContact.Text
                chkCCGroup.Text = chkToGroup.Text

                ' A box is usable only if its recipient has an address, and the CC boxes copy that
                ' rule just below.
                chkToContact.Enabled = strContactEmailAddress <> String.Empty
                chkToAltContact.Enabled = strAltContactEmailAddress <> String.Empty
                chkToGroup.Enabled = strGroupEmailAddress <> String.Empty
                chkToWebUser.Enabled = strWebUserEmailAddress <> String.Empty

                chkToWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.EmailForGMX)
                chkCCWebUser.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.EmailForGMX)

                chkCCContact.Enabled = chkToContact.Enabled
                chkCCAltContact.Enabled = chkToAltContact.Enabled
                chkCCGroup.Enabled = chkToGroup.Enabled
                chkCCWebUser.Enabled = chkToWebUser.Enabled

                ' Each Checked assignment fires the CheckedChanged handler, so SetEmailTo or
                ' SetEmailCC builds the To or CC text from these flags. The text handlers are not
                ' attached yet, so nothing feeds back.
                If chkToContact.Enabled Then
                    chkToContact.Checked = blnEmailToContact
                End If

                If chkToAltContact.Enabled Then
                    chkToAltContact.Checked = blnEmailToAltContact
                End If

                If chkToGroup.Enabled Then
                    chkToGroup.Checked = blnEmailToGroup
                End If

                If chkToWebUser.Enabled Then
                    chkToWebUser.Checked = blnEmailToWebUser
                End If

                If chkCCContact.Enabled Then
                    chkCCContact.Checked = blnEmailCCContact
                End If

                If chkCCAltContact.Enabled Then
                    chkCCAltContact.Checked = blnEmailCCAltContact
                End If

                If chkCCGroup.Enabled Then
                    chkCCGroup.Checked = blnEmailCCGroup
                End If

                If chkCCWebUser.Enabled Then
                    chkCCWebUser.Checked = blnEmailCCWebUser
                End If

                ' Attached only now, so that building the text from the initial flags does not
                ' re-evaluate the boxes. In report mode these handlers are never attached.
                AddHandler txtTo.TextChanged, AddressOf txtTo_TextChanged
                AddHandler txtCC.TextChanged, AddressOf txtCC_TextChanged

            Else
                ' In report mode there are no contacts to pick, so the recipient panels are hidden
                ' and the text boxes take their width.
                pnlTo.Visible = False
                pnlCC.Visible = False
                txtTo.Width = txtSubject.Width
                txtCC.Width = txtSubject.Width

                ' With Lotus Notes, the user's own department supplies the address. Unlike
                ' confirmation mode, the user option is always enabled, so the saved preference
                ' alone picks the button.
                If Variables.TELLERAUser.UseLotusNotes Then
                    Dim dptDepartment As New Department
                    dptDepartment.Load(Variables.TELLERAUser.DepartmentID)
                    strDepartmentEmailAddress = dptDepartment.EmailAddress
                    dptDepartment = Nothing

                    If strDepartmentEmailAddress <> String.Empty Then

                        rdoUser.Enabled = True

                        If Variables.TELLERAUser.NavigatorConfirmationEmailFromOption = EmailFrom.Department OrElse Not rdoUser.Enabled Then
                            rdoDepartment.Checked = True
                        Else
                            rdoUser.Checked = True
                        End If
                    Else
                        rdoDepartment.Enabled = False
                        rdoUser.Checked = True
                    End If

                Else
                    ' Without Lotus Notes, mail in this mode always goes from the user's own
                    ' address, and SendEmail parses txtFrom as that address.
                    pnlFrom.Visible = False
                    txtFrom.Width = txtSubject.Width
                    txtFrom.Text = Variables.TELLERAUser.EmailAddress

                End If

            End If

            ' The invoice marker and any attachments supplied by the caller are shown first, so
            ' the report file name is then appended after them.
            SetAttachments()

            SetReportAttachmentText()

            AddSpellCheckControls(txtSubject, txtBodyPlain)

            ' This runs after the check boxes have built the To text. In confirmation mode the
            ' assignment fires txtTo_TextChanged, which re-derives the To boxes from the new text.
            If strTo <> String.Empty Then
                txtTo.Text = strTo
            End If

            tmrSetFieldWidths.Enabled = True

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds txtCC from its current entries plus the CC boxes. Every checked recipient's address
    ''' is added once, and an unchecked recipient's address is removed unless another still-checked
    ''' recipient shares the same address. Typed entries are kept but lower-cased. The flag stops
    ''' txtCC_TextChanged from reacting to the rewrite.
    ''' </summary>
    Private Sub SetEmailCC()

        Try
            ' Set while txtCC_TextChanged is changing the boxes, so the text the user is typing is
            ' not replaced.
            If blnDisableCheckBoxEvent Then Return
            blnDisableTextChangeEvent = True

            Dim lstEmails As New System.Collections.Generic.List(Of String)

            ' Splitting an empty box yields one empty entry, which survives into the list. The
            ' Trim at the end removes the stray semicolon it leaves.
            For Each strEmail As String In txtCC.Text.Split(";")
                lstEmails.Add(strEmail.ToLower)
            Next

            If strContactEmailAddress <> String.Empty Then
                If chkCCContact.Checked Then
                    If Not lstEmails.Contains(strContactEmailAddress.ToLower) Then lstEmails.Add(strContactEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strContactEmailAddress.ToLower) Then
                        If strContactEmailAddress.ToLower = strAltContactEmailAddress.ToLower AndAlso chkCCAltContact.Checked Then
                        ElseIf strContactEmailAddress.ToLower = strGroupEmailAddress.ToLower AndAlso chkCCGroup.Checked Then
                        Else
                            lstEmails.Remove(strContactEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            If strAltContactEmailAddress <> String.Empty Then
                If chkCCAltContact.Checked Then
                    If Not lstEmails.Contains(strAltContactEmailAddress.ToLower) Then lstEmails.Add(strAltContactEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strAltContactEmailAddress.ToLower) Then
                        If strAltContactEmailAddress.ToLower = strContactEmailAddress.ToLower AndAlso chkCCContact.Checked Then
                        ElseIf strAltContactEmailAddress.ToLower = strGroupEmailAddress.ToLower AndAlso chkCCGroup.Checked Then
                        Else
                            lstEmails.Remove(strAltContactEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            If strGroupEmailAddress <> String.Empty Then
                If chkCCGroup.Checked Then
                    If Not lstEmails.Contains(strGroupEmailAddress.ToLower) Then lstEmails.Add(strGroupEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strGroupEmailAddress.ToLower) Then
                        If strGroupEmailAddress.ToLower = strContactEmailAddress.ToLower AndAlso chkCCContact.Checked Then
                        ElseIf strGroupEmailAddress.ToLower = strAltContactEmailAddress.ToLower AndAlso chkCCAltContact.Checked Then
                        Else
                            lstEmails.Remove(strGroupEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            If strWebUserEmailAddress <> String.Empty Then
                If chkCCWebUser.Checked Then
                    If Not lstEmails.Contains(strWebUserEmailAddress.ToLower) Then lstEmails.Add(strWebUserEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strWebUserEmailAddress.ToLower) Then
                        ' The web user's address is kept if any of the other three checked
                        ' recipients share it.
                        If strWebUserEmailAddress.ToLower = strGroupEmailAddress.ToLower AndAlso chkCCGroup.Checked Then
                        ElseIf strWebUserEmailAddress.ToLower = strContactEmailAddress.ToLower AndAlso chkCCContact.Checked Then
                        ElseIf strWebUserEmailAddress.ToLower = strAltContactEmailAddress.ToLower AndAlso chkCCAltContact.Checked Then
                        Else
                            lstEmails.Remove(strWebUserEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            ' The list is written back as semicolon-separated text. Each intermediate assignment
            ' would fire txtCC_TextChanged if the flag were not set.
            txtCC.Text = String.Empty

            For Each strEmail As String In lstEmails
                txtCC.Text &= strEmail & ";"
            Next

            ' Removes the leading semicolon left by an initial empty entry and the trailing one
            ' added after the last address.
            txtCC.Text = txtCC.Text.Trim(";")

            blnDisableTextChangeEvent = False

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Fills the From box for the chosen radio button. Without Lotus Notes this text is what
    ''' SendEmail parses as the sender, so it must be a plain address. With Lotus Notes it is only a
    ''' description, and the sender and Reply-To are set in SendEmail instead.
    ''' </summary>
    Private Sub SetEmailFrom()

        Try
            If rdoDepartment.Checked Then
                If Variables.TELLERAUser.UseLotusNotes Then
                    txtFrom.Text = "(Lotus Notes® Account) - Reply To (" & strDepartmentEmailAddress & ")"
                Else
                    txtFrom.Text = strDepartmentEmailAddress
                End If
            Else
                If Variables.TELLERAUser.UseLotusNotes Then
                    txtFrom.Text = "(Lotus Notes® Account)"
                Else
                    txtFrom.Text = Variables.TELLERAUser.EmailAddress
                End If
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    Private Sub SetEmailTo()

        Try
            ' Set while txtTo_TextChanged is changing the boxes, so the user's typed text is not
            ' replaced.
            If blnDisableCheckBoxEvent Then Return
            blnDisableTextChangeEvent = True

            Dim lstEmails As New System.Collections.Generic.List(Of String)

            For Each strEmail As String In txtTo.Text.Split(";")
                lstEmails.Add(strEmail.ToLower)
            Next

            If strContactEmailAddress <> String.Empty Then
                If chkToContact.Checked Then
                    If Not lstEmails.Contains(strContactEmailAddress.ToLower) Then lstEmails.Add(strContactEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strContactEmailAddress.ToLower) Then
                        ' The empty branches keep an address that a still-checked recipient
                        ' shares, so clearing one of two boxes with the same address does not drop
                        ' it.
                        If strContactEmailAddress.ToLower = strAltContactEmailAddress.ToLower AndAlso chkToAltContact.Checked Then
                        ElseIf strContactEmailAddress.ToLower = strGroupEmailAddress.ToLower AndAlso chkToGroup.Checked Then
                        Else
                            lstEmails.Remove(strContactEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            If strAltContactEmailAddress <> String.Empty Then
                If chkToAltContact.Checked Then
                    If Not lstEmails.Contains(strAltContactEmailAddress.ToLower) Then lstEmails.Add(strAltContactEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strAltContactEmailAddress.ToLower) Then
                        If strAltContactEmailAddress.ToLower = strContactEmailAddress.ToLower AndAlso chkToContact.Checked Then
                        ElseIf strAltContactEmailAddress.ToLower = strGroupEmailAddress.ToLower AndAlso chkToGroup.Checked Then
                        Else
                            lstEmails.Remove(strAltContactEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            If strGroupEmailAddress <> String.Empty Then
                If chkToGroup.Checked Then
                    If Not lstEmails.Contains(strGroupEmailAddress.ToLower) Then lstEmails.Add(strGroupEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strGroupEmailAddress.ToLower) Then
                        If strGroupEmailAddress.ToLower = strContactEmailAddress.ToLower AndAlso chkToContact.Checked Then
                        ElseIf strGroupEmailAddress.ToLower = strAltContactEmailAddress.ToLower AndAlso chkToAltContact.Checked Then
                        Else
                            lstEmails.Remove(strGroupEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            If strWebUserEmailAddress <> String.Empty Then
                If chkToWebUser.Checked Then
                    If Not lstEmails.Contains(strWebUserEmailAddress.ToLower) Then lstEmails.Add(strWebUserEmailAddress.ToLower)
                Else
                    If lstEmails.Contains(strWebUserEmailAddress.ToLower) Then
                        If strWebUserEmailAddress.ToLower = strGroupEmailAddress.ToLower AndAlso chkToGroup.Checked Then
                        ElseIf strWebUserEmailAddress.ToLower = strContactEmailAddress.ToLower AndAlso chkToContact.Checked Then
                        ElseIf strWebUserEmailAddress.ToLower = strAltContactEmailAddress.ToLower AndAlso chkToAltContact.Checked Then
                        Else
                            lstEmails.Remove(strWebUserEmailAddress.ToLower)
                        End If
                    End If
                End If
            End If

            ' Each concatenation below would fire txtTo_TextChanged, but blnDisableTextChangeEvent
            ' makes it return at once.
            txtTo.Text = String.Empty

            For Each strEmail As String In lstEmails
                txtTo.Text &= strEmail & ";"
            Next

            txtTo.Text = txtTo.Text.Trim(";")

            blnDisableTextChangeEvent = False

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Shows the report's file name, with an extension that matches the export type, in the
    ''' attachment label. The static variable keeps the last name shown for this form instance, so a
    ''' rename or type change replaces that entry instead of adding another. For example, "Sales"
    ''' with PDF shows "Sales.pdf", and switching to RTF finds "Sales.pdf" in the label and replaces
    ''' it with "Sales.rtf".
    ''' </summary>
    Private Sub SetReportAttachmentText()
        Static strFileNames As String

        Try
            If rptReport IsNot Nothing Then
                Dim strFileName As String = mtxReportName.Text
                ' Extension rules match the ones SendEmail uses when exporting, so the label names
                ' the file that will actually be attached. An export type not listed leaves the
                ' name without an extension.
                Select Case CType(mcbExportType.SelectedValue, ExportType)
                    Case ExportType.PDF
                        If Not strFileName.EndsWith(".pdf") Then
                            strFileName &= ".pdf"
                        End If
                    Case ExportType.RTF
                        If Not strFileName.EndsWith(".rtf") Then
                            strFileName &= ".rtf"
                        End If
                    Case ExportType.HTML
                        If Not strFileName.EndsWith(".html") AndAlso Not strFileName.EndsWith(".htm") Then
                            strFileName &= ".html"
                        End If
                    Case ExportType.XLS
                        If Not strFileName.EndsWith(".xls") Then
                            strFileName &= ".xls"
                        End If
                    Case ExportType.TXT
                        If Not strFileName.EndsWith(".txt") Then
                            strFileName &= ".txt"
                        End If
                    Case ExportType.TIFF
                        If Not strFileName.EndsWith(".tiff") Then
                            strFileName &= ".tiff"
                        End If
                End Select
                If lblAttachment.Text = "No Files Attached" Then
                    lblAttachment.Text = strFileName
                Else
                    ' When there is no remembered name, or it is no longer in the label (for
                    ' example, after SetAttachments rewrote it), the name is appended after a
                    ' semicolon instead of replaced.
                    If strFileNames = String.Empty OrElse InStr(lblAttachment.Text, strFileNames) = 0 Then
                        lblAttachment.Text &= "; " & strFileName
                    Else
                        lblAttachment.Text = Replace(lblAttachment.Text, strFileNames, strFileName)
                    End If
                    ' An entry made of the current file name followed by ".ics" is shown as
                    ' "Confirmation.ics".
                    lblAttachment.Text = lblAttachment.Text.Replace(strFileName & ".ics", "Confirmation.ics")
                End If
                lblAttachment.Enabled = True
                strFileNames = strFileName
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds every path chosen in the open dialog that is not already listed, matched by exact path,
    ''' then refreshes the label. The report entry is refreshed even when the dialog is cancelled.
    ''' </summary>
    Private Sub GetAttachments()

        Try
            If opnAttachment.ShowDialog(Me) = DialogResult.OK Then
                For Each strFile As String In opnAttachment.FileNames
                    If Not gstrAttachments.Contains(strFile) Then
                        gstrAttachments.Add(strFile)
                    End If
                Next
                SetAttachments()
            End If

            SetReportAttachmentText()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Shows the invoice marker and each attachment's file name in the label. A name is skipped if
    ''' it already appears anywhere in the label text, and the label stays disabled while there is
    ''' nothing to show.
    ''' </summary>
    Private Sub SetAttachments()

        Try
            ' The label is overwritten, so file names that follow are appended after "(Invoice)"
            ' rather than replacing it.
            If blnInvoices Then
                lblAttachment.Text = "(Invoice)"
                lblAttachment.Enabled = True
            End If

            For Each strFile As String In gstrAttachments
                If lblAttachment.Text = "No Files Attached" Then
                    ' The part after the last backslash is taken as the file name. For
                    ' "C:\Docs\plan.docx" (17 characters) the last backslash is at 8, so Mid
                    ' starts at 9 and takes 17 − 8 = 9 characters, giving "plan.docx". A path with
                    ' no backslash is kept whole.
                    lblAttachment.Text = Mid(strFile, InStrRev(strFile, "\") + 1, strFile.Length - InStrRev(strFile, "\"))
                ElseIf InStr(lblAttachment.Text, Mid(strFile, InStrRev(strFile, "\") + 1, strFile.Length - InStrRev(strFile, "\"))) = 0 Then
                    lblAttachment.Text &= "; " & Mid(strFile, InStrRev(strFile, "\") + 1, strFile.Length - InStrRev(strFile, "\"))
                End If
                lblAttachment.Enabled = True
            Next

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Opens the attendee picker modally and joins the "Email Address" value of every selected row
    ''' with semicolons. It returns an empty string when the picker is cancelled, nothing is
    ''' selected, or an error occurs.
    ''' </summary>
    Private Function GetRecipients() As String

        Try
            Dim frmAttendees As New frmAttendeePicker
            Dim sbSelectedAttendees As New System.Text.StringBuilder

            If frmAttendees.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                For Each drvAttendee As DataRowView In frmAttendees.SelectedAttendees
                    sbSelectedAttendees.Append(drvAttendee.Item("Email Address"))
                    sbSelectedAttendees.Append(";")
                Next
            End If

            ' Length is an Integer used as a Boolean, so any non-zero length counts as True and
            ' the trailing semicolon is cut.
            If sbSelectedAttendees.Length() Then
                sbSelectedAttendees.Remove(sbSelectedAttendees.Length() - 1, 1)
            End If

            frmAttendees.Dispose()
            frmAttendees = Nothing

            Return sbSelectedAttendees.ToString
        Catch ex As Exception

            ErrorHandler(ex)
            Return String.Empty

        Finally

        End Try

    End Function

#End Region

    ''' <summary>
    ''' Overridable. Every failure, whether a validation exception, an export error or a send error,
    ''' ends in ErrorHandler, and the form stays open. The Finally block resets the cursor and
    ''' deletes the exported report file on both success and failure.
    ''' </summary>
    Protected Overridable Sub SendEmail()
        Dim strAttachment As String = String.Empty
        Dim emlMessage As EmailMessage = Nothing
        Try

            emlMessage = New EmailMessage
            ' The exception carries Variables.TELLERAException as its inner exception, and the
            ' outer Catch passes it to ErrorHandler. SelectControl has already put the user on the
            ' field to correct.
            If txtTo.Text = String.Empty Then
                Me.SelectControl(txtTo)
                Throw New Exception("Recipient is required.", Variables.TELLERAException)
            Else
                'Validate Email Address
                For Each strEmailAddress As String In txtTo.Text.Replace(",", ";").Split(";")
                    ' Commas count as separators too. Each entry must contain "@" and ".", must
                    ' not contain "@." and must not end in ".". For example, "a@b" (no dot),
                    ' "a@.com" and an empty entry left by a trailing semicolon are all rejected.
                    If Not strEmailAddress.Trim.Contains("@") OrElse _
                        Not strEmailAddress.Trim.Contains(".") OrElse _
                        strEmailAddress.Trim.Contains("@.") OrElse _
                        strEmailAddress.Trim.EndsWith(".") Then

                        Me.SelectControl(txtTo)
                        Throw New Exception("Email Address is invalid.", Variables.TELLERAException)

                    End If
                Next

                ' An empty subject is allowed. Only a subject longer than 255 characters is
                ' rejected.
                If txtSubject.Text <> String.Empty Then
                    If txtSubject.Text.Length > 255 Then
                        Me.SelectControl(txtSubject)
                        Throw New Exception("Subject must be 255 characters or less", Variables.TELLERAException)
                    End If
                End If

                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                If rptReport IsNot Nothing Then
                    ' The report is exported to the user's temp path under its cleaned name, using
                    ' the same extension rules as the label. The path is added to the attachment
                    ' list only once, so a retry after a failed send re-exports to the same path
                    ' without a duplicate entry.
                    strAttachment = Variables.TELLERAUser.TempFilePath & RemoveFileNameSpecialCharacters(mtxReportName.Text)
                    Select Case CType(mcbExportType.SelectedValue, ExportType)
                        Case ExportType.PDF
                            If Not strAttachment.EndsWith(".pdf") Then
                                strAttachment &= ".pdf"
                            End If
                            PdfExport.Export(rptReport.Document, strAttachment)
                        Case ExportType.RTF
                            If Not strAttachment.EndsWith(".rtf") Then
                                strAttachment &= ".rtf"
                            End If
                            RtfExport.Export(rptReport.Document, strAttachment)
                        Case ExportType.HTML
                            If Not strAttachment.EndsWith(".html") AndAlso Not strAttachment.EndsWith(".htm") Then
                                strAttachment &= ".html"
                            End If
                            HtmlExport.Export(rptReport.Document, strAttachment)
                        Case ExportType.XLS
                            If Not strAttachment.EndsWith(".xls") Then
                                strAttachment &= ".xls"
                            End If
                            XlsExport.Export(rptReport.Document, strAttachment)
                        Case ExportType.TXT
                            If Not strAttachment.EndsWith(".txt") Then
                                strAttachment &= ".txt"
                            End If
                            TextExport.Export(rptReport.Document, strAttachment)
                        Case ExportType.TIFF
                            If Not strAttachment.EndsWith(".tiff") Then
                                strAttachment &= ".tiff"
                            End If
                            TiffExport.Export(rptReport.Document, strAttachment)
                    End Select

                    If Not gstrAttachments.Contains(strAttachment) Then gstrAttachments.Add(strAttachment)

                    ' A report sent outside confirmation mode is recorded as a report email. The
                    ' confirmation check below can still override this.
                    If Not blnConfirmation Then
                        emlMessage.Source = EmailSource.Report
                    End If

                End If
                emlMessage.SentBy = Variables.TELLERAUser.Name
                emlMessage.DateSent = GetNowOffSet()

                ' Either confirmation mode or SaveReservationEmail ties the saved record to the
                ' reservation, even when a report was also exported.
                If blnConfirmation OrElse SaveReservationEmail Then
                    emlMessage.Source = EmailSource.Confirmation
                    emlMessage.ParentTypeID = ParentType.Reservation
                    emlMessage.ParentID = intReservationID
                End If

                If Not Variables.TELLERAUser.UseLotusNotes Then
                    ' MailAddress throws on an empty or malformed From text, and that error ends
                    ' in the outer Catch before anything is sent.
                    emlMessage.From = New System.Net.Mail.MailAddress(txtFrom.Text)
                Else
                    ' With Lotus Notes the sender is always the user's own address. Choosing the
                    ' department only adds it as the Reply-To.
                    emlMessage.From = New System.Net.Mail.MailAddress(Variables.TELLERAUser.EmailAddress)
                    If rdoDepartment.Checked Then
                        emlMessage.ReplyTo = New System.Net.Mail.MailAddress(strDepartmentEmailAddress)
                    End If
                End If

                ' Commas are treated as semicolons here too, so To accepts the same separators
                ' that the validation above checked.
                For Each strEmailAddress As String In txtTo.Text.Replace(",", ";").Split(";")
                    emlMessage.To.Add(strEmailAddress)
                Next

                If txtCC.Text <> String.Empty Then
                    For Each strEmailAddress As String In txtCC.Text.Replace(",", ";").Split(";")
                        emlMessage.Cc.Add(strEmailAddress)
                    Next
                End If

                ' CC and BCC are not validated like To, so a malformed entry there fails when it
                ' is added and goes to the outer Catch.
                If txtBCC.Text <> String.Empty Then
                    For Each strEmailAddress As String In txtBCC.Text.Replace(",", ";").Split(";")
                        emlMessage.Bcc.Add(strEmailAddress)
                    Next
                End If

                emlMessage.Subject = txtSubject.Text

                ' Despite its name, this variable accumulates the whole body: the header, then the
                ' editor text, then the footer.
                Dim strBodyHeader As String = String.Empty

                If ShowHeadersFooters Then
                    ' When CheckValueSelected equals EMSIDNothing, the combo is reset to 0 and no
                    ' header is added.
                    If cboEmailHeaderMessage.CheckValueSelected = Constants.EMSIDNothing Then
                        cboEmailHeaderMessage.SelectedValue = 0
                    ElseIf Not cboEmailHeaderMessage.SelectedValue = 0 Then
                        ' For HTML mail the message's HTML text is used, falling back to its plain
                        ' text, and it is wrapped in a DIV followed by a line break. Plain mail
                        ' gets the plain text and a blank line.
                        Dim msg As New Message
                        msg.Load(CInt(cboEmailHeaderMessage.SelectedValue))
                        If Variables.TELLERAUser.EmailFormat = EmailFormat.HTML Then
                            If msg.HTMLMessage = String.Empty Then
                                strBodyHeader = "<DIV>" & msg.Message & "</DIV><BR>"
                            Else
                                strBodyHeader = "<DIV>" & msg.HTMLMessage & "</DIV><BR>"
                            End If
                        Else
                            strBodyHeader = msg.Message & vbCrLf & vbCrLf
                        End If
                    End If
                End If

                Select Case Variables.TELLERAUser.EmailFormat
                    Case EmailFormat.HTML
                        ' Inline spell-check markers are cleared before the HTML is read, so they
                        ' are not sent in the body.
                        txtBodyHTML.CleanUpInlineSpellCheckMarkers()
                        strBodyHeader &= txtBodyHTML.BodyHtml
                    Case EmailFormat.PlainText
                        strBodyHeader &= txtBodyPlain.Text
                End Select

                ' The footer follows the same rules as the header, but it is placed after the body
                ' with two breaks or a blank line before it.
                If ShowHeadersFooters Then
                    If cboEmailFooterMessage.CheckValueSelected = Constants.EMSIDNothing Then
                        cboEmailFooterMessage.SelectedValue = 0
                    ElseIf Not cboEmailFooterMessage.SelectedValue = 0 Then
                        Dim msg As New Message
                        msg.Load(CInt(cboEmailFooterMessage.SelectedValue))
                        If Variables.TELLERAUser.EmailFormat = EmailFormat.HTML Then
                            If msg.HTMLMessage = String.Empty Then
                                strBodyHeader &= "<BR><BR><DIV>" & msg.Message & "</DIV>"
                            Else
                                strBodyHeader &= "<BR><BR><DIV>" & msg.HTMLMessage & "</DIV>"
                            End If
                        Else
                            strBodyHeader &= vbCrLf & vbCrLf & msg.Message
                        End If
                    End If
                End If

                Select Case Variables.TELLERAUser.EmailFormat
                    Case EmailFormat.HTML
                        emlMessage.IsBodyHtml = True
                    Case EmailFormat.PlainText
                        ' Only a body with no CRLF at all is converted, so "a" & vbLf & "b"
                        ' becomes "a" & vbCrLf & "b". A body that already contains any CRLF is
                        ' left exactly as it is.
                        If strBodyHeader.IndexOf(vbCrLf) = -1 Then
                            strBodyHeader = strBodyHeader.Replace(vbLf, vbCrLf)
                        End If
                    Case Else
                End Select


                emlMessage.Body = strBodyHeader

                ' The message receives the form's own attachment list, including the exported
                ' report path, before the files are attached below.
                emlMessage.AttachmentFileNames = gstrAttachments
                Dim IcsIdx As Integer

                ' Every listed file is attached. For .ics files the one just added is found by
                ' index: IcsIdx counts files added in this loop, so it matches the new
                ' attachment's position when the collection held nothing before the loop.
                For Each strAttach As String In gstrAttachments
                    If (strAttach).EndsWith(".ics") Then
                        emlMessage.Attachments.Add(New System.Net.Mail.Attachment(strAttach))
                        emlMessage.Attachments.Item(IcsIdx).TransferEncoding = System.Net.Mime.TransferEncoding.QuotedPrintable
                    Else
                        emlMessage.Attachments.Add(New System.Net.Mail.Attachment(strAttach))
                    End If

                    emlMessage.Attachment = True
                    IcsIdx += 1
                Next

                ' Lets the form repaint and show the wait cursor before the blocking send.
                Application.DoEvents()

                Cursor.Current = Cursors.WaitCursor

                ' Lotus Notes users are sent through SendLotusNotesEmail, and every SMTP setting
                ' below is skipped.
                If Variables.TELLERAUser.UseLotusNotes Then
                    SendLotusNotesEmail(emlMessage)
                Else

                    Try
                        ' Gmail applies when the user has it set or uses the global settings in
                        ' Gmail OAuth mode. It then forces port 587 and SSL, whatever the
                        ' configured port and SSL setting.
                        Dim UseGmail As Boolean = Variables.TELLERAUser.UseGmail OrElse (Variables.TELLERAUser.UseGlobalEmailSettings AndAlso Variables.TELLERASettings.EmailMode = Constants.EmailMode.GmailOAuthSettings)
                        Dim SmtpPort As Integer = Variables.TELLERASettings.SMTPServerPort
                        If UseGmail Then
                            SmtpPort = 587
                        End If

                        Dim client As Net.Mail.SmtpClient
                        client = New Net.Mail.SmtpClient(Variables.TELLERAUser.SMTPServer, SmtpPort)
                        client.EnableSsl = If(Variables.TELLERASettings.SMTPUseSSL, True, UseGmail)
                        ' ServicePointManager.SecurityProtocol is process-wide, so the chosen
                        ' protocol also applies to later connections in this process. A setting of
                        ' 0 without Gmail leaves it unchanged.
                        If Variables.TELLERASettings.SMTPSecurityProtocol <> 0 OrElse UseGmail Then
                            If Variables.TELLERASettings.SMTPSecurityProtocol = LocalList.SMTPSecurityProtocolEnum.TELLERASettingsSMTPProtocolTLS OrElse UseGmail Then
                                Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls
                            ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = LocalList.SMTPSecurityProtocolEnum.TELLERASettingsSMTPProtocolSSL30 Then
                                Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3
                            ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = LocalList.SMTPSecurityProtocolEnum.TELLERASettingsSMTPProtocolTLS11 Then
                                Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls11
                            ElseIf Variables.TELLERASettings.SMTPSecurityProtocol = LocalList.SMTPSecurityProtocolEnum.TELLERASettingsSMTPProtocolTLS12 Then
                                Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                            End If
                        End If
                        ' In Default mode no credentials are set. Authenticated mode decrypts the
                        ' stored SMTP password for the credential. Windows mode sends with the
                        ' current user's default credentials.
                        Select Case Variables.TELLERAUser.SMTPMode
                            Case Constants.SMTPMode.Default
                            Case Constants.SMTPMode.Authenticated
                                Dim SMTPCredentials As New Net.NetworkCredential(Variables.TELLERAUser.SMTPUserName, Decrypt(Variables.TELLERAUser.SMTPPassword))
                                client.Credentials = SMTPCredentials
                            Case Constants.SMTPMode.Windows
                                client.UseDefaultCredentials = True
                        End Select

                        Try
                            client.Send(emlMessage)
                        Catch ex As System.Net.Mail.SmtpException
                            ' A send that fails with InsufficientStorage is tried exactly once
                            ' more. Every other SMTP error, and a failure of the retry, is
                            ' rethrown.
                            If ex.StatusCode = Net.Mail.SmtpStatusCode.InsufficientStorage Then
                                'Let's try again.
                                Try
                                    client.Send(emlMessage)
                                Catch ex2 As Exception
                                    Throw ex2
                                End Try
                            Else
                                Throw ex
                            End If
                        Catch ex As Exception
                            Throw ex
                        End Try
                    Catch ex As Exception
                        ' An HttpException is logged and replaced by a message asking the user to
                        ' check the SMTP server details. Other errors go unchanged to the outer
                        ' Catch.
                        If TypeOf (ex) Is Web.HttpException Then
                            ErrorHandler(ex, False)
                            Throw New Exception("Message was not sent. Verify SMTP Server Information.")
                        Else
                            Throw ex
                        End If
                    End Try

                End If

                Try
                    ' The record is saved after any SMTP send, but after a Lotus Notes send only
                    ' when the user has an email address.
                    If Not Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.EmailAddress <> String.Empty Then
                        emlMessage.Save()
                    End If
                Catch ex As Exception
                    ' A failed save is reported but does not stop the success message, because the
                    ' mail has already gone.
                    ErrorHandler(ex)
                End Try

                If emlMessage IsNot Nothing Then emlMessage.Dispose()

                ' The temporary export file is deleted once sent. The Finally block repeats this
                ' for failures, because the early Throw skips this point.
                If rptReport IsNot Nothing AndAlso System.IO.File.Exists(strAttachment) Then
                    System.IO.File.Delete(strAttachment)
                End If

                ' Closing fires FormClosing, which stores the From choice as the user's default.
                MessageBox.Show("Message has been sent.", "Email Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs after both success and failure, so the wait cursor never stays on. Cleanup
            ' errors are reported without hiding the earlier outcome.
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Try
                If emlMessage IsNot Nothing Then emlMessage.Dispose()
                If rptReport IsNot Nothing AndAlso System.IO.File.Exists(strAttachment) Then
                    System.IO.File.Delete(strAttachment)
                End If
            Catch ex As Exception
                ErrorHandler(ex)
            End Try
        End Try
    End Sub
End Class
