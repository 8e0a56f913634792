' A read-only Windows form that displays one stored email message passed to its constructor:
' sender, recipient lists, subject, body, send date and attachments. The constructor keeps the
' message and calls FillForm, which copies each message property into the controls and wires the
' attachment checkbox handler only at its end. The See More menu items open a modal recipients
' list for one recipient type. The view button loads the highlighted attachment's bytes through a
' stored procedure, writes them under the user's temp path and opens the file.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports System.Net.Mail

Public Class frmEmailView
    Inherits GenericForm

#Region "Fields"

    ''' <summary>
    ''' The message on display; assigned once in the constructor and then read by FillForm and
    ''' OpenRecipients.
    ''' </summary>
    Private objCurrentMessage As EmailMessage

#End Region

#Region "Constructors"

    Public Sub New(ByVal objMessage As EmailMessage)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must be assigned before FillForm runs, because FillForm reads every control's value from
        ' this message.
        objCurrentMessage = objMessage

        'Fill form
        FillForm()

    End Sub

#End Region

#Region "Private Methods"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub chkAttachment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Static, so the flag keeps its value between calls and guards against the handler's own
        ' change to Checked.
        Static blnReverting As Boolean
        Try : If Not (blnReverting) Then : blnReverting = True
                ' Flips the box straight back, so any user click is undone and the box keeps
                ' showing the stored attachment flag. The flag stops this assignment from
                ' re-entering the flip.
                chkAttachment.Checked = CBool(IIf(chkAttachment.Checked, False, True))
                blnReverting = False
            End If
        Catch ex As Exception : ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuSeeMoreTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSeeMoreTo.Click
        OpenRecipients(EmailType.TO)
    End Sub

    Private Sub mnuSeeMoreCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSeeMoreCC.Click
        OpenRecipients(EmailType.CC)
    End Sub

    Private Sub mnuSeeMoreBCC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSeeMoreBCC.Click
        OpenRecipients(EmailType.BCC)
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ViewAttachment()
    End Sub

    Private Sub FillForm()

        Try 'Set Html Control
            SetHTMLEditorControl(txtBodyHTML)

            'Set Text box Font
            txtBody.Font = New System.Drawing.Font("Courier New", 8, System.Drawing.FontStyle.Regular)

            'Fill from
            txtFrom.Text = objCurrentMessage.From.Address

            'Fill to recipients
            For Each mail As MailAddress In objCurrentMessage.To
                ' Builds a semicolon-joined list. For example, a@x and b@x give "a@x;b@x;", and
                ' the trailing separator is trimmed after the loop.
                txtTo.Text += mail.Address & ";"
            Next
            txtTo.Text = txtTo.Text.TrimEnd(";")

            'fill cc recipients
            For Each mail As MailAddress In objCurrentMessage.CC
                txtCC.Text += mail.Address & ";"
            Next

            ' The CC and BCC lists may be empty, so the trim is applied only when an address was
            ' added.
            If Not txtCC.Text = String.Empty Then

                txtCC.Text = txtCC.Text.TrimEnd(";")

            End If

            'fill bcc recipients
            For Each mail As MailAddress In objCurrentMessage.Bcc
                txtBCC.Text += mail.Address & ";"
            Next

            If Not txtBCC.Text = String.Empty Then

                txtBCC.Text = txtBCC.Text.TrimEnd(";")

            End If

            'Fill Subject
            txtSubject.Text = objCurrentMessage.Subject

            'get the body format
            If objCurrentMessage.Body.Trim.StartsWith("<") AndAlso objCurrentMessage.Body.Trim.Contains(">") AndAlso objCurrentMessage.Body.Trim.Contains("</") Then

                ' The body counts as HTML only when its trimmed text starts with "<" and contains
                ' both ">" and "</". So "<p>Hi</p>" goes to the HTML editor, while "a < b" stays
                ' in the plain text box.
                txtBodyHTML.Visible = True
                txtBody.Visible = False

                'Fill Body
                txtBodyHTML.BodyHtml = objCurrentMessage.Body
                txtBodyHTML.EditorMode = SpiceLogic.HtmlEditorControl.Domain.BOs.EditorModes.TextBox

            Else

                txtBodyHTML.Visible = False
                txtBody.Visible = True

                'Fill Body
                txtBody.Text = objCurrentMessage.Body

            End If

            'Fill Attachment
            chkAttachment.Checked = objCurrentMessage.Attachment

            'Fill Date
            txtDateSent.Text = Format(ConvertAuditDate(CDate(objCurrentMessage.DateAdded)), TELLERAUser.FormatDateTimeFull)

            'SeeMore buttons
            mnuSeeMoreTo.Visible = objCurrentMessage.SeeMoreTo
            mnuSeeMoreCC.Visible = objCurrentMessage.SeeMoreCC
            mnuSeeMoreBCC.Visible = objCurrentMessage.SeeMoreBCC

            ' Without a See More menu, each recipient box is widened to match the From box.
            If objCurrentMessage.SeeMoreTo = False Then

                txtTo.Width = txtFrom.Width

            End If

            If objCurrentMessage.SeeMoreCC = False Then

                txtCC.Width = txtFrom.Width

            End If

            If objCurrentMessage.SeeMoreBCC = False Then

                txtBCC.Width = txtFrom.Width

            End If

            'Attachments
            dgvAttachments.DataSource = objCurrentMessage.AttachmentsSent
            ' Exactly one of the two panels is hidden: the attachment list when AttachmentsSent is
            ' empty, otherwise pnlAttachment.
            If objCurrentMessage.AttachmentsSent.Count = 0 Then

                pnlAttachments.Visible = False

            Else

                pnlAttachment.Visible = False

            End If

            ' Attached only after Checked was set from the message, so the initial assignment is
            ' not undone by the revert handler.
            AddHandler chkAttachment.CheckedChanged, AddressOf chkAttachment_CheckedChanged

        Catch ex As Exception : ErrorHandler(ex)
        End Try

    End Sub

    Private Sub OpenRecipients(ByVal intType As EmailType)

        Try 'Setup and show Recipients popup
            Dim frm As New frmEmailViewRecipients
            ' There is no Case Else, so any other type leaves Recipients unset on the popup.
            Select Case intType
                Case EmailType.TO
                    frm.Recipients = objCurrentMessage.ToRecipients
                Case EmailType.CC
                    frm.Recipients = objCurrentMessage.CCRecipients
                Case EmailType.BCC
                    frm.Recipients = objCurrentMessage.BCCRecipients
            End Select
            ' Shown modally with the MDI parent as owner. A form shown with ShowDialog is not
            ' disposed on close, hence the explicit Dispose.
            frm.ShowDialog(MdiParent)
            frm.Dispose()
            frm = Nothing
        Catch ex As Exception : ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ViewAttachment()

        Try 'Validate attachment is selected
            If dgvAttachments.RowSelected Is Nothing Then

                ' Raised inside the Try, so it reaches ErrorHandler like any other failure, with
                ' TELLERAException as its inner exception.
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            End If

            Dim oDataAccess As New DataAccessComponent
            Dim oParameters As SqlParameterCollection = oDataAccess.ParameterCollection
            Dim objDataRead As DataTableReader
            Dim objData() As Byte = Nothing
            ' Only the file name part of the stored path is kept. For example,
            ' "C:\docs\report.pdf" becomes TempFilePath & "report.pdf".
            Dim strFileName As String = TELLERAUser.TempFilePath & System.IO.Path.GetFileName(Convert.ToString(dgvAttachments.RowSelected.Cells("Attachment").Value))
            oParameters.Add("@ID", SqlDbType.Int).Value = dgvAttachments.RowSelected.Cells("ID").Value
            objDataRead = oDataAccess.ExecuteReader("tellera_RES_EmailMessage_GetAttachment", oParameters)
            If objDataRead.Read Then objData = GetStoredFile(objDataRead("Attachment"))
            objDataRead.Close()
            ' False overwrites any existing temp file with that name. Process.Start then opens the
            ' file with the shell's associated program.
            My.Computer.FileSystem.WriteAllBytes(strFileName, objData, False)

            'Execute the attachment
            System.Diagnostics.Process.Start(strFileName)

        Catch ex As Exception : ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
